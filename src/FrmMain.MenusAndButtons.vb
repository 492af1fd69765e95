' Handles the main window's menu items and picture-box buttons for a Mehen board game: starting,
' resetting, saving, restoring and quitting games, and rolling the die. A roll takes two steps:
' pb_cast_Click sets DiceClickBeingProcessed and enables Timer, and the next Timer_Tick picks the
' face, stops the timer and hands off to MainMod.ProcessThisTurn. Shared state steers which
' actions are allowed: GameStage (compared against "Idle" and "Running", and set to "SetUp" during
' a reset), CurrentPlayer, PlayerSequence, Waiting4Selection and CancelWasPressed. New-game and
' reset both end by making player 0 current and, if that player is a computer, casting for it at
' once.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "Form load close and more"

    Private Sub MainFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MainMod.Log("Welcome to the ancient Game of Mehen!")

        ' The setting is capped at 6 so the village slots filled in pb_reset_game_Click (1 to
        ' MaxScarabs) never reach slot 7, which holds the lion.
        MaxScarabs = My.Settings.MaxScarabs
        If MaxScarabs > 6 Then MaxScarabs = 6

        ' Gives the new-game button the focus so the first keyboard action starts a game.
        pb_new_game.Select()
    End Sub

    Private Sub btn_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clear.Click
        lst_log.Items.Clear()
    End Sub

    Private Sub mnu_load_game_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_load_game.Click
        Dim response As MsgBoxResult
        ' Only a running game asks for confirmation; any other stage goes straight to the restore
        ' dialog.
        If GameStage = "Running" Then
            response = MsgBox("Realy stop current game and restore a previous game?",
                              vbQuestion + vbYesNo, "Game interrupted by user")
            If response = vbNo Or response = vbCancel Then Exit Sub
        End If

        Restoregame.ShowDialog()

        ' CancelWasPressed is shared with the other dialogs, so it is cleared here to keep a
        ' cancel in this dialog from aborting a later pb_new_game_Click.
        If CancelWasPressed Then CancelWasPressed = False
    End Sub

    Private Sub AboutMehenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMehenToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub ExitGameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitGameToolStripMenuItem.Click
        'ik wil dat men dat een game die nog in uitvoering is dat men wel eens wilt zien doorgaan of stoppen. 
        'Is eigenlijk zagen op een te korte tak.
        If GameStage = "Running" Then
            ' Confirmation is only needed while a game is running; otherwise the window closes
            ' without asking.
            Dim response As MsgBoxResult
            response = MsgBox(" Please confirm to Stop and Exit this game.",
                              vbQuestion + vbOKCancel, "Mehen asks:")
            If response = vbOK Or response = vbYes Then
                ' Closing the form, then Application.Exit, then End makes sure the process stops
                ' even if something keeps the message loop alive.
                Me.Close()
                Application.Exit()
                End
            Else
                ' Any answer other than OK leaves the game untouched and only notes that play goes
                ' on.
                Log("Game continues..")
            End If
        Else
            Me.Close()
            Application.Exit()
            End
        End If
    End Sub

    Private Sub NewGameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewGameToolStripMenuItem.Click
        ' Reuses the new-game button logic; that handler never reads sender, so the vbNull
        ' constant passed here has no effect.
        pb_new_game_Click(vbNull, Nothing)
    End Sub

    Private Sub mnu_remove_saved_game_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_remove_saved_game.Click
        RemoveSaveGames.ShowDialog()
    End Sub

    Private Sub Mnu_save_current_game_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu_save_current_game.Click
        ' Saving is refused unless GameStage is exactly "Running", so an idle or half set-up game
        ' can never be written.
        If GameStage <> "Running" Then
            MsgBox("One can only save running Games.", vbOKOnly + vbInformation, "Mehen says:")

            Exit Sub
        End If

        Savegame.ShowDialog()

        ' Same reset of the shared cancel flag as after the restore dialog.
        If CancelWasPressed Then CancelWasPressed = False
    End Sub

