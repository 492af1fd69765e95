''' <summary>
''' Base of the tests: each one leaves no form behind.
''' </summary>
Public MustInherit Class GameTest
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        DisposeForms()
    End Sub
End Class
