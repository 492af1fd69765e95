Imports System.Reflection

''' <summary>
''' The menus and the window: the about box, the PDF, clearing the log and closing.
''' </summary>
Public Class MenuTests
    Inherits GameTest

    <Fact>
    Public Sub AboutShowsTheProgramsTitleVersionCopyrightAndDescription()
        Main.Show()
        Dim Shown As String() = Nothing
        ' The step receives the about box, copies its four labels and presses OK; the copy is made
        ' inside the step because the box is gone by the time Answering returns.
        Answering(MsgBoxResult.Ok, Sub() Main.AboutMehenToolStripMenuItem.PerformClick(),
                  Sub(F)
                      Dim A = DirectCast(F, frmAbout)
                      Shown = {A.lbl_title.Text, A.lbl_version.Text, A.lbl_copyright.Text, A.lbl_description.Text}
                      A.btn_ok.PerformClick()
                  End Sub)
        With My.Application.Info
            ' The expected texts come from the assembly's own info, so the labels must match it
            ' exactly, with the version shown as "Version " followed by the full Version string.
            Assert.Equal({ .Title, "Version " & .Version.ToString, .Copyright, .Description}, Shown)
        End With
        Dim Program = GetType(FrmMain).Assembly
        Assert.Equal("Mehen", Program.GetCustomAttribute(Of AssemblyTitleAttribute).Title)
        Assert.Contains("Mehen", Program.GetCustomAttribute(Of AssemblyDescriptionAttribute).Description)
    End Sub

    <Fact>
    Public Sub AMissingPdfIsReported()
        Main.Show()
        ' With no PDF beside the assembly, the click must raise exactly one message box, and
        ' Answering returns its text.
        Assert.Equal({"PDF file not found"}, Answering(MsgBoxResult.Ok, Sub() Main.ProfessorIrvingFinkelsMehenToolStripMenuItem.PerformClick()))
    End Sub

    <Fact>
    Public Sub ThePdfIsHandedToXdgOpen()
        Main.Show()
        ' The runner may load Mehen.exe from a shadow copy, where the PDF is not beside it.
        Dim Pdf = Path.Combine(Path.GetDirectoryName(GetType(FrmMain).Assembly.Location), "Professor Irving Finkels Mehen.pdf")
        ' Copied records whether the test itself placed the PDF, so the Finally block deletes only
        ' that copy and leaves a PDF that was already there.
        Dim Copied = Not File.Exists(Pdf)
        If Copied Then File.Copy("Professor Irving Finkels Mehen.pdf", Pdf)
        Dim Bin = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "Mehen-test-" & Guid.NewGuid.ToString)).FullName
        Dim Handed = Path.Combine(Bin, "handed")
        File.WriteAllText(Path.Combine(Bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & Handed & """" & vbLf)
        ' The script must be executable, or the PATH lookup would skip it.
        System.Diagnostics.Process.Start("chmod", "+x """ & Path.Combine(Bin, "xdg-open") & """").WaitForExit()
        Dim OldPath = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Bin & ":" & OldPath)
        Try
            Assert.Empty(Answering(MsgBoxResult.Ok, Sub() Main.ProfessorIrvingFinkelsMehenToolStripMenuItem.PerformClick()))
            ' The program starts the process without waiting for it, so Pump keeps the message
            ' loop running for up to 60 seconds until the file is complete; a timeout returns
            ' False and fails the test.
            Assert.True(Pump(Function() File.Exists(Handed) AndAlso File.ReadAllText(Handed).EndsWith(vbLf)))
            Assert.Equal(Pdf & vbLf, File.ReadAllText(Handed))
        Finally
            ' PATH belongs to the whole process, so it is put back even when an assertion fails,
            ' before any later test runs.
            Environment.SetEnvironmentVariable("PATH", OldPath)
            If Copied Then File.Delete(Pdf)
        End Try
    End Sub

    <Fact>
    Public Sub TheClearButtonEmptiesTheLog()
        Main.Show()
        Main.btn_clear.PerformClick()
        Assert.Empty(LogLines)
    End Sub

    <Theory>
    <InlineData("Running", False, MsgBoxResult.Cancel, 1, False)>
    <InlineData("Running", False, MsgBoxResult.Yes, 1, True)>
    <InlineData("Running", True, MsgBoxResult.Cancel, 0, True)>
    <InlineData("Idle", False, MsgBoxResult.Cancel, 0, True)>
    Public Sub ClosingAsksOnlyWhileAnUnsavedGameRuns(Stage As String, JustSaved As Boolean, Answer As MsgBoxResult, Questions As Integer, Closes As Boolean)
        ' Window keeps this instance, because after Close the Main property would hand out a fresh
        ' form, and IsDisposed must be checked on the closed one.
        Dim Window = Main
        Window.Show()
        GameStage = Stage
        GameHasJustBeenSaved = JustSaved
        ' For example, a running unsaved game answered with Cancel asks once and stays open, while
        ' Yes asks once and closes; a just-saved or idle game closes without asking.
        Assert.Equal(Questions, Answering(Answer, Sub() Window.Close()).Count)
        Assert.Equal(Closes, Window.IsDisposed)
        Assert.Equal(Closes, AppClosing)
    End Sub
End Class
