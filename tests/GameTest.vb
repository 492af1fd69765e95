''' <summary>
''' Base of the tests: each one leaves no form behind.
''' </summary>
Public MustInherit Class GameTest
    Implements IDisposable

    Public Sub New()
        ' Closing the main window in an earlier test marks the program as closing.
        AppClosing = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DisposeForms()
    End Sub
End Class
