''' <summary>
''' The game itself, driven through the program's own handlers: a new game, the cast, picking a
''' pawn, the computer's turns, the end and the reset, then the rules the turns rest on.
''' </summary>
Public Class GameTests
    Inherits GameTest

    ' Pawn indexes in Scarabs: blue 0-6 and green 14-20, the seventh of a colour its lion.
    Private Const BlueScarab = 0, BlueLion = 6, GreenScarab = 14, GreenLion = 20

    ''' <summary>
    ''' Puts pawn Inx on the given box, as a move would leave it.
    ''' </summary>
    Private Sub Place(Inx As Integer, Location As String)
        ' The old box is cleared first so the pawn never shows twice; TryCast gives Nothing when
        ' the pawn has no location yet (an empty string) or its location is not a PictureBox on
        ' Main, and then nothing is cleared.
        Dim Old = TryCast(Main.Controls(Scarabs(Inx).MyCurrentLocation), PictureBox)
        If Old IsNot Nothing Then Old.Tag = "" : Old.Image = Nothing
        Scarabs(Inx).MyCurrentLocation = Location
        ' The target box's Tag gets the pawn's village location, the mark later assertions read
        ' (for example "pb_blue_village_1" on c14); DirectCast throws if Location names no
        ' PictureBox on Main.
        Dim Box = DirectCast(Main.Controls(Location), PictureBox)
        Box.Tag = Scarabs(Inx).MyVillageLocation
        Box.Image = Art.pb_grey_scarab.Image
    End Sub

    ''' <summary>
    ''' Plays the turn of the player on turn with the given die, in place of the cast that a
    ''' computer first player starts.
    ''' </summary>
    Private Sub Turn(Die As Integer)
        ' Stopping the main timer keeps a scheduled computer cast from overriding the die set
        ' here, and the two resets clear state an earlier turn may have left.
        Main.Timer.Stop()
        DiceClickBeingProcessed = False
        ComputerNoGoMoves = ""
        ' The die score travels as text in the die's Tag, so the turn plays exactly this number
        ' instead of a random throw.
        Main.Die.Tag = Die.ToString
        ProcessThisTurn()
    End Sub

    ''' <summary>
    ''' Even stages move downwards (decreasing cell numbers) and odd stages upwards: stage 4 gives
    ''' DownWards, stage 3 UpWards.
    ''' </summary>
    Private Sub SetStage(Player As Integer, Stage As Integer)
        PlayerSequence(Player).PlayerGameStage = Stage
        PlayerSequence(Player).Direction = If(Stage Mod 2 = 0, DownWards, UpWards)
    End Sub

    <Fact>
    Public Sub NewGameSetsUpTheChosenPlayersAndKeepsTheScarabCount()
        ' Set beforehand so the test shows that NewGame clears it.
        CompulsoryMoveFromc0 = True
        NewGame(2, "Human", "Computer")
        Assert.False(CompulsoryMoveFromc0)
        Assert.Equal("Running", GameStage)
        Assert.Equal({"Blue", "Green"}, PlayerSequence.Select(Function(P) P.MyColor))
        Assert.Equal("Computer", PlayerSequence(1).MyTypeOfPlayer)
        ' With two scarabs per colour, green's second pawn starts in village 2, the third has no
        ' location, and the lion sits on village 7; the count is saved to settings as "2", which
        ' GameTest.Dispose puts back.
        Assert.Equal("pb_green_village_2", Scarabs(GreenScarab + 1).MyCurrentLocation)
        Assert.Equal("", Scarabs(GreenScarab + 2).MyCurrentLocation)
        Assert.Same(Art.pb_green_lion_up.Image, Main.pb_green_village_7.Image)
        Assert.Equal("Game on, Blue Scarab cast the die.", LogLines.First)
        Assert.Equal("2", My.Settings.MaxScarabs)
    End Sub

    <Fact>
    Public Sub StartGameNeedsTwoPlayersAndCancelKeepsTheBoard()
        NewGame(1, "Human", "Human")
        ' A pawn off its start lets the test show that cancelling the set-up leaves the board
        ' untouched.
        Place(BlueScarab, "c10")
        Dim Texts = Answering(MsgBoxResult.Ok, Sub() Main.NewGameToolStripMenuItem.PerformClick(),
                              Sub(F)
                                  Dim S = DirectCast(F, SetUpGame)
                                  For Each Check In {S.chk_blue, S.chk_green, S.chk_lilac, S.chk_yellow}
                                      Check.Checked = False
                                  Next
                                  ' With no box checked, OK reports no participant; with only
                                  ' lilac checked it reports too few participants and the form
                                  ' stays open, so only Cancel closes it.
                                  S.btn_ok.PerformClick()
                                  S.chk_lilac.Checked = True
                                  S.btn_ok.PerformClick()
                                  Assert.True(S.Visible)
                                  S.btn_cancel.PerformClick()
                              End Sub)
        ' The texts come in order: the question raised by the menu during a running game, then the
        ' two set-up refusals.
        Assert.Equal({"Huidig spel afbreken?", "No participant selected for the Game!", "You must select at least two participants for the Game."}, Texts)
        Assert.Equal("c10", Scarabs(BlueScarab).MyCurrentLocation)
        Assert.Equal(2, PlayerSequence.Length)
    End Sub

    <Fact>
    Public Sub CastRollsTheDieAndLogsTheThrow()
        NewGame(1, "Human", "Human")
        Mouse(Main.pb_cast, "Click")
        ' The throw finishes later, so Pump waits until DiceClickBeingProcessed drops and returns
        ' whether it did.
        Assert.True(Pump(Function() Not DiceClickBeingProcessed))
        Assert.InRange(CInt(Main.Die.Tag), 1, 6)
        Assert.Contains("Blue Scarab threw " & Main.Die.Tag, LogLines)

        ' While a pawn must be chosen a cast click throws nothing; LogLines.First holds the newest
        ' line.
        Waiting4Selection = True
        Mouse(Main.pb_cast, "Click")
        Assert.Equal(PlayerSequence(CurrentPlayer).myAlias & " do not throw the Die, please choose a Pawn to move.", LogLines.First)
        Waiting4Selection = False

        Dim Texts = Answering(MsgBoxResult.Ok, Sub() Mouse(Main.pb_help_cast, "Click"))
        Assert.StartsWith("In order to place a scarab on to the board the die score must be 1.", Texts.Single)
    End Sub

    <Fact>
    Public Sub HumanPicksAPawnByClickingItsCell()
        NewGame(1, "Human", "Human")
        Place(BlueScarab, "c10")
        Dim FrameShown As Boolean
        ' The timer fires once Turn(4) is waiting for the human's choice and plays the hover and
        ' the click; FrameShown records that hovering put focus_kader on c10. From c10 a 4 reaches
        ' c14, the Tag moves with the pawn and play passes to player 1.
        Dim T As New Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               T.Stop()
                               Mouse(Main.c10, "MouseEnter")
                               FrameShown = Main.focus_kader.Visible AndAlso Main.focus_kader.Parent Is Main.c10
                               Mouse(Main.c10, "MouseDown")
                           End Sub
        T.Start()
        Turn(4)
        Assert.True(FrameShown)
        Assert.Equal("c14", Scarabs(BlueScarab).MyCurrentLocation)
        Assert.Equal("pb_blue_village_1", Main.c14.Tag)
        Assert.Equal("", Main.c10.Tag)
        Assert.Equal(1, CurrentPlayer)
    End Sub

    <Fact>
    Public Sub ComputerOpponentsPlayAloneFromTheNewGameOn()
        NewGame(1, "Computer", "Computer")
        ' Neither player needs input; both casts must appear in the log, with a longer wait
        ' allowed than the default.
        Assert.True(Pump(Function() LogLines.Contains("Computer Opponent Green Scarab casts the die.") AndAlso
                                    LogLines.Contains("Computer Opponent Blue Scarab casts the die."), 120))
    End Sub

    <Fact>
    Public Sub LastLionHomeEndsTheGameWithTheRanking()
        NewGame(1, "Computer", "Computer")
        ' Blue's lion is in stage 4 on c2 and a 2 brings it home; Green already finished first, so
        ' Blue finishes last.
        SetStage(0, 4)
        Place(BlueLion, "c2")
        PlayerSequence(0).Score = 2
        PlayerSequence(1).HasFinished = True
        PlayerSequence(1).EndPosition = 1
        Dim Texts = Answering(MsgBoxResult.Ok, Sub() Turn(2))
        ' The ranking goes by score, so Blue with 2 ranks first although it came in second.
        Assert.Contains("First place: Blue Scarab Score:2 and came in Second", Texts.Single)
        Assert.Contains("Second place: Green Scarab Score:0 and came in First", Texts.Single)
        Assert.Contains("Blue Scarab wins the Game.", LogLines)
        Assert.Equal("Idle", GameStage)
        Assert.True(Main.pb_crown.Visible)
        Assert.Same(Art.pb_cast_inactive.Image, Main.pb_cast.Image)
    End Sub

    <Fact>
    Public Sub ResetStartsTheSamePlayersAgainAndAComputerCastsAtOnce()
        NewGame(1, "Computer", "Human")
        ' A computer first player casts at once; waiting for that throw gives the reset a quiet
        ' board.
        Assert.True(Pump(Function() Not DiceClickBeingProcessed))
        Place(BlueScarab, "c10")
        Main.green_ones.Text = "0005"
        ' Answering Yes to the abandon question resets: the pawn returns to village 1, c10 is
        ' cleared, the green counter returns to "0000", the order is kept, and Blue, a computer,
        ' starts casting at once.
        Dim Texts = Answering(MsgBoxResult.Yes, Sub() Mouse(Main.pb_reset_game, "Click"))
        Assert.Equal({"Do you whish to abandon the current game?"}, Texts)
        Assert.Equal("pb_blue_village_1", Scarabs(BlueScarab).MyCurrentLocation)
        Assert.Equal("", Main.c10.Tag)
        Assert.Equal("0000", Main.green_ones.Text)
        Assert.Equal({"Blue", "Green"}, PlayerSequence.Select(Function(P) P.MyColor))
        Assert.Equal("Blue Scarab casts the die.", LogLines.First)
        Assert.True(DiceClickBeingProcessed)
    End Sub

    <Fact>
    Public Sub FromStageTwoOnAOneIsBanked()
        NewGame(1, "Computer", "Human")
        ' From stage 2 a 1 is added to blue_ones instead of moving the pawn, and the turn passes.
        SetStage(0, 2)
        Place(BlueScarab, "c10")
        Turn(1)
        Assert.Equal("0001", Main.blue_ones.Text)
        Assert.Equal("c10", Scarabs(BlueScarab).MyCurrentLocation)
        Assert.Equal(1, CurrentPlayer)
    End Sub

    <Theory>
    <InlineData(2, "0000", "pb_blue_well_1", "0000")>
    <InlineData(4, "0003", "pb_blue_well_1", "0001")>
    <InlineData(4, "0001", "c55", "0001")>
    Public Sub TheWellTakesAnExactScoreOrSavedOnes(Die As Integer, Ones As String, Location As String, OnesAfter As String)
        ' From c55 the well needs exactly 2. A 4 with "0003" pays the extra 2 from saved ones,
        ' leaving "0001"; a 4 with "0001" cannot pay, so the pawn stays on c55.
        NewGame(1, "Computer", "Human")
        Place(BlueScarab, "c55")
        Main.blue_ones.Text = Ones
        Turn(Die)
        Assert.Equal(Location, Scarabs(BlueScarab).MyCurrentLocation)
        Assert.Equal("pb_blue_village_1", DirectCast(Main.Controls(Location), PictureBox).Tag)
        Assert.Equal(OnesAfter, Main.blue_ones.Text)
        Assert.Equal(1, CurrentPlayer)
    End Sub

    <Fact>
    Public Sub AnOpponentIsKnockedBackOrSentHomeFromStart()
        NewGame(1, "Computer", "Human")
        Place(BlueScarab, "c10")
        Place(GreenScarab, "c14")
        ' From c10 a 4 lands on Green's c14, and Green is knocked back one cell to c13.
        Turn(4)
        Assert.Equal("c14", Scarabs(BlueScarab).MyCurrentLocation)
        Assert.Equal("c13", Scarabs(GreenScarab).MyCurrentLocation)

        ' The first turn passed play to Green, so Blue is put back on turn.
        CurrentPlayer = 0
        Place(BlueScarab, "pb_blue_village_1")
        Place(GreenScarab, "c0")
        ' Entering c0 with a 1 while Green holds it sends Green home to village 1 and sets
        ' CompulsoryMoveFromc0.
        Turn(1)
        Assert.Equal("c0", Scarabs(BlueScarab).MyCurrentLocation)
        Assert.Equal("pb_green_village_1", Scarabs(GreenScarab).MyCurrentLocation)
        Assert.True(CompulsoryMoveFromc0)
    End Sub

    <Theory>
    <InlineData("c10", "c6", "c6")>
    <InlineData("c4", "c0", "pb_blue_village_7")>
    Public Sub AStageFourLionDevoursAnOpposingScarab(Lion As String, Prey As String, LionAfter As String)
        NewGame(1, "Computer", "Human")
        SetStage(0, 4)
        ' A stage 4 lion moves down 4 onto the green scarab: from c10 it stays on c6, from c4 it
        ' reaches c0 and goes on to village 7. Either way the prey goes to marble 1, the hit
        ' counter reads "0001", and no message box appears.
        Place(BlueLion, Lion)
        Place(BlueScarab, "c30")
        Place(GreenScarab, Prey)
        Assert.Empty(Answering(MsgBoxResult.Ok, Sub() Turn(4)))
        Assert.Equal(LionAfter, Scarabs(BlueLion).MyCurrentLocation)
        Assert.Equal("pb_green_marble_1", Scarabs(GreenScarab).MyCurrentLocation)
        Assert.Equal("0001", Main.blue_hitcount.Text)
    End Sub

    <Theory>
    <InlineData("0005", "pb_blue_well_1", 3, "c55", "0001")>
    <InlineData("0010", "c53", 4, "c49", "0010")>
    Public Sub TheLionStaysInTheWellWhenItCannotPayOrWouldLandOnItsOwnScarab(Ones As String, Scarab As String, Die As Integer, ScarabAfter As String, OnesAfter As String)
        NewGame(1, "Computer", "Human")
        SetStage(0, 4)
        ' In both cases the lion keeps its well and no hit is counted; the die moves the scarab
        ' instead, for example c53 down 4 to c49 without spending ones.
        Place(BlueLion, "pb_blue_well_7")
        Place(BlueScarab, Scarab)
        Main.blue_ones.Text = Ones
        Assert.Empty(Answering(MsgBoxResult.Ok, Sub() Turn(Die)))
        Assert.Equal("pb_blue_well_7", Scarabs(BlueLion).MyCurrentLocation)
        Assert.Equal(ScarabAfter, Scarabs(BlueScarab).MyCurrentLocation)
        Assert.Equal(OnesAfter, Main.blue_ones.Text)
        Assert.Equal("0000", Main.blue_hitcount.Text)
    End Sub

    <Fact>
    Public Sub AStageThreeLionMayNotLandOnItsOwnScarab()
        NewGame(1, "Human", "Human")
        ' The human clicks the stage 3 lion on c10; with a 2 the move is refused, both pawns keep
        ' their cells and play passes on.
        SetStage(0, 3)
        Place(BlueLion, "c10")
        Place(BlueScarab, "c14")
        Place(GreenLion, "c16")
        Dim T As New Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               T.Stop()
                               Mouse(Main.c10, "MouseEnter")
                               Mouse(Main.c10, "MouseDown")
                           End Sub
        T.Start()
        Turn(2)
        Assert.Equal("c10", Scarabs(BlueLion).MyCurrentLocation)
        Assert.Equal("c14", Scarabs(BlueScarab).MyCurrentLocation)
        Assert.Contains("Blue Scarab cannot move and loses his turn.", LogLines)
        Assert.Equal(1, CurrentPlayer)
    End Sub

    <Fact>
    Public Sub AComputerWhoseFirstChoiceCannotMoveMovesAnotherPawn()
        NewGame(2, "Computer", "Human")
        SetStage(0, 2)
        ' With a 5 the pawn on c2 cannot move, so the computer moves its second pawn from c20 down
        ' to c15.
        Place(BlueScarab, "c2")
        Place(BlueScarab + 1, "c20")
        Turn(5)
        Assert.Equal("c2", Scarabs(BlueScarab).MyCurrentLocation)
        Assert.Equal("c15", Scarabs(BlueScarab + 1).MyCurrentLocation)
        Assert.Equal(1, CurrentPlayer)
    End Sub

    <Fact>
    Public Sub AnOverscoreIntoTheVillageWithoutOnesLosesTheTurn()
        NewGame(1, "Computer", "Human")
        SetStage(0, 2)
        Place(BlueScarab, "c2")
        Turn(5)
        Assert.Equal("c2", Scarabs(BlueScarab).MyCurrentLocation)
        Assert.Contains("Blue Scarab cannot move and looses the turn.", LogLines)
        Assert.Equal(1, CurrentPlayer)
    End Sub

    <Fact>
    Public Sub TheWinnerHasTheHighestScoreThenTheEarliestFinish()
        ' Players 1 and 2 both score 3; player 2 finished second, before player 1's third, so the
        ' order is 2, 1, then player 0 with score 1, then player 3 with 0.
        ReDim PlayerSequence(3)
        Dim Scores = {1, 3, 3, 0}, Ends = {1, 3, 2, 4}
        For i = 0 To 3
            PlayerSequence(i).Score = Scores(i)
            PlayerSequence(i).EndPosition = Ends(i)
        Next
        DetermineTheWinner()
        Assert.Equal({2, 1, 0, 3}, EndPositions.Select(Function(E) E.PlayerInx))
    End Sub
End Class
