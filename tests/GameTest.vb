''' <summary>
''' Base of the tests: each one leaves no form behind.
''' </summary>
Public MustInherit Class GameTest
    Implements IDisposable

    ' A new game saves its scarab count in the user's settings; the test puts it back.
    Private ReadOnly SavedMaxScarabs As String = My.Settings.MaxScarabs

    Public Sub New()
        ' Closing the main window in an earlier test marks the program as closing.
        AppClosing = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DisposeForms()
        My.Settings.MaxScarabs = SavedMaxScarabs
        My.Settings.Save()
    End Sub
End Class
