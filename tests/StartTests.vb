<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    Inherits GameTest
    <Fact>
    Public Sub ProgramStartsWithWelcomeAndTakesMaxScarabsFromTheSetting()
        ' With the Idle stage, closing from Shown asks nothing; the setting is given as the string
        ' "5" and must end up as the integer 5.
        GameStage = "Idle"
        My.Settings.MaxScarabs = "5"
        Dim Lines As List(Of String) = Nothing
        AddHandler Main.Shown, Sub()
                                   Lines = LogLines()
                                   Main.Close()
                               End Sub
        ' Run shows the main window and returns only once it has closed, which the Shown handler
        ' does after reading the log.
        Call New My.MyApplication().Run({})
        Assert.Contains("Welcome to the ancient Game of Mehen!", Lines)
        Assert.Equal(5, MaxScarabs)
    End Sub
End Class