#End Region

#Region "Play Game areas."

    ''' <summary>
    ''' Second half of a roll: pb_cast_Click enables the timer, and the first tick with
    ''' DiceClickBeingProcessed set settles the die face and then disables the timer, so each click
    ''' yields one result.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        Dim randomnumber As Integer
        'Gewonnen getal = random getal+1
        If DiceClickBeingProcessed Then
            ' Randomize reseeds from the system timer, so the three calls in a row end up with the
            ' seed of the last call.
            Randomize()
            Randomize()
            Randomize()
            'speciaal 1-6 doen > is plus 1

            randomnumber = CInt(Math.Floor((6 * Rnd()))) + 1

            ' Modteller counts every roll and is never reset here; its value mod 3 decides the 3
            ' and 5 overrides below.
            Modteller += 1

            If Debugrun Then WriteLog("[Timer Tick] Modteller =" & Modteller)

            ' The face is kept both as an image and as the Tag string, and later code reads the
            ' Tag as the die value.
            Select Case randomnumber
                Case 1
                    Die.Image = Graphics.Een.Image
                    Die.Tag = "1"
                Case 2
                    Die.Image = Graphics.Twee.Image
                    Die.Tag = "2"

                Case 3
                    ' When the roll counter is a multiple of 3, a 3 is shown as a 1; for example,
                    ' Modteller = 9 with randomnumber 3 yields Tag "1".
                    If (Modteller Mod 3 = 0) Then
                        If Debugrun Then WriteLog("[Timer Tick] overides 3 to 1")
                        Die.Image = Graphics.Een.Image
                        Die.Tag = "1"
                    Else
                        If Debugrun Then WriteLog("[Timer Tick] 3 stays 3")
                        Die.Image = Graphics.Drie.Image
                        Die.Tag = "3"
                    End If

                Case 4
                    Die.Image = Graphics.Vier.Image
                    Die.Tag = "4"

                Case 5
                    ' Same rule as for 3: with Modteller = 6 a rolled 5 becomes a 1, while with
                    ' Modteller = 7 it stays 5.
                    If (Modteller Mod 3 = 0) Then
                        If Debugrun Then WriteLog("[Timer Tick] overides 5 to 1")
                        Die.Image = Graphics.Een.Image
                        Die.Tag = "1"
                    Else
                        Die.Image = Graphics.Vijf.Image
                        If Debugrun Then WriteLog("[Timer Tick] 5 stays 5")
                        Die.Tag = "5"
                    End If

                Case 6
                    Die.Image = Graphics.Zes.Image
                    Die.Tag = "6"

            End Select
            ' de status wijzigings van het dice getal gaan niet in de renderingloop
            If Die.Tag = 1 Then PlayerSequence(CurrentPlayer).CastOnes += 1

            ' The flag and the timer are cleared before ProcessThisTurn runs, so the turn logic
            ' may start the next roll, for example for a computer player, without being blocked by
            ' the double-click guard in pb_cast_Click.
            DiceClickBeingProcessed = False
            Timer.Enabled = False 'stoppen van de timer
            ' The cast button shows its inactive image while the turn is being processed.
            pb_cast.Image = Graphics.pb_cast_inactive.Image
            MainMod.ProcessThisTurn()

        End If
    End Sub

    Private Sub pb_new_game_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_new_game.Click
        Dim response As MsgBoxResult
        Dim scarab_pbn As String
        ' A running game must be confirmed before a new setup; otherwise the setup dialog opens
        ' directly.
        If GameStage = "Running" Then
            ' vbOKCancel (1) plus vbAbortRetryIgnore (2) adds up to 3, the Yes/No/Cancel button
            ' set, so clicking Yes is what passes the vbYes test below.
            response = MsgBox("Huidig spel afbreken?",
                              vbQuestion + vbOKCancel + vbAbortRetryIgnore, "Spel is onderbroken door de gebruiker")
            If (response = vbOK) Or (response = vbYes) Then
                lst_log.Items.Clear()
                CancelWasPressed = False
                txt_info.Text = ""

                ' If the setup dialog is cancelled, the function returns early and the current
                ' game state is left unchanged apart from the cleared log and info text.
                SetUpGame.ShowDialog()
                If CancelWasPressed Then
                    CancelWasPressed = False
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        Else
            SetUpGame.ShowDialog()
            If CancelWasPressed Then
                CancelWasPressed = False
                Exit Sub
            End If
        End If
        ' Set up game stuff
        Dim i As Integer
        ' Each player in the new sequence starts at game stage 1.
        For i = 0 To PlayerSequence.Length - 1
            PlayerSequence(i).PlayerGameStage = 1
        Next
        CancelWasPressed = False
        lst_log.Items.Clear()
        GameStage = "Running"
        CurrentPlayer = 0
        ' The picture name for the large scarab is the first player's picture box name with its
        ' last two characters replaced by "75x75"; that name must exist on the Graphics form, or
        ' mypb is Nothing at the next use.
        scarab_pbn = Strings.Left(PlayerSequence(0).MyPicBoxName, PlayerSequence(0).MyPicBoxName.Length - 2) & "75x75"
        Dim mypb = TryCast(Graphics.Controls(scarab_pbn), PictureBox)
        ' SetArrow runs after CurrentPlayer is set to 0, because the arrow marks whose turn it is.
        SetArrow()
        pb_scarab.Image = mypb.Image
        txt_info.Text = PlayerSequence(0).myAlias & " cast the die."
        Log("Game on, " & PlayerSequence(0).myAlias & " cast the die.")
        ' A computer first player casts at once, as after a reset.
        If PlayerSequence(0).MyTypeOfPlayer = "Computer" Then pb_cast_Click(vbNull, Nothing)
    End Sub

    Private Sub pb_new_game_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_new_game.MouseEnter
        pb_new_game.Image = Graphics.pb_new_game_gotfocus.Image
    End Sub

    Private Sub pb_new_game_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_new_game.MouseLeave
        pb_new_game.Image = Graphics.pb_new_game_active.Image
    End Sub

    Private Sub pb_cast_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_cast.MouseEnter
        If GameStage <> "Idle" Then
            ' While a pawn must be chosen, the cast button keeps its inactive look and gets no
            ' hover highlight.
            If Not Waiting4Selection Then pb_cast.Image = Graphics.pb_cast_gotfocus.Image

        End If
    End Sub

    Public Sub pb_cast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_cast.Click
        ' Guards against a second click while the timer roll from the first click has not yet been
        ' settled by Timer_Tick.
        If DiceClickBeingProcessed Then
            MsgBox("Geen dubbelklik graag hier")
            Exit Sub
        End If
        ' After a roll that needs a pawn choice, the die stays locked until a pawn is picked.
        If Waiting4Selection Then
            Log(PlayerSequence(CurrentPlayer).myAlias & " do not throw the Die, please choose a Pawn to move.")
            Exit Sub
        End If

        If GameStage <> "Idle" Then
            DiceClickBeingProcessed = True
            ' Shows the generic die picture while rolling, and DoEvents lets it paint before the
            ' timer takes over.
            Die.Image = Graphics.Die.Image
            Application.DoEvents()
            ' The result is picked in Timer_Tick on the next tick, not here.
            Timer.Enabled = True 'starten van de timer schedule
        End If
    End Sub

    Private Sub pb_cast_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_cast.MouseLeave
        If GameStage <> "Idle" Then
            If Not Waiting4Selection Then pb_cast.Image = Graphics.pb_cast_active.Image
        End If
    End Sub

    Private Sub pb_reset_game_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_reset_game.Click
        Dim response As MsgBoxResult

        ' Like new-game, only a running game asks; Yes (from the combined 3 = Yes/No/Cancel
        ' buttons) continues, while No or Cancel leaves the game as it is.
        If GameStage = "Running" Then
            response = MsgBox("Do you whish to abandon the current game?",
                              vbQuestion + vbOKCancel + vbAbortRetryIgnore, "Reset wanted by User:")

            If response = vbCancel Or response = vbNo Then Exit Sub
        End If

        Me.Cursor = Cursors.AppStarting
        ' GameStage is "SetUp" while boards and players are rebuilt, and it is set back to
        ' "Running" once they are ready.
        GameStage = "SetUp"
        Dim strColor As String = ""
        Dim pbSource As PictureBox = Nothing
        Dim pbTarget As PictureBox = Nothing
        ResetGame()
        ResetScarabs()

        ' For each player's colour, village slots 1 to MaxScarabs get the upright scarab picture
        ' and slot 7 gets the upright lion picture; both are found by building control names from
        ' the colour.
        For Each ps In PlayerSequence
            strColor = ps.MyColor
            For i As Integer = 0 To MaxScarabs - 1 Step 1
                pbTarget = TryCast(Me.Controls("pb_" & strColor & "_village_" & (i + 1).ToString()), PictureBox)

                pbSource = TryCast(Graphics.Controls("pb_" & strColor & "_scarab_up"), PictureBox)

                pbTarget.Image = pbSource.Image

                pbTarget = TryCast(Me.Controls("pb_" & strColor & "_village_7"), PictureBox)
                pbSource = TryCast(Graphics.Controls("pb_" & strColor & "_lion_up"), PictureBox)
                pbTarget.Image = pbSource.Image
            Next
        Next

        For Each ps In PlayerSequence
            ' The colour is lower-cased here to build the control names for the moving scarab, the
            ' tomb scarab and the two counter labels.
            strColor = LCase(ps.MyColor)
            ' Zet alle scarabs van de boel
            pbTarget = TryCast(Me.Controls("pb_" & strColor & "_scarab"), PictureBox)
            pbSource = TryCast(Graphics.Controls("pb_" & strColor & "_scarab_up"), PictureBox)

            pbTarget.Image = pbSource.Image
            pbTarget.Visible = True

            pbTarget = TryCast(Me.Controls("pb_" & strColor & "_scarab_on_tomb"), PictureBox)
            pbSource = TryCast(Graphics.Controls("pb_" & strColor & "_scarab_up"), PictureBox)

            pbTarget.Image = pbSource.Image
            pbTarget.Visible = True

            ' The per-colour counters for cast ones and hits are shown again and start from
            ' "0000".
            Dim lbl1s = TryCast(Me.Controls(strColor & "_ones"), Label)
            lbl1s.Visible = True
            lbl1s.Text = "0000"
            Dim lblHits = TryCast(Me.Controls(strColor & "_hitcount"), Label)
            lblHits.Visible = True
            lblHits.Text = "0000"

        Next
        ' reset stuff
        ResetPlayers()

        CancelWasPressed = False
        lst_log.Items.Clear()
        GameStage = "Running"
        CurrentPlayer = 0
        ' Same picture-name rule as in pb_new_game_Click: drop the last two characters and add
        ' "75x75".
        Dim scarab_pbn = Strings.Left(PlayerSequence(CurrentPlayer).MyPicBoxName, PlayerSequence(CurrentPlayer).MyPicBoxName.Length - 2) & "75x75"
        Dim mypb = TryCast(Graphics.Controls(scarab_pbn), PictureBox)
        SetArrow()
        pb_scarab.Image = mypb.Image

        ' Clears any pending pawn choice so the first roll of the reset game is not blocked in
        ' pb_cast_Click.
        Waiting4Selection = False
        ' Hides the crown and brings the turn arrow in front of other controls for the new game.
        pb_crown.Visible = False
        pb_crown.SendToBack()

        arrow.Visible = True
        arrow.BringToFront()

        Me.Cursor = Cursors.Default

        ' Only "Human" and "Computer" are handled; a computer first player gets its die cast at
        ' once through pb_cast_Click.
        Select Case PlayerSequence(CurrentPlayer).MyTypeOfPlayer
            Case "Human"
                MainMod.Log("------------------")
                txt_info.Text = "Game on." & vbCrLf &
                PlayerSequence(CurrentPlayer).myAlias & " cast the die."

                MainMod.Log(PlayerSequence(CurrentPlayer).myAlias & " cast the die.")

            Case "Computer"
                MainMod.Log("Current player is a computeropponent.")
                MainMod.Log("The game will continue immediately.")
                MainMod.Log("------------------")
                txt_info.Text = "Game on." & vbCrLf &
                     PlayerSequence(CurrentPlayer).myAlias & " cast the die."

                MainMod.Log(PlayerSequence(CurrentPlayer).myAlias & " casts the die.")
                pb_cast_Click(vbNull, Nothing)

        End Select
    End Sub

    Private Sub pb_reset_game_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_reset_game.MouseEnter
        ' Hover images for the reset button change only once the game has left the "Idle" stage.
        If GameStage <> "Idle" Then pb_reset_game.Image = Graphics.pb_reset_game_gotfocus.Image
    End Sub

    Private Sub pb_reset_game_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_reset_game.MouseLeave
        If GameStage <> "Idle" Then pb_reset_game.Image = Graphics.pb_reset_game_active.Image
    End Sub

    ''' <summary>
    ''' Shows a short summary of the die rules in a message box; it does not change any game state.
    ''' </summary>
    Private Sub pb_help_cast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_help_cast.Click
        MsgBox("In order to place a scarab on to the board the die score must be 1." & vbCrLf &
               "The Scarabs continue to move along the path on the board with die scores 2, 4 and 6 only." & vbCrLf &
               "If a player scores 1 and all his Scarabs are on the board, he saves that 1 score for later." & vbCrLf & vbCrLf &
               "The centre must be reached with exact score." & vbCrLf &
               "In case of overscore, saved up 1's may be subtracted in order to reach the centre." & vbCrLf &
               "Die values of 2,4 or 6 are doubled for Lion movement." & vbCrLf &
               "When a Scarab reaches the centre, he will move on to the Well and wait for all the others of the same colour to join him after which they all return to the Village." & vbCrLf & vbCrLf &
               "A Scarab needs 4 saved up 1's in order to leave the Well." & vbCrLf &
               "On return in the Village they acquire a Lion and head for the Well again a second time." & vbCrLf &
               "A Lion needs 10 saved up 1's in order to leave the Well." & vbCrLf &
               "On the way back to the Village the Lion tries to capture as many hostile Scarabs as possible." & vbCrLf &
               "Further explanations to the rules of the Game are found in the Help menu.",
               vbInformation + vbOKOnly, "Die rules and the game in a nutshell.")

    End Sub

    Private Sub pb_help_cast_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_help_cast.MouseEnter
        pb_help_cast.Image = Graphics.pb_help_gotfocus.Image
    End Sub

    Private Sub pb_help_cast_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb_help_cast.MouseLeave
        pb_help_cast.Image = Graphics.pb_help.Image
    End Sub

    ''' <summary>
    ''' Each of the twenty-four handlers c0 to c23 passes only the hovered control to
    ''' SetSelectPawnToegestaanJN, so all of them behave the same way.
    ''' </summary>
    Private Sub c0_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c0.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c1.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c2.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c3.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c4.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c5_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c5.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c6_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c6.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c7_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c7.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c8_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c8.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c9_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c9.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c10_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c10.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c11_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c11.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c12_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c12.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c13_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c13.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c14_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c14.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c15_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c15.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c16_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c16.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c17_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c17.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c18_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c18.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c19_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c19.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c20_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c20.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c21_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c21.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c22_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c22.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c23_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c23.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

#End Region

End Class
