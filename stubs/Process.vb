' Stand-in for System.Diagnostics.Process.Start of a document, the one member the program calls.
' Mono 6.8's shell-execute on Linux finds xdg-open but does not start it, so the document never
' opens; on Unix this hands the document to xdg-open itself, elsewhere to the real Process.Start.
Public Class Process
    Public Shared Function Start(fileName As String) As System.Diagnostics.Process
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Return System.Diagnostics.Process.Start("xdg-open", """" & fileName & """")
        End If
        Return System.Diagnostics.Process.Start(fileName)
    End Function
End Class
