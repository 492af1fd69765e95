' Module Init holds the shared game state for a board game of coloured pawns: 28 pawn records, the
' players in turn order, and flags read across FrmMain. Every place a pawn can stand is a
' PictureBox on FrmMain, found by name: board cells c0 to c57, plus per-colour village, well and
' marble boxes numbered 1 to 7. Two markers must stay in step. A pawn's MyCurrentLocation holds
' the box name, and the occupied box's Tag holds the pawn's village box name, which encodes its
' colour. InitScarabs builds the pawn table once, ResetGame clears every box and flag, and
' ResetScarabs then puts pawns back in their villages. The turn helpers move pawns with
' MoveFromA2B and return codes that tell the caller whether the turn is resolved.
Imports System.IO
Imports System.Data.SQLite

Module Init
    ''' <summary>
    ''' One entry per pawn. The location fields hold PictureBox control names that are looked up
    ''' with FrmMain.Controls(name). MyCurrentLocation is "" when the pawn is off the board, a cell
    ''' name such as "c12" while it is on the track, or a village or well box name. MyPlayerInx
    ''' indexes PlayerSequence and stays -1 until it is assigned.
    ''' </summary>
    Public Structure ScarabRecord
        Public MyPlayerInx As Integer
        Public MyAlias As String
        Public MyCurrentLocation As String
        Public MyVillageLocation As String
        Public MyWellocation As String
        Public MyKillocation As String
        Public MyType As String
        Public MyColor As String
        Public MyPicBoxName As String

        Public MyTypeOfPlayer As String
    End Structure
    ''' <summary>
    ''' A saved-game row whose fields carry the same kinds of values as the module-level GameStage,
    ''' CurrentPlayer, MaxScarabs, NumberOfPlayers, CompulsoryMoveFromc0 and the die value.
    ''' </summary>
    Public Structure SavegamesRecord
        Public ID As Integer
        Public GAMESTAGE As String
        Public CURRENT_PLAYER As Integer
        Public TXT_INFO As String
        Public DESCRIPTION As String
        Public MAX_SCARABS As Integer
        Public NumberOfPlayers As Integer
        Public CompulsoryMoveFromc0 As Boolean
        Public DieValue As Integer
    End Structure

    ''' <summary>
    ''' Mehen.db is opened in the executable folder, as LogDir is, whatever the current directory.
    ''' </summary>
    Public Connect As New SQLiteConnection("Data Source=" & Path.Combine(My.Application.Info.DirectoryPath, "Mehen.db") & ";version=3;")
    Public NumberOfPlayers As Integer = 0

    ''' <summary>
    ''' One entry per seat, in turn order, indexed by CurrentPlayer. Direction holds the UpWards or
    ''' DownWards constant. EndPosition and Score feed DetermineTheWinner. A PlayerGameStage of 4
    ''' switches on the checks in LionHasTrailingScarabs and CountStage4SaveReturns.
    ''' </summary>
    Public Structure PlayerSequenceRecord
        Public Direction As String
        Public MyColor As String
        Public MyPicBoxName As String
        Public myAlias As String
        Public MyTypeOfPlayer As String
        Public HasFinished As Boolean
        Public EndPosition As Integer
        Public SavedOnes As Integer
        Public Score As Integer
        Public PlayerGameStage As Integer
        Public CastOnes As Integer
    End Structure
    ''' <summary>
    ''' One candidate move for the computer player. Source must be a board cell named "cN", because
    ''' ComputerSelectPlayer strips the "c" and converts the rest to a number. VolgendeCel is the
    ''' destination cell number used to find the frontmost move. The three flags set the order in
    ''' which moves are preferred.
    ''' </summary>
    Public Structure AvailableMovesRecord
        Public ScarabInx As Integer
        Public VolgendeCel As Integer
        Public Source As PictureBox
        Public Bestemming As PictureBox
        Public CanThrowBack As Boolean
        Public CanKill As Boolean
        Public CanGotoVillageOrWell As Boolean
    End Structure
    ''' <summary>
    ''' A copy of one player's index, end position and score, so that DetermineTheWinner can sort
    ''' the copies without reordering PlayerSequence.
    ''' </summary>
    Public Structure EndPositionsRecord
        Public PlayerInx As Integer
        Public Endposition As Integer
        Public score As Integer
    End Structure

    ''' <summary>
    ''' Scarabs(27) declares 28 entries: 7 per colour in fixed blocks, blue 0–6, lilac 7–13, green
    ''' 14–20 and yellow 21–27, with the last entry of each block being the Lion. The offsets x - 6,
    ''' x - 13 and x - 20 used elsewhere turn an index into a slot number 1–7 and depend on this
    ''' layout.
    ''' </summary>
    Public Scarabs(27) As ScarabRecord
    Public PlayerSequence() As PlayerSequenceRecord
    ''' <summary>
    ''' The number of ordinary scarabs ResetScarabs places per colour, in village slots 1 up to this
    ''' value; the Lion always goes to slot 7 in addition.
    ''' </summary>
    Public MaxScarabs As Integer = 3

    Public LogDir As String = Path.Combine(My.Application.Info.DirectoryPath, "log")
    ''' <summary>
    ''' The file name joins the year, month, day, hour, minute and second with no zero padding. It
    ''' is evaluated once, when the module fields are initialised, so the whole run writes to a
    ''' single file inside LogDir.
    ''' </summary>
    Public DebugLogFile As String = Path.Combine(LogDir, "Debugrun_" & Date.Now.Year.ToString & Date.Now.Month.ToString & Date.Now.Day.ToString & Date.Now.Hour.ToString & Date.Now.Minute.ToString & Date.Now.Second.ToString & ".log")
    Public MaxLogrecords2Store As Integer = 100

    ''' <summary>
    ''' Direction values are compared as strings. UpWards is the direction SetArrow describes as
    ''' towards the Well, and ThrowBackWards subtracts the die for it, so cell numbers rise in the
    ''' UpWards direction.
    ''' </summary>
    Public Const UpWards = "UpWards"
    Public Const DownWards = "DownWards"
    ''' <summary>
    ''' Starts as "Idle"; ResetGame sets it to "Running".
    ''' </summary>
    Public GameStage As String = "Idle"
    ''' <summary>
    ''' Index into PlayerSequence for the player whose turn it is. Devour, SetArrow,
    ''' TryEnterTheWell, Check4ScarabsInVillage and ComputerSelectPlayer all read it.
    ''' </summary>
    Public CurrentPlayer As Integer = 0
    ''' <summary>
    ''' Scarab indexes the computer must not pick again, stored as text. Membership is tested with
    ''' InStr as a substring, so a stored "13" also matches the indexes 1 and 3.
    ''' </summary>
    Public ComputerNoGoMoves As String = ""
    Public CancelWasPressed As Boolean = False
    ''' <summary>
    ''' ComputerSelectPlayer reads this straight after calling CountPawnsThatCanMove and treats
    ''' Nothing as meaning no move is available.
    ''' </summary>
    Public ComputerAvailableMoves() As AvailableMovesRecord
    ''' <summary>
    ''' Alternates between 0 (frontmost move) and 1 (random move) each time ComputerSelectPlayer
    ''' reaches its final fallback.
    ''' </summary>
    Public ComputerTacticSwitch As Integer = 0
    Public Debugrun As Boolean = False

    Public AllPlayersFinisished As Boolean = False

    Public DiceClickBeingProcessed As Boolean = False
    Public Waiting4Dice As Boolean = False
    Public CompulsoryMoveFromc0 As Boolean = False
    ''' <summary>
    ''' Declared with a single element at index 0.
    ''' </summary>
    Public SaveGameArray(0) As SavegamesRecord
    Public Const HumanOpponent = "Human"
    Public GameHasJustBeenSaved As Boolean = False
    Public PlayerGameStage As Integer = 1
    Public EndPositions() As EndPositionsRecord

    Public Modteller As Integer = 1
    Public AppClosing As Boolean = False
    Public ScarabSelected As Boolean = False
    ''' <summary>
    ''' Index into Scarabs of the pawn picked for the current move, or -1 for none.
    ''' ComputerSelectPlayer writes it. TryEnterTheWell reads it after Wait4Player2SelectPawn.
    ''' </summary>
    Public ScarabInxClicked As Integer = -1

    Public Const ComputerOpponent = "Computer"
    Public Waiting4Selection As Boolean = False
    Public ZetMetMuisToegestaan As Boolean = False

    ''' <summary>
    ''' Puts every seat back to its start values: moving UpWards, stage 1, and no score, end
    ''' position, saved or cast ones. Colour, alias, picture and player type are kept. If
    ''' PlayerSequence has not been created yet, nothing happens.
    ''' </summary>
    Public Sub ResetPlayers()
        If PlayerSequence Is Nothing = False Then
            For i = 0 To PlayerSequence.Length - 1
                PlayerSequence(i).Direction = UpWards
                PlayerSequence(i).HasFinished = False
                PlayerSequence(i).EndPosition = 0
                PlayerSequence(i).SavedOnes = 0
                PlayerSequence(i).Score = 0
                PlayerSequence(i).PlayerGameStage = 1
                PlayerSequence(i).CastOnes = 0
            Next
        End If
    End Sub
    ''' <summary>
    ''' Builds EndPositions from PlayerSequence and comb-sorts it into ranking order, so that
    ''' EndPositions(0).PlayerInx is the winner. Any exception is logged when Debugrun is on and
    ''' then shown in a message box.
    ''' </summary>
    Public Sub DetermineTheWinner()
        Try

            Dim Sortitemteller As Integer
            Dim Sortgrens As Integer
            Dim Sortpositie As Integer
            Dim Switchcounter As Integer

            ' One record per seat, so a PlayerSequence of Nothing throws here and ends up in the
            ' Catch block.
            ReDim EndPositions(PlayerSequence.Length - 1)
            For i = 0 To PlayerSequence.Length - 1
                EndPositions(i).PlayerInx = i
                EndPositions(i).Endposition = PlayerSequence(i).EndPosition
                EndPositions(i).score = PlayerSequence(i).Score
            Next

            ' The comb-sort gap starts at the last index and shrinks by a factor of 1.4 on each
            ' pass before the pass compares items.
            Sortgrens = EndPositions.Length - 1
            Switchcounter = 1
            Sortpositie = 0
            Do

                Sortpositie = Sortpositie + 1
                ' A hard limit of 100 passes, so the loop ends even if swaps keep happening.
                If Sortpositie = 100 Then
                    Exit Do
                End If
                ' Dividing gives a Double, which is rounded back to Integer. With four players the
                ' gap starts at 3 and then becomes 2 (2.14), then 1 (1.43), and stays at 1 (0.71
                ' rounds to 1 and is also clamped).
                Sortgrens = Sortgrens / 1.4
                If Sortgrens < 1 Then Sortgrens = 1
                Switchcounter = 0

                ' Compares each item with the one Sortgrens places further on. The last index
                ' reached is Length - 1 - Sortgrens, so the right-hand index never passes the end
                ' of the array.
                For Sortitemteller = 0 To EndPositions.Length - 1 - Sortgrens

                    Dim LeftEndPosition As Integer = EndPositions(Sortitemteller).Endposition
                    Dim RightEndPosition As Integer = EndPositions(Sortitemteller + Sortgrens).Endposition
                    Dim LeftScore As Integer = EndPositions(Sortitemteller).score
                    Dim RightScore As Integer = EndPositions(Sortitemteller + Sortgrens).score

                    ' A higher score ranks first, and on equal scores the lower EndPosition ranks
                    ' first. For example, scores 5 and 8 are swapped so the 8 comes first, and two
                    ' scores of 5 with end positions 3 and 1 are swapped so position 1 comes
                    ' first.
                    If LeftScore < RightScore Then
                        Dim mem As EndPositionsRecord
                        mem = EndPositions(Sortitemteller)
                        EndPositions(Sortitemteller) = EndPositions(Sortitemteller + Sortgrens)
                        EndPositions(Sortitemteller + Sortgrens) = mem
                        Switchcounter = Switchcounter + 1
                    ElseIf LeftScore = RightScore And LeftEndPosition > RightEndPosition Then
                        Dim mem As EndPositionsRecord
                        mem = EndPositions(Sortitemteller)
                        EndPositions(Sortitemteller) = EndPositions(Sortitemteller + Sortgrens)
                        EndPositions(Sortitemteller + Sortgrens) = mem
                        Switchcounter = Switchcounter + 1
                    End If
                Next

            Loop Until Switchcounter = 0 And Sortgrens = 1

        Catch ex As Exception
            If Debugrun = True Then WriteLog("------ERROR DUMP------")
            If Debugrun = True Then WriteLog("[DetermineTheWinner] Error")
            If Debugrun = True Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun = True Then WriteLog(ex.Message)
            If Debugrun = True Then WriteLog(ex.StackTrace)
            If Debugrun = True Then WriteLog("----------------------")
            MsgBox("[DetermineTheWinner] Error: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the Tag of every one of the four village_7 boxes is non-empty. Those
    ''' are the boxes ResetScarabs gives each colour's Lion. All four colours are checked whatever
    ''' NumberOfPlayers is.
    ''' </summary>
    Public Function AllLionsHaveFinished() As Boolean
        AllLionsHaveFinished = True

        If FrmMain.pb_blue_village_7.Tag = "" Then
            AllLionsHaveFinished = False
        End If
        If FrmMain.pb_green_village_7.Tag = "" Then
            AllLionsHaveFinished = False
        End If
        If FrmMain.pb_lilac_village_7.Tag = "" Then
            AllLionsHaveFinished = False
        End If
        If FrmMain.pb_yellow_village_7.Tag = "" Then
            AllLionsHaveFinished = False
        End If
    End Function
    ''' <summary>
    ''' Turns a rank from 1 to 4 into its English word. Any other value returns "".
    ''' </summary>
    Public Function RangWoord(waarde As Integer) As String
        Dim Resultaat As String = ""

        Select Case waarde
            Case 1
                Resultaat = "First"
            Case 2
                Resultaat = "Second"
            Case 3
                Resultaat = "Third"
            Case 4
                Resultaat = "Fourth"
        End Select
        Return Resultaat
    End Function
    ''' <summary>
    ''' Counts occupied marble boxes 1–6 for all four colours, so the result is between 0 and 24.
    ''' Box 7 of each colour is not counted.
    ''' </summary>
    Public Function CountCasualties() As Integer
        Dim Knapteller As Integer

        CountCasualties = 0
        For Knapteller = 1 To 6
            If FrmMain.Controls("pb_blue_marble_" & Knapteller.ToString()).Tag <> "" Then
                CountCasualties = CountCasualties + 1
            End If
        Next
        For Knapteller = 1 To 6
            If FrmMain.Controls("pb_green_marble_" & Knapteller.ToString()).Tag <> "" Then
                CountCasualties = CountCasualties + 1
            End If
        Next
        For Knapteller = 1 To 6
            If FrmMain.Controls("pb_lilac_marble_" & Knapteller.ToString()).Tag <> "" Then
                CountCasualties = CountCasualties + 1
            End If
        Next
        For Knapteller = 1 To 6
            If FrmMain.Controls("pb_yellow_marble_" & Knapteller.ToString()).Tag <> "" Then
                CountCasualties = CountCasualties + 1
            End If
        Next
    End Function
    ''' <summary>
    ''' For each player at PlayerGameStage 4, counts that player's occupied village boxes 1–6, which
    ''' excludes slot 7, the Lion's slot. Players at other stages add nothing.
    ''' </summary>
    Public Function CountStage4SaveReturns() As Integer
        Dim Knapteller As Integer

        CountStage4SaveReturns = 0
        For Each Speler In PlayerSequence
            If Speler.PlayerGameStage = 4 Then
                For Knapteller = 1 To 6
                    If FrmMain.Controls("pb_" & LCase(Speler.MyColor) & "_village_" & Knapteller.ToString()).Tag <> "" Then
                        CountStage4SaveReturns = CountStage4SaveReturns + 1
                    End If
                Next
            End If
        Next
    End Function
    ''' <summary>
    ''' Empties every pawn box and board cell, hides the counters and tomb scarabs, and puts the
    ''' turn flags back to their defaults. PlayerSequence is not touched. This must run before
    ''' ResetScarabs, because it clears the village Tags that ResetScarabs sets.
    ''' </summary>
    Public Sub ResetGame()
        Try
            Dim Kleur As String = "blue"
            Dim x As Integer

            ' Forgets every pawn's position. The boxes themselves are cleared in the loops below.
            For x = 0 To 6
                Scarabs(x).MyCurrentLocation = ""
            Next
            Kleur = "lilac"
            For x = 7 To 13
                Scarabs(x).MyCurrentLocation = ""
            Next
            Kleur = "green"
            For x = 14 To 20
                Scarabs(x).MyCurrentLocation = ""
            Next
            Kleur = "yellow"
            For x = 21 To 27
                Scarabs(x).MyCurrentLocation = ""
            Next

            Kleur = "blue"
            ' Slot numbers are x + 1 here and x - 6, x - 13, x - 20 in the later blocks, which
            ' maps each colour's block of seven indexes to slots 1–7. Both Image and Tag are
            ' cleared, so the box looks empty and counts as empty.
            For x = 0 To 6 '         Resetting the Cast Field
                With TryCast(FrmMain.Controls("pb_" & Kleur & "_well_" & (x + 1).ToString()), PictureBox)
                    .Image = Nothing
                    .Tag = ""
                End With
                ' For blue, this test limits the marble boxes cleared to slots 1–6.
                If x < 6 Then
                    With TryCast(FrmMain.Controls("pb_" & Kleur & "_marble_" & (x + 1).ToString()), PictureBox)
                        .Image = Nothing
                        .Tag = ""
                    End With
                End If
                With TryCast(FrmMain.Controls("pb_" & Kleur & "_village_" & (x + 1).ToString()), PictureBox)
                    .Image = Nothing
                    .Tag = ""
                End With
            Next
            Kleur = "lilac"
            For x = 7 To 13 '        Resetting the Cast Field
                With TryCast(FrmMain.Controls("pb_" & Kleur & "_well_" & ((x - 6)).ToString()), PictureBox)
                    .Image = Nothing
                    .Tag = ""
                End With
                If x - 6 < 7 Then
                    With TryCast(FrmMain.Controls("pb_" & Kleur & "_marble_" & ((x - 6)).ToString()), PictureBox)
                        .Image = Nothing
                        .Tag = ""
                    End With
                End If
                With TryCast(FrmMain.Controls("pb_" & Kleur & "_village_" & ((x - 6)).ToString()), PictureBox)
                    .Image = Nothing
                    .Tag = ""
                End With
            Next
            Kleur = "green"
            For x = 14 To 20 '       Resetting the Cast Field
                With TryCast(FrmMain.Controls("pb_" & Kleur & "_well_" & ((x - 13)).ToString()), PictureBox)
                    .Image = Nothing
                    .Tag = ""
                End With
                If x - 13 < 7 Then
                    With TryCast(FrmMain.Controls("pb_" & Kleur & "_marble_" & ((x - 13)).ToString()), PictureBox)
                        .Image = Nothing
                        .Tag = ""
                    End With
                End If
                With TryCast(FrmMain.Controls("pb_" & Kleur & "_village_" & ((x - 13)).ToString()), PictureBox)
                    .Image = Nothing
                    .Tag = ""
                End With
            Next
            Kleur = "yellow"
            For x = 21 To 27 '       Resetting the Cast Field
                With TryCast(FrmMain.Controls("pb_" & Kleur & "_well_" & ((x - 20)).ToString()), PictureBox)
                    .Image = Nothing
                    .Tag = ""
                End With
                If x - 20 < 7 Then
                    With TryCast(FrmMain.Controls("pb_" & Kleur & "_marble_" & ((x - 20)).ToString()), PictureBox)
                        .Image = Nothing
                        .Tag = ""
                    End With
                End If
                With TryCast(FrmMain.Controls("pb_" & Kleur & "_village_" & ((x - 20)).ToString()), PictureBox)
                    .Image = Nothing
                    .Tag = ""
                End With
            Next
            ' The track has 58 cells, c0 to c57. Clearing their Tags is what makes them free for
            ' later occupancy tests.
            For x = 0 To 57 '        Resetting the Game Field
                With TryCast(FrmMain.Controls("c" & (x).ToString()), PictureBox)
                    .Image = Nothing
                    .Tag = ""
                End With
            Next

            FrmMain.blue_hitcount.Visible = False
            FrmMain.blue_ones.Visible = False
            FrmMain.green_hitcount.Visible = False
            FrmMain.green_ones.Visible = False
            FrmMain.lilac_hitcount.Visible = False
            FrmMain.lilac_ones.Visible = False
            FrmMain.yellow_hitcount.Visible = False
            FrmMain.yellow_ones.Visible = False

            FrmMain.pb_blue_scarab_on_tomb.Visible = False
            FrmMain.pb_green_scarab_on_tomb.Visible = False
            FrmMain.pb_lilac_scarab_on_tomb.Visible = False
            FrmMain.pb_yellow_scarab_on_tomb.Visible = False


            FrmMain.pb_blue_scarab.Visible = False
            FrmMain.pb_green_scarab.Visible = False
            FrmMain.pb_lilac_scarab.Visible = False
            FrmMain.pb_yellow_scarab.Visible = False

            ' From here on the game counts as running. The cast and reset buttons switch to their
            ' active pictures, the turn arrow is shown on top, and the crown is hidden.
            GameStage = "Running"
            FrmMain.pb_cast.Image = Graphics.pb_cast_active.Image
            FrmMain.pb_reset_game.Image = Graphics.pb_reset_game_active.Image
            AllPlayersFinisished = False
            DiceClickBeingProcessed = False
            Waiting4Dice = False
            CompulsoryMoveFromc0 = False
            GameHasJustBeenSaved = False
            FrmMain.arrow.Visible = True
            FrmMain.arrow.BringToFront()
            FrmMain.pb_crown.Visible = False
            FrmMain.pb_crown.SendToBack()
        Catch ex As Exception
            If Debugrun = True Then WriteLog("------ERROR DUMP------")
            If Debugrun = True Then WriteLog("[ResetGame] Error")
            If Debugrun = True Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun = True Then WriteLog(ex.Message)
            If Debugrun = True Then WriteLog(ex.StackTrace)
            If Debugrun = True Then WriteLog("----------------------")
            MsgBox("[ResetGame] Error: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Places pawns in their villages. It makes one pass over all 28 entries per colour, numbering
    ''' that colour's entries in array order, and puts entries 1 to MaxScarabs plus entry 7 into the
    ''' village box with the same slot number. It depends on InitScarabs having set MyColor, and on
    ''' ResetGame having cleared the boxes first.
    ''' </summary>
    Public Sub ResetScarabs()
        Try
            Dim SlotNummer As Integer = 0
            Dim knapteller As Integer = 0

            While knapteller <= 27
                ' Colours are compared with capitalised names, so the text InitCap gives in
                ' InitScarabs must be spelled exactly "Blue", "Green", "Lilac" or "Yellow".
                If Scarabs(knapteller).MyColor = "Blue" Then
                    SlotNummer = SlotNummer + 1
                    ' SlotNummer counts entries of this colour in array order, and the 7th is
                    ' the Lion. For example, MaxScarabs = 3 fills slots 1, 2, 3 and 7.
                    If SlotNummer <= MaxScarabs Or SlotNummer = 7 Then
                        Scarabs(knapteller).MyCurrentLocation = "pb_" & (LCase(Scarabs(knapteller).MyColor) & "_village_" & SlotNummer.ToString())
                        ' The box Tag is set to the pawn's own village box name. Other code reads
                        ' that Tag as the occupancy marker and finds the owner's colour in it with
                        ' InStr.
                        FrmMain.Controls(Scarabs(knapteller).MyCurrentLocation).Tag = Scarabs(knapteller).MyCurrentLocation
                    End If
                End If
                knapteller = knapteller + 1
            End While

            SlotNummer = 0
            knapteller = 0

            While knapteller <= 27
                If Scarabs(knapteller).MyColor = "Green" Then
                    SlotNummer = SlotNummer + 1
                    If SlotNummer <= MaxScarabs Or SlotNummer = 7 Then
                        Scarabs(knapteller).MyCurrentLocation = "pb_" & (LCase(Scarabs(knapteller).MyColor) & "_village_" & SlotNummer.ToString())
                        FrmMain.Controls(Scarabs(knapteller).MyCurrentLocation).Tag = Scarabs(knapteller).MyCurrentLocation
                    End If
                End If
                knapteller = knapteller + 1
            End While

            SlotNummer = 0
            knapteller = 0

            While knapteller <= 27
                If Scarabs(knapteller).MyColor = "Lilac" Then
                    SlotNummer = SlotNummer + 1
                    If SlotNummer <= MaxScarabs Or SlotNummer = 7 Then
                        Scarabs(knapteller).MyCurrentLocation = "pb_" & (LCase(Scarabs(knapteller).MyColor) & "_village_" & SlotNummer.ToString())
                        FrmMain.Controls(Scarabs(knapteller).MyCurrentLocation).Tag = Scarabs(knapteller).MyCurrentLocation
                    End If
                End If
                knapteller = knapteller + 1
            End While

            SlotNummer = 0
            knapteller = 0

            While knapteller <= 27
                If Scarabs(knapteller).MyColor = "Yellow" Then
                    SlotNummer = SlotNummer + 1
                    If SlotNummer <= MaxScarabs Or SlotNummer = 7 Then
                        Scarabs(knapteller).MyCurrentLocation = "pb_" & (LCase(Scarabs(knapteller).MyColor) & "_village_" & SlotNummer.ToString())
                        FrmMain.Controls(Scarabs(knapteller).MyCurrentLocation).Tag = Scarabs(knapteller).MyCurrentLocation
                    End If
                End If
                knapteller = knapteller + 1
            End While

        Catch ex As Exception
            If Debugrun = True Then WriteLog("------ERROR DUMP------")
            If Debugrun = True Then WriteLog("[ResetScarabs] Error")
            If Debugrun = True Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun = True Then WriteLog(ex.Message)
            If Debugrun = True Then WriteLog(ex.StackTrace)
            If Debugrun = True Then WriteLog("----------------------")
            MsgBox("[ResetScarabs] Error: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the fixed pawn table once. Each colour block gets its village, well and marble box
    ''' names by slot number, the scarab picture and alias, and a Human player type. The seventh
    ''' entry of each block is then turned into that colour's Lion. It also puts every board cell
    ''' into AutoSize mode.
    ''' </summary>
    Public Sub InitScarabs()
        Try
            Dim CelNummer As Integer = 0
            Dim Kleur = ""

            ' Every cell c0–c57 must exist as a PictureBox. A missing one makes TryCast return
            ' Nothing, which throws here and goes to the Catch block.
            While CelNummer <= 57
                TryCast(FrmMain.Controls("c" & CelNummer.ToString()), PictureBox).SizeMode = PictureBoxSizeMode.AutoSize
                CelNummer = CelNummer + 1
            End While

            Dim x As Integer = 0
            Kleur = "blue"
            For x = 0 To 6
                ' -1 means the pawn is not yet linked to a seat in PlayerSequence.
                Scarabs(x).MyPlayerInx = -1
                Scarabs(x).MyCurrentLocation = ""
                Scarabs(x).MyVillageLocation = "pb_" & (Kleur & "_village_" & (x + 1).ToString())
                Scarabs(x).MyWellocation = "pb_" & (Kleur & "_well_" & (x + 1).ToString())
                Scarabs(x).MyKillocation = "pb_" & (Kleur & "_marble_" & (x + 1).ToString())
                Scarabs(x).MyType = "Scarab"
                Scarabs(x).MyColor = InitCap(Kleur)
                Scarabs(x).MyPicBoxName = "pb_" & Kleur & "_scarab_up"
                Scarabs(x).MyAlias = InitCap(Kleur) & " Scarab"
                Scarabs(x).MyTypeOfPlayer = HumanOpponent
            Next
            ' This overrides the loop values for the last entry in the block, so slot 7 holds the
            ' Lion with its own picture.
            Scarabs(6).MyPicBoxName = "pb_blue_lion_up"
            Scarabs(6).MyType = "Lion"

            Kleur = "lilac"
            For x = 7 To 13
                Scarabs(x).MyPlayerInx = -1
                Scarabs(x).MyCurrentLocation = ""
                ' x - 6 maps indexes 7–13 to slots 1–7. For example, Scarabs(9) gets
                ' pb_lilac_village_3, pb_lilac_well_3 and pb_lilac_marble_3.
                Scarabs(x).MyVillageLocation = "pb_" & (Kleur & "_village_" & ((x - 6)).ToString())
                Scarabs(x).MyWellocation = "pb_" & (Kleur & "_well_" & ((x - 6)).ToString())
                Scarabs(x).MyKillocation = "pb_" & (Kleur & "_marble_" & ((x - 6)).ToString())
                Scarabs(x).MyType = "Scarab"
                Scarabs(x).MyColor = InitCap(Kleur)
                Scarabs(x).MyPicBoxName = "pb_" & Kleur & "_scarab_up"
                Scarabs(x).MyAlias = InitCap(Kleur) & " Scarab"
                Scarabs(x).MyTypeOfPlayer = HumanOpponent
            Next
            Scarabs(13).MyPicBoxName = "pb_lilac_lion_up"
            Scarabs(13).MyType = "Lion"

            Kleur = "green"
            For x = 14 To 20
                Scarabs(x).MyPlayerInx = -1
                Scarabs(x).MyCurrentLocation = ""
                Scarabs(x).MyVillageLocation = "pb_" & (Kleur & "_village_" & ((x - 13)).ToString())
                Scarabs(x).MyWellocation = "pb_" & (Kleur & "_well_" & ((x - 13)).ToString())
                Scarabs(x).MyKillocation = "pb_" & (Kleur & "_marble_" & ((x - 13)).ToString())
                Scarabs(x).MyType = "Scarab"
                Scarabs(x).MyColor = InitCap(Kleur)
                Scarabs(x).MyPicBoxName = "pb_" & Kleur & "_scarab_up"
                Scarabs(x).MyAlias = InitCap(Kleur) & " Scarab"
                Scarabs(x).MyTypeOfPlayer = HumanOpponent
            Next
            Scarabs(20).MyPicBoxName = "pb_green_lion_up"
            Scarabs(20).MyType = "Lion"

            Kleur = "yellow"
            For x = 21 To 27
                Scarabs(x).MyPlayerInx = -1
                Scarabs(x).MyCurrentLocation = ""
                Scarabs(x).MyVillageLocation = "pb_" & (Kleur & "_village_" & ((x - 20)).ToString())
                Scarabs(x).MyWellocation = "pb_" & (Kleur & "_well_" & ((x - 20)).ToString())
                Scarabs(x).MyKillocation = "pb_" & (Kleur & "_marble_" & ((x - 20)).ToString())
                Scarabs(x).MyType = "Scarab"
                Scarabs(x).MyColor = InitCap(Kleur)
                Scarabs(x).MyPicBoxName = "pb_" & Kleur & "_scarab_up"
                Scarabs(x).MyAlias = InitCap(Kleur) & " Scarab"
                Scarabs(x).MyTypeOfPlayer = HumanOpponent
            Next
            Scarabs(27).MyPicBoxName = "pb_yellow_lion_up"
            Scarabs(27).MyType = "Lion"
        Catch ex As Exception
            If Debugrun = True Then WriteLog("------ERROR DUMP------")
            If Debugrun = True Then WriteLog("[InitScarabs] Error")
            If Debugrun = True Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun = True Then WriteLog(ex.Message)
            If Debugrun = True Then WriteLog(ex.StackTrace)
            If Debugrun = True Then WriteLog("----------------------")
            MsgBox("[InitScarabs] Error: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Animates pb_bullet from the shooter's box to Bestemming in 8-pixel steps. It pauses 18 ms
    ''' per frame and pumps the message loop so each frame is painted. The call blocks until the
    ''' animation ends. It does not change any game state or Tag.
    ''' </summary>
    Public Sub Shoot(ShootingPawn As Integer, Bestemming As PictureBox)
        Try
            If Debugrun = True Then WriteLog("[Shoot] top Bron=" & Scarabs(ShootingPawn).MyCurrentLocation & " en dest=" & Bestemming.Name)
            ' The log line above already reads Scarabs(ShootingPawn), so an index of -1 throws
            ' there and ends in the Catch block before this test is reached.
            If ShootingPawn = -1 Then Exit Sub

            Dim SleepTime As Integer = 18
            Dim ShootingPawnPictureBox As PictureBox
            Dim x1! 'vanaf beginpositie
            Dim y1! 'vanaf beginpositie
            Dim m1! 'richtingscoefficient
            Dim step1& 'percentage steps

            ShootingPawnPictureBox = TryCast(FrmMain.Controls(Scarabs(ShootingPawn).MyCurrentLocation), PictureBox)
            ' Adding 20 to both coordinates starts the bullet inside the box instead of at its
            ' top-left corner. The target is offset the same way.
            x1 = ShootingPawnPictureBox.Location.X + 20
            y1 = ShootingPawnPictureBox.Location.Y + 20
            FrmMain.pb_bullet.Location = New Point(x1, y1)
            FrmMain.pb_bullet.Visible = True
            FrmMain.pb_bullet.BringToFront()

            Dim x_vanaf As Long = FrmMain.pb_bullet.Location.X 'vanaf beginpositie
            Dim y_vanaf As Long = FrmMain.pb_bullet.Location.Y 'vanaf beginpositie
            Dim x_naar As Long = Bestemming.Location.X + 20
            Dim y_naar As Long = Bestemming.Location.Y + 20

            ' On the same row, the bullet moves only along x, in steps of +8 or -8 toward the
            ' target.
            If y_vanaf = y_naar Then 'recht
                m1 = 1
                If x_naar > x_vanaf Then
                    step1 = 8 'forward
                Else
                    step1 = -8 'backward
                End If
                y1 = y_vanaf
                For x1 = x_vanaf To x_naar Step step1 * m1
                    FrmMain.pb_bullet.Location = New Point(x1, y1)
                    System.Windows.Forms.Application.DoEvents()
                    Threading.Thread.Sleep(SleepTime)
                Next
                ' Snaps to the destination's Left, because the 8-pixel steps can stop short of the
                ' exact target.
                FrmMain.pb_bullet.Left = Bestemming.Left
            Else
                If y_naar > y_vanaf Then
                    step1 = 8 'forward
                Else
                    step1 = -8 'backward
                End If
                ' m1 is the horizontal distance per pixel of vertical distance, and it keeps the
                ' sign of the x difference. From (100,100) to (180,140), m1 = 80 / 40 = 2, so each
                ' vertical step of 8 moves x by 16.
                m1 = (x_naar - x_vanaf) / (Math.Abs(y_vanaf - y_naar))
                x1 = x_vanaf
                For y1 = y_vanaf To y_naar Step step1
                    ' x is advanced before the frame is drawn, using the absolute step, so the
                    ' horizontal direction comes only from the sign of m1.
                    x1 = x1 + (m1 * Math.Abs(step1))
                    FrmMain.pb_bullet.Location = New Point(x1, y1)
                    System.Windows.Forms.Application.DoEvents()
                    Threading.Thread.Sleep(SleepTime)
                Next
                FrmMain.pb_bullet.Left = Bestemming.Left
                FrmMain.pb_bullet.Top = Bestemming.Top
            End If
            ' The bullet is hidden again, and DoEvents makes sure the hidden state is painted
            ' before the caller continues.
            FrmMain.pb_bullet.Visible = False
            System.Windows.Forms.Application.DoEvents()
            ShootingPawn = -1
            If Debugrun = True Then WriteLog("[Shoot] end")
        Catch ex As Exception
            ' Unlike the other routines, errors here are only logged, and only when Debugrun is
            ' on. No message box is shown, so a failed animation never interrupts the turn.
            If Debugrun = True Then WriteLog("[Shoot] error ignored:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The same straight-line or sloped animation as Shoot, but it moves pb_biter, whose picture is
    ''' chosen from the current player's colour. It also blocks until the animation ends and changes
    ''' no game state.
    ''' </summary>
    Public Sub Devour(ShootingPawn As Integer, Bestemming As PictureBox)
        Try
            If Debugrun = True Then WriteLog("[Devour] top Bron=" & Scarabs(ShootingPawn).MyCurrentLocation & " en dest=" & Bestemming.Name)
            If ShootingPawn = -1 Then Exit Sub

            Dim SleepTime As Integer = 18
            Dim ShootingPawnPictureBox As PictureBox
            Dim x1! 'vanaf beginpositie
            Dim y1! 'vanaf beginpositie
            Dim m1! 'richtingscoefficient
            Dim step1& 'percentage steps

            ShootingPawnPictureBox = TryCast(FrmMain.Controls(Scarabs(ShootingPawn).MyCurrentLocation), PictureBox)

            ' The picture follows PlayerSequence(CurrentPlayer), not the pawn at ShootingPawn. A
            ' colour outside the four cases keeps whatever picture pb_biter last had.
            Select Case PlayerSequence(CurrentPlayer).MyColor
                Case "Blue"
                    FrmMain.pb_biter.Image = Graphics.pb_blue_biter.Image
                Case "Green"
                    FrmMain.pb_biter.Image = Graphics.pb_green_biter.Image
                Case "Lilac"
                    FrmMain.pb_biter.Image = Graphics.pb_lilac_biter.Image
                Case "Yellow"
                    FrmMain.pb_biter.Image = Graphics.pb_yellow_biter.Image
            End Select

            x1 = ShootingPawnPictureBox.Location.X + 20
            y1 = ShootingPawnPictureBox.Location.Y + 20
            FrmMain.pb_biter.Location = New Point(x1, y1)
            FrmMain.pb_biter.Visible = True
            FrmMain.pb_biter.BringToFront()

            Dim x_vanaf As Long = FrmMain.pb_biter.Location.X 'vanaf beginpositie
            Dim y_vanaf As Long = FrmMain.pb_biter.Location.Y 'vanaf beginpositie
            Dim x_naar As Long = Bestemming.Location.X + 20
            Dim y_naar As Long = Bestemming.Location.Y + 20

            If y_vanaf = y_naar Then 'recht
                m1 = 1
                If x_naar > x_vanaf Then
                    step1 = 8 'forward
                Else
                    step1 = -8 'backward
                End If
                y1 = y_vanaf
                For x1 = x_vanaf To x_naar Step step1 * m1
                    FrmMain.pb_biter.Location = New Point(x1, y1)
                    System.Windows.Forms.Application.DoEvents()
                    Threading.Thread.Sleep(SleepTime)
                Next
                FrmMain.pb_biter.Left = Bestemming.Left
            Else
                If y_naar > y_vanaf Then
                    step1 = 8 'forward
                Else
                    step1 = -8 'backward
                End If
                m1 = (x_naar - x_vanaf) / (Math.Abs(y_vanaf - y_naar))
                x1 = x_vanaf
                For y1 = y_vanaf To y_naar Step step1
                    x1 = x1 + (m1 * Math.Abs(step1))
                    FrmMain.pb_biter.Location = New Point(x1, y1)
                    System.Windows.Forms.Application.DoEvents()
                    Threading.Thread.Sleep(SleepTime)
                Next
                FrmMain.pb_biter.Left = Bestemming.Left
                FrmMain.pb_biter.Top = Bestemming.Top
            End If
            FrmMain.pb_biter.Visible = False
            System.Windows.Forms.Application.DoEvents()
            ShootingPawn = -1

            If Debugrun = True Then WriteLog("[Devour] end")
        Catch ex As Exception
            If Debugrun = True Then WriteLog("[Devour] error ignored:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Picks the pawn the computer will move and writes it to ScarabInxClicked, leaving -1 if
    ''' nothing is chosen. Candidates come from ComputerAvailableMoves, and indexes in
    ''' ComputerNoGoMoves are skipped. The order of preference is: a kill, a Lion with no trailing
    ''' scarabs, a pawn on the start cells, a move into a village or well, a throw-back, and then a
    ''' fallback.
    ''' </summary>
    Public Sub ComputerSelectPlayer()
        Try

            Dim ComputerOption As Integer = 0
            Dim FrontMostComputerOption As Integer = -1
            Dim SourceCellNumber As Integer = -1
            Dim HasKill As Boolean = False

            ' The selection starts empty. Each stage below only runs while ScarabInxClicked is
            ' still -1, so the first stage that matches wins.
            ScarabInxClicked = -1
            If Debugrun = True Then WriteLog("ComputerSelectPlayer] roept aan  CountPawnsThatCanMove")
            If Debugrun = True Then WriteLog("ComputerSelectPlayer] bij start is ScarabInxClicked nog niet bepaald maar staat nog op: " & ScarabInxClicked)

            ' Called for its side effects on ComputerAvailableMoves; its return value is ignored
            ' here.
            CountPawnsThatCanMove()

            '** eenvoudigste tactiek bij Computer KILL where possible
            '** Reden: Punten & Extra kans voor computer wordt eenvoudige prooi
            If ComputerAvailableMoves Is Nothing Then
                ' With no candidate list, the computer chooses no pawn.
                ScarabInxClicked = -1
                Exit Sub
            End If
            If ScarabInxClicked = -1 Then
                For Each Move In ComputerAvailableMoves
                    ' InStr returning 0 means the index text is not found in ComputerNoGoMoves, so
                    ' only moves that have not been excluded can be taken.
                    If Move.CanKill = True And InStr(ComputerNoGoMoves, Move.ScarabInx) = 0 Then
                        ScarabInxClicked = Move.ScarabInx
                        HasKill = True
                        Exit For
                    End If
                Next
            End If

            If ScarabInxClicked = -1 Then
                For Each Move In ComputerAvailableMoves
                    ' A Lion is preferred only when LionHasTrailingScarabs is False. HasKill is
                    ' also set here, which stops the Lion check at the end from swapping this
                    ' choice away.
                    If Scarabs(Move.ScarabInx).MyType = "Lion" And InStr(ComputerNoGoMoves, Move.ScarabInx) = 0 And LionHasTrailingScarabs(Move.ScarabInx) = False Then
                        ScarabInxClicked = Move.ScarabInx
                        HasKill = True
                        Exit For
                    End If
                Next
            End If

            If ScarabInxClicked = -1 Then
                ' Prefers a pawn still on the first cells of its own direction: c0–c6 when moving
                ' UpWards, and c52–c56 when moving DownWards.
                Select Case PlayerSequence(CurrentPlayer).Direction
                    Case UpWards
                        For ComputerOption = 0 To ComputerAvailableMoves.Length - 1
                            If InStr(ComputerNoGoMoves, ComputerAvailableMoves(ComputerOption).ScarabInx) = 0 Then
                                ' The source cell number is read from the control name, so "c3"
                                ' gives 3. A Source that is not a cell box would fail to convert
                                ' and end in the Catch block.
                                SourceCellNumber = CInt(ComputerAvailableMoves(ComputerOption).Source.Name.Replace("c", ""))
                                ' The list has single digits separated by commas, so a two-digit
                                ' cell number can never be found in it, and only cells 0–6 match.
                                If InStr("0,1,2,3,4,5,6", SourceCellNumber) Then
                                    ScarabInxClicked = ComputerAvailableMoves(ComputerOption).ScarabInx
                                    Exit For
                                End If
                            End If
                        Next
                    Case DownWards
                        For ComputerOption = 0 To ComputerAvailableMoves.Length - 1
                            If InStr(ComputerNoGoMoves, ComputerAvailableMoves(ComputerOption).ScarabInx) = 0 Then
                                SourceCellNumber = CInt(ComputerAvailableMoves(ComputerOption).Source.Name.Replace("c", ""))
                                ' Commas are added around both the number and the list so that
                                ' whole numbers match. For example, 5 becomes ",5,", which is not
                                ' found in ",56,55,", while ",55," is.
                                If InStr(",56,55,54,53,52,", "," & SourceCellNumber & ",") Then
                                    ScarabInxClicked = ComputerAvailableMoves(ComputerOption).ScarabInx
                                    Exit For
                                End If
                            End If
                        Next
                End Select
            End If

            '**Als geen vluchtverhaal kan dan toon de ComputerPlayer door op een zet te kiezen die ervoor zorgt
            '** dat een pion of de TOMB bezetten of het HEIFWAY bereikt wordt

            If ScarabInxClicked = -1 Then
                ' Next in line is any allowed move flagged as reaching a village or well.
                For Each Move In ComputerAvailableMoves
                    If Move.CanGotoVillageOrWell = True And InStr(ComputerNoGoMoves, Move.ScarabInx) = 0 Then
                        ScarabInxClicked = Move.ScarabInx
                        Exit For
                    End If
                Next
            End If

            '**Als geen vluchtverhaal kan dan toon de ComputerPlayer door op een zet te kiezen die ervoor zorgt
            '** dat  tegenstander terug geschopt wordt
            If ScarabInxClicked = -1 Then
                ' Last before the fallback is any allowed move that knocks an opponent back.
                For Each Move In ComputerAvailableMoves
                    If Move.CanThrowBack = True And InStr(ComputerNoGoMoves, Move.ScarabInx) = 0 Then
                        ScarabInxClicked = Move.ScarabInx
                        Exit For
                    End If
                Next
            End If

            ' When some indexes are already excluded, the fallback is simply the first allowed
            ' move in list order. The tactic switch is then left alone.
            If ComputerNoGoMoves.Length > 0 And ScarabInxClicked = -1 Then
                If Debugrun = True Then WriteLog("ComputerSelectPlayer] Tweede keer kiezen voor computer, omit " & ComputerNoGoMoves)
                For ComputerOption = 0 To ComputerAvailableMoves.Length - 1
                    If InStr(ComputerNoGoMoves, ComputerAvailableMoves(ComputerOption).ScarabInx) = 0 Then
                        FrontMostComputerOption = ComputerOption
                        ScarabInxClicked = ComputerAvailableMoves(ComputerOption).ScarabInx
                        Exit For
                    End If
                Next
            Else
                If ScarabInxClicked = -1 Then
                    Select Case ComputerTacticSwitch
                        ' Tactic 0 picks the move whose destination is furthest along the player's
                        ' direction, and the next fallback will use the random tactic.
                        Case 0
                            If Debugrun = True Then WriteLog("ComputerSelectPlayer] Zoek de voorste")
                            Select Case PlayerSequence(CurrentPlayer).Direction
                                Case UpWards
                                    Dim FrontmostValue As Integer = -1
                                    For ComputerOption = 0 To ComputerAvailableMoves.Length - 1
                                        ' Starting at -1, below the lowest cell, means the first
                                        ' move always replaces it. For UpWards the highest
                                        ' VolgendeCel wins.
                                        If ComputerAvailableMoves(ComputerOption).VolgendeCel > FrontmostValue Then
                                            FrontmostValue = ComputerAvailableMoves(ComputerOption).VolgendeCel
                                            FrontMostComputerOption = ComputerOption
                                        End If
                                    Next
                                Case DownWards
                                    ' Starting at 58, above the highest cell c57, means the first
                                    ' move always replaces it. For DownWards the lowest
                                    ' VolgendeCel wins.
                                    Dim FrontmostValue As Integer = 58
                                    For ComputerOption = 0 To ComputerAvailableMoves.Length - 1
                                        If ComputerAvailableMoves(ComputerOption).VolgendeCel < FrontmostValue Then
                                            FrontmostValue = ComputerAvailableMoves(ComputerOption).VolgendeCel
                                            FrontMostComputerOption = ComputerOption
                                        End If
                                    Next
                            End Select
                            ComputerTacticSwitch = 1
                        Case 1
                            If Debugrun = True Then WriteLog("ComputerSelectPlayer] Zoek de random")
                            Randomize()
                            ' Gives an option index from 0 to Length - 1. With 4 moves and Rnd =
                            ' 0.99, Floor(3.96) = 3. The clamp on the next line covers the bound.
                            ' This path does not look at ComputerNoGoMoves.
                            FrontMostComputerOption = CInt(Math.Floor(ComputerAvailableMoves.Length * Rnd()))
                            If FrontMostComputerOption > ComputerAvailableMoves.Length - 1 Then FrontMostComputerOption = ComputerAvailableMoves.Length - 1
                            ComputerTacticSwitch = 0
                    End Select

                    ScarabInxClicked = ComputerAvailableMoves(FrontMostComputerOption).ScarabInx
                End If
            End If

            ' This reads as (ScarabInxClicked = -1) = False, meaning a pawn has been chosen.
            If ScarabInxClicked = -1 = False Then

                If PlayerSequence(CurrentPlayer).MyTypeOfPlayer = ComputerOpponent And Scarabs(ScarabInxClicked).MyType = "Lion" Then
                    ' A computer Lion chosen for anything other than a kill, while opponents still
                    ' trail it, is swapped for the first other allowed pawn in the list. If none
                    ' exists, the Lion is kept.
                    If HasKill = False And LionHasTrailingScarabs(ScarabInxClicked) = True Then
                        For Each OtherMove In ComputerAvailableMoves
                            If OtherMove.ScarabInx <> ScarabInxClicked Then
                                If InStr(ComputerNoGoMoves, OtherMove.ScarabInx) = 0 Then
                                    If Debugrun = True Then WriteLog("ComputerSelectPlayer] Lion was chosen but not for a kill, changed to Scarab " & OtherMove.ScarabInx)
                                    ScarabInxClicked = OtherMove.ScarabInx
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                End If
            End If

            If Debugrun = True Then WriteLog("ComputerSelectPlayer] einde, ScarabInxClicked is nu: " & ScarabInxClicked)
        Catch ex As Exception
            If Debugrun = True Then WriteLog("------ERROR DUMP------")
            If Debugrun = True Then WriteLog("[ComputerSelectPlayer] Error")
            If Debugrun = True Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun = True Then WriteLog(ex.Message)
            If Debugrun = True Then WriteLog(ex.StackTrace)
            If Debugrun = True Then WriteLog("----------------------")
            MsgBox("[ComputerSelectPlayer] Error: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' True when the Lion at Inx is on the track while its owner is at PlayerGameStage 4, and
    ''' either some cell from its own cell up to c56 holds a pawn of another colour, or any
    ''' other-colour scarab is in a well. Otherwise, or after an error, it returns False through the
    ''' Finally block.
    ''' </summary>
    Public Function LionHasTrailingScarabs(Inx As Integer) As Boolean
        Dim Result As Boolean = False
        Try
            Dim ZoekKleur As String = LCase(Scarabs(Inx).MyColor)
            Dim SearchPictureBox As PictureBox = Nothing
            Dim Knapteller As Integer

            ' Left(..., 1) = "c" tells a track cell apart from the village and well box names,
            ' which start with "pb_".
            If Left(Scarabs(Inx).MyCurrentLocation, 1) = "c" And PlayerSequence(Scarabs(Inx).MyPlayerInx).PlayerGameStage = 4 Then
                ' The range includes the Lion's own cell, so the scan covers c(current) up to c56
                ' and leaves out c57.
                For Knapteller = CInt(Scarabs(Inx).MyCurrentLocation.Replace("c", "")) To 56 'hit inclusive
                    SearchPictureBox = TryCast(FrmMain.Controls("c" & (Knapteller).ToString), PictureBox)
                    If SearchPictureBox.Tag <> "" Then
                        ' Cell Tags hold the occupant's village box name, so a non-empty Tag that
                        ' does not contain the Lion's lower-case colour belongs to an opponent.
                        If InStr(SearchPictureBox.Tag, ZoekKleur) = 0 Then
                            Result = True
                            Exit For
                        End If
                    End If
                Next
            End If

            If Result = False Then
                If Left(Scarabs(Inx).MyCurrentLocation, 1) = "c" And PlayerSequence(Scarabs(Inx).MyPlayerInx).PlayerGameStage = 4 Then
                    ' This second test only runs when the track scan found nothing. It looks for
                    ' opposing Scarabs, not Lions, whose location name contains "well".
                    For Each ScarabInTheWell In Scarabs
                        If LCase(ScarabInTheWell.MyColor) <> ZoekKleur And ScarabInTheWell.MyType = "Scarab" And InStr(ScarabInTheWell.MyCurrentLocation, "well") <> 0 Then
                            Result = True
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            If Debugrun = True Then WriteLog("------ERROR DUMP------")
            If Debugrun = True Then WriteLog("[LionHasTrailingScarabs] Error")
            If Debugrun = True Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun = True Then WriteLog(ex.Message)
            If Debugrun = True Then WriteLog(ex.StackTrace)
            If Debugrun = True Then WriteLog("----------------------")
            MsgBox("[LionHasTrailingScarabs] Error: " & ex.Message)
        Finally
            LionHasTrailingScarabs = Result
        End Try
    End Function

    ''' <summary>
    ''' Refreshes every seat's small direction arrow and tooltip from its Direction, then sets the
    ''' large arrow and its tooltip for the current player. A colour outside the four known ones
    ''' leaves its controls as they were.
    ''' </summary>
    Public Sub SetArrow()
        Dim Bericht As String = ""
        Try

            ' Any Direction other than UpWards is drawn as moving back to the Village.
            For Each Player In PlayerSequence
                If Player.Direction = UpWards Then
                    Select Case Player.MyColor
                        Case "Blue"
                            Bericht = Player.myAlias & " moves towards the Well"
                            FrmMain.arrow_blue_45.Image = Graphics.arrow_blue_up_45.Image
                            FrmMain.ToolTip.SetToolTip(FrmMain.arrow_blue_45, Bericht)
                        Case "Green"
                            Bericht = Player.myAlias & " moves towards the Well"
                            FrmMain.arrow_green_45.Image = Graphics.arrow_green_up_45.Image
                            FrmMain.ToolTip.SetToolTip(FrmMain.arrow_green_45, Bericht)
                        Case "Lilac"
                            Bericht = Player.myAlias & " moves towards the Well"
                            FrmMain.arrow_lilac_45.Image = Graphics.arrow_lilac_up_45.Image
                            FrmMain.ToolTip.SetToolTip(FrmMain.arrow_lilac_45, Bericht)
                        Case "Yellow"
                            Bericht = Player.myAlias & " moves towards the Well"
                            FrmMain.arrow_yellow_45.Image = Graphics.arrow_yellow_up_45.Image
                            FrmMain.ToolTip.SetToolTip(FrmMain.arrow_yellow_45, Bericht)
                    End Select
                Else
                    Select Case Player.MyColor
                        Case "Blue"
                            Bericht = Player.myAlias & " moves back to the Village"
                            FrmMain.arrow_blue_45.Image = Graphics.arrow_blue_down_45.Image
                            FrmMain.ToolTip.SetToolTip(FrmMain.arrow_blue_45, Bericht)
                        Case "Green"
                            Bericht = Player.myAlias & " moves back to the Village"
                            FrmMain.arrow_green_45.Image = Graphics.arrow_green_down_45.Image
                            FrmMain.ToolTip.SetToolTip(FrmMain.arrow_green_45, Bericht)
                        Case "Lilac"
                            Bericht = Player.myAlias & " moves back to the Village"
                            FrmMain.arrow_lilac_45.Image = Graphics.arrow_lilac_down_45.Image
                            FrmMain.ToolTip.SetToolTip(FrmMain.arrow_lilac_45, Bericht)
                        Case "Yellow"
                            Bericht = Player.myAlias & " moves back to the Village"
                            FrmMain.arrow_yellow_45.Image = Graphics.arrow_yellow_down_45.Image
                            FrmMain.ToolTip.SetToolTip(FrmMain.arrow_yellow_45, Bericht)
                    End Select
                End If
            Next

            ' Bericht is overwritten here, so the large arrow's tooltip always describes the
            ' current player and never the last seat in the loop.
            Select Case PlayerSequence(CurrentPlayer).MyColor
                Case "Blue"
                    If PlayerSequence(CurrentPlayer).Direction = UpWards Then
                        Bericht = PlayerSequence(CurrentPlayer).myAlias & " moves towards the Well"
                        FrmMain.arrow.Image = Graphics.blue_arrow_up.Image
                    Else
                        Bericht = PlayerSequence(CurrentPlayer).myAlias & " moves back to the Village"
                        FrmMain.arrow.Image = Graphics.blue_arrow_down.Image
                    End If
                Case "Green"
                    If PlayerSequence(CurrentPlayer).Direction = UpWards Then
                        Bericht = PlayerSequence(CurrentPlayer).myAlias & " moves towards the Well"
                        FrmMain.arrow.Image = Graphics.green_arrow_up.Image
                    Else
                        Bericht = PlayerSequence(CurrentPlayer).myAlias & " moves back to the Village"
                        FrmMain.arrow.Image = Graphics.green_arrow_down.Image
                    End If
                Case "Lilac"
                    If PlayerSequence(CurrentPlayer).Direction = UpWards Then
                        Bericht = PlayerSequence(CurrentPlayer).myAlias & " moves towards the Well"
                        FrmMain.arrow.Image = Graphics.lilac_arrow_up.Image
                    Else
                        Bericht = PlayerSequence(CurrentPlayer).myAlias & " moves back to the Village"
                        FrmMain.arrow.Image = Graphics.lilac_arrow_down.Image
                    End If
                Case "Yellow"
                    If PlayerSequence(CurrentPlayer).Direction = UpWards Then
                        Bericht = PlayerSequence(CurrentPlayer).myAlias & " moves towards the Well"
                        FrmMain.arrow.Image = Graphics.yellow_arrow_up.Image
                    Else
                        Bericht = PlayerSequence(CurrentPlayer).myAlias & " moves back to the Village"
                        FrmMain.arrow.Image = Graphics.yellow_arrow_down.Image
                    End If
            End Select
            FrmMain.ToolTip.SetToolTip(FrmMain.arrow, Bericht)
        Catch ex As Exception
            If Debugrun = True Then WriteLog("------ERROR DUMP------")
            If Debugrun = True Then WriteLog("[SetArrow] Error")
            If Debugrun = True Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun = True Then WriteLog(ex.Message)
            If Debugrun = True Then WriteLog(ex.StackTrace)
            If Debugrun = True Then WriteLog("----------------------")
            MsgBox("[SetArrow] Error: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Moves pawn Inx to the head cell c57 and then into its well, but only with an exact throw. An
    ''' overshoot can be paid for with saved Ones. It returns 1 when the turn is resolved, 2 when
    ''' another pawn was chosen and moved through DoMoveUpWardsStage3, and 0 for any target below 57
    ''' or after an error.
    ''' </summary>
    Public Function TryEnterTheWell(BestemmingCellNummer As Integer, Inx As Integer) As Integer
        Dim Result As Integer = 0
        Try

            Dim BronPictureBox As PictureBox = TryCast(FrmMain.Controls(Scarabs(Inx).MyCurrentLocation), PictureBox)
            Dim ParkeerBestemming As PictureBox = FrmMain.Parkeer
            Dim huidigecel As Integer = CInt(Scarabs(Inx).MyCurrentLocation.Replace("c", ""))
            Dim Pawn As Integer = Inx
            Dim ScarabRecord As Init.ScarabRecord = Scarabs(Pawn)
            Dim BestemmingPictureBox As PictureBox = Nothing
            Dim Die As Integer = CInt(FrmMain.Die.Tag)

            Log(PlayerSequence(CurrentPlayer).myAlias & " threw " & FrmMain.Die.Tag)
            '* Exact score is needed in order to reach the WELL
            If BestemmingCellNummer > 57 Then
                Dim OverScore As Integer = BestemmingCellNummer - 57
                ' The Ones count is read from the label named "<colour>_ones" and converted with
                ' CInt, so the label text must hold a whole number.
                If CInt(FrmMain.Controls(LCase(PlayerSequence(CurrentPlayer).MyColor) & "_ones").Text) >= OverScore Then
                    Log("Exact score Is needed in order To reach the Well")
                    Log("The overscore of " & OverScore & " will be subtracted from the saved Ones.")
                    Log(PlayerSequence(CurrentPlayer).myAlias & " reached the head Of the Snake.")
                    Add2Ones(-OverScore, PlayerSequence(CurrentPlayer).MyColor)
                    BestemmingPictureBox = FrmMain.c57
                    MoveFromA2B(BronPictureBox, BestemmingPictureBox)
                    BestemmingPictureBox.Tag = Scarabs(Pawn).MyVillageLocation
                    ' The source cell's Tag is cleared only after c57 has been given the pawn's
                    ' marker, so the pawn is never left unmarked during the move.
                    BronPictureBox.Tag = ""
                    System.Windows.Forms.Application.DoEvents()
                    ' The move takes two hops: first to c57, and then from c57 into the well box.
                    ' Clearing BronPictureBox.Tag after the second hop empties c57 again, so only
                    ' the well stays occupied.
                    BronPictureBox = BestemmingPictureBox
                    BestemmingPictureBox = TryCast(FrmMain.Controls(Scarabs(Pawn).MyWellocation), PictureBox)
                    ' A pause of half a second lets the player see the pawn on the head cell
                    ' before it moves into the well.
                    Threading.Thread.Sleep(500)
                    Log(Scarabs(Pawn).MyColor & " " & Scarabs(Pawn).MyType & " moves over To the Well.")
                    Log("------------------")
                    MoveFromA2B(BronPictureBox, BestemmingPictureBox)
                    BestemmingPictureBox.Tag = Scarabs(Pawn).MyVillageLocation
                    Scarabs(Pawn).MyCurrentLocation = Scarabs(Pawn).MyWellocation
                    BronPictureBox.Tag = ""
                    Result = 1
                Else
                    ' If another pawn can still move, the player is asked to choose one. The move
                    ' is then handled here through DoMoveUpWardsStage3, unless the application is
                    ' closing or no pawn was chosen.
                    If CountPawnsThatCanMove() >= 1 Then
                        Log("Exact score Is needed In order To reach the Well")
                        Log(PlayerSequence(CurrentPlayer).myAlias & " has insufficient Ones To compensate the overscore.")
                        Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                        Log("------------------")
                        Info("Please choose a different pawn To move.")
                        System.Windows.Forms.Application.DoEvents()
                        Wait4Player2SelectPawn()
                        If AppClosing = False And ScarabInxClicked <> -1 Then DoMoveUpWardsStage3(ScarabInxClicked)
                        ' 2 tells the caller that the turn was already finished on another pawn.
                        Result = 2
                    Else
                        Log("Exact score Is needed In order To reach the Well")
                        Log(PlayerSequence(CurrentPlayer).myAlias & " has insufficient Ones To compensate the overscore.")
                        Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move And loses his turn.")
                        Log("------------------")
                        ' With no other pawn able to move, the turn is lost. 1 means the turn is
                        ' over without a move.
                        Result = 1
                    End If
                End If
                '*All 4 players reach the WELL
            ElseIf BestemmingCellNummer = 57 Then
                ' An exact hit of 57 takes the same two-hop path as the paid overscore, but no
                ' Ones are spent.
                Log(PlayerSequence(CurrentPlayer).myAlias & " reached the head Of the Snake.")
                BestemmingPictureBox = FrmMain.c57
                MoveFromA2B(BronPictureBox, BestemmingPictureBox)
                BestemmingPictureBox.Tag = Scarabs(Pawn).MyVillageLocation
                BronPictureBox.Tag = ""
                System.Windows.Forms.Application.DoEvents()
                BronPictureBox = BestemmingPictureBox
                BestemmingPictureBox = TryCast(FrmMain.Controls(Scarabs(Pawn).MyWellocation), PictureBox)
                Threading.Thread.Sleep(500)
                Log(Scarabs(Pawn).MyColor & " " & Scarabs(Pawn).MyType & " moves over To the Well.")
                Log("------------------")
                MoveFromA2B(BronPictureBox, BestemmingPictureBox)
                BestemmingPictureBox.Tag = Scarabs(Pawn).MyVillageLocation
                Scarabs(Pawn).MyCurrentLocation = Scarabs(Pawn).MyWellocation
                BronPictureBox.Tag = ""
                Result = 1
            End If

        Catch ex As Exception
            If Debugrun = True Then WriteLog("------ERROR DUMP------")
            If Debugrun = True Then WriteLog("[TryEnterTheWell] Error")
            If Debugrun = True Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun = True Then WriteLog(ex.Message)
            If Debugrun = True Then WriteLog(ex.StackTrace)
            If Debugrun = True Then WriteLog("----------------------")
            MsgBox("[TryEnterTheWell] Error: " & ex.Message)
        Finally
            TryEnterTheWell = Result
        End Try

    End Function

    ''' <summary>
    ''' Tries to bring the current player's next village scarab onto the board at cell Die - 1. It
    ''' returns 1 when the turn is resolved, either by moving or by losing the turn. It returns 0
    ''' when the player must choose another pawn, or has no scarab in the village.
    ''' </summary>
    Public Function Check4ScarabsInVillage() As Integer
        Dim Result As Integer = 0
        Try
            Dim ScarabInx As Integer = -1
            Dim OpponentInx As Integer = -1
            Dim BronPictureBox As PictureBox = Nothing
            Dim BestemmingPictureBox As PictureBox = Nothing
            Dim ThrowBackPictureBox As PictureBox = Nothing
            Dim Speler As String = ""
            Dim PawnType As String = ""

            ' ScarabsInTheVillage and GetInxFromScarabInVillage select by the current player's
            ' colour. Only a non-zero count leads to looking up a scarab.
            If ScarabsInTheVillage(PlayerSequence(CurrentPlayer).MyColor) <> 0 Then
                ScarabInx = GetInxFromScarabInVillage(PlayerSequence(CurrentPlayer).MyColor)
                If ScarabInx <> -1 Then
                    Log(PlayerSequence(CurrentPlayer).myAlias & " Next Scarab may leave the Village.")
                    BronPictureBox = TryCast(FrmMain.Controls(Scarabs(ScarabInx).MyVillageLocation), PictureBox)
                    ' The die maps onto the first cells of the track: a 1 enters at c0 and a 6 at
                    ' c5.
                    BestemmingPictureBox = TryCast(FrmMain.Controls("c" & (CInt(FrmMain.Die.Tag) - 1).ToString()), PictureBox)
                    ' An occupied entry cell is resolved by who is standing there. A Lion blocks,
                    ' one of the player's own pawns blocks, and an opposing Scarab is knocked
                    ' back.
                    If BestemmingPictureBox.Tag <> "" Then
                        OpponentInx = GetScarabOnFieldByTag(BestemmingPictureBox.Tag)
                        Speler = Scarabs(OpponentInx).MyColor
                        PawnType = Scarabs(OpponentInx).MyType
                        ' A Lion cannot be displaced by a scarab leaving the village. The result
                        ' depends on whether any other pawn can move.
                        If PawnType = "Lion" Then
                            Log("Destination occupied by a Lion, Scarab cannot leave the Village.")
                            If CountPawnsThatCanMove() >= 1 Then
                                Log(PlayerSequence(CurrentPlayer).MyColor & " Scarab cannot move To the Lion's position.")
                                Info("Please choose a different pawn to move.")
                                ' Exit Function still runs the Finally block, which copies Result
                                ' into the return value, so this really returns 0.
                                Result = 0
                                Exit Function
                            Else
                                Log("Destination occupied by " & PawnType)
                                Log(PlayerSequence(CurrentPlayer).MyColor & " Scarab cannot move to the Lion's position.")
                                Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and loses his turn.")
                                Log("------------------")
                                Result = 1
                                Exit Function
                            End If
                        End If
                        ' A pawn of the player's own colour on the entry cell blocks the move in
                        ' the same way as a Lion.
                        If Speler = PlayerSequence(CurrentPlayer).MyColor Then
                            Log("Scarab in the Village cannot leave the village.")
                            Log("Destination already occupied by players own Scarab.")
                            If CountPawnsThatCanMove() >= 1 Then
                                Info("Please choose a different pawn to move.")
                                Result = 0
                                Exit Function
                            Else
                                Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and loses his turn.")
                                Log("------------------")
                                Result = 1
                                Exit Function
                            End If
                        End If
                        ' The opponent is moved out first and its new box is marked with its own
                        ' village name, so the entry cell is free before the player's scarab lands
                        ' on it.
                        If PawnType = "Scarab" And Speler <> PlayerSequence(CurrentPlayer).MyColor Then 'Throwback
                            ThrowBackPictureBox = ThrowBackWards(OpponentInx)
                            Log("Destination occupied by opposing " & Scarabs(OpponentInx).MyColor & " Scarab, it is knocked backwards.")
                            MoveFromA2B(BestemmingPictureBox, ThrowBackPictureBox)
                            ThrowBackPictureBox.Tag = Scarabs(OpponentInx).MyVillageLocation
                            Scarabs(OpponentInx).MyCurrentLocation = ThrowBackPictureBox.Name
                            Threading.Thread.Sleep(500)
                        End If
                    End If
                    Log(Scarabs(ScarabInx).MyColor & " Scarab moves to new position.")
                    Log("------------------")
                    ' The village box is cleared, and the cell takes the scarab's village name as
                    ' its marker, so both markers are in step with MyCurrentLocation.
                    MoveFromA2B(BronPictureBox, BestemmingPictureBox)
                    BronPictureBox.Tag = ""
                    BestemmingPictureBox.Tag = Scarabs(ScarabInx).MyVillageLocation
                    Scarabs(ScarabInx).MyCurrentLocation = BestemmingPictureBox.Name
                    Result = 1
                Else
                    Log(Scarabs(ScarabInx).MyColor & " Scarab moves to new position.")
                    Log("------------------")
                    MoveFromA2B(BronPictureBox, BestemmingPictureBox)
                    BronPictureBox.Tag = ""
                    BestemmingPictureBox.Tag = Scarabs(ScarabInx).MyVillageLocation
                    Scarabs(ScarabInx).MyCurrentLocation = BestemmingPictureBox.Name
                    Result = 1
                End If
            Else
                Result = 0
            End If
        Catch ex As Exception
            If Debugrun = True Then WriteLog("------ERROR DUMP------")
            If Debugrun = True Then WriteLog("[Check4ScarabsInVillage] Error")
            If Debugrun = True Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun = True Then WriteLog(ex.Message)
            If Debugrun = True Then WriteLog(ex.StackTrace)
            If Debugrun = True Then WriteLog("----------------------")
            MsgBox("[Check4ScarabsInVillage] Error: " & ex.Message)
        Finally
            Check4ScarabsInVillage = Result
        End Try
    End Function

    ''' <summary>
    ''' Finds the box an opposing pawn RetourInx is knocked to. It uses the current die value and
    ''' the direction of the pawn's own seat. The box is not moved or tagged here; the caller does
    ''' that. UpWards pawns go back toward c0 or their village, and DownWards pawns go on toward c57
    ''' or their well.
    ''' </summary>
    Public Function ThrowBackWards(RetourInx As Integer) As PictureBox
        Dim ReturnPictureBox As PictureBox = Nothing
        Dim Currentcellnumber As Integer
        Dim TestInx As Integer

        Dim Die As Integer
        Dim OpponentCelNummer As Integer
        Dim Leeg As Boolean = False

        Try
            ' The direction comes from the knocked pawn's own seat, not from the current player,
            ' so each pawn is pushed back along its own path.
            TestInx = Scarabs(RetourInx).MyPlayerInx
            Currentcellnumber = (CInt(Replace(Scarabs(RetourInx).MyCurrentLocation, "c", "")))
            Die = CInt(FrmMain.Die.Tag)
            OpponentCelNummer = 0

            Select Case PlayerSequence(TestInx).Direction
                Case UpWards
                    ' Back by the die value: from c10 with a 3 the target is c7. From c4 with a 6
                    ' the target is -2, so the pawn returns to its village box.
                    OpponentCelNummer = Currentcellnumber - Die
                    If OpponentCelNummer < 0 Then
                        ReturnPictureBox = TryCast(FrmMain.Controls(Scarabs(RetourInx).MyVillageLocation), PictureBox)
                    Else
                        ReturnPictureBox = TryCast(FrmMain.Controls("c" & CStr(OpponentCelNummer)), PictureBox)
                        '* If the predetermined target is occupied than search for an open cell In the backyard
                        '* else At the Village.
                        If ReturnPictureBox.Tag <> "" Then
                            ' An occupied target starts a scan from the cell just behind the pawn
                            ' down to c0, and the first empty cell is taken. For example, from c10
                            ' the cells checked are c9, c8 and so on, so the pawn can end up fewer
                            ' than Die cells back.
                            OpponentCelNummer = Currentcellnumber - 1
                            Do Until Leeg = True Or OpponentCelNummer < 0
                                ReturnPictureBox = TryCast(FrmMain.Controls("c" & OpponentCelNummer.ToString()), PictureBox)
                                If ReturnPictureBox.Tag = "" Then
                                    Leeg = True
                                    Exit Do
                                Else
                                    OpponentCelNummer = OpponentCelNummer - 1
                                End If
                            Loop
                            '* NO open cell found at the backyard then search At the Village 
                            If OpponentCelNummer = -1 Then
                                OpponentCelNummer = Currentcellnumber
                                Do Until Leeg = True
                                    ReturnPictureBox = TryCast(FrmMain.Controls(Scarabs(RetourInx).MyVillageLocation), PictureBox)
                                    If ReturnPictureBox.Tag = "" Then
                                        Leeg = True
                                        Exit Do
                                    Else
                                        OpponentCelNummer = OpponentCelNummer + 1
                                    End If
                                Loop
                            End If
                        End If
                    End If
                Case DownWards
                    ' On by the die value: from c50 with a 4 the target is c54. Any target of 57
                    ' or more sends the pawn to its well box.
                    OpponentCelNummer = Currentcellnumber + Die
                    If OpponentCelNummer >= 57 Then
                        ReturnPictureBox = TryCast(FrmMain.Controls(Scarabs(RetourInx).MyWellocation), PictureBox)
                    Else
                        ReturnPictureBox = TryCast(FrmMain.Controls("c" & CStr(OpponentCelNummer)), PictureBox)
                        '* If the predetermined target is occupied than search for an open cell in the front yard
                        '* but avoid Entering the WELL And Enter only through the HEADWAN. 
                        If ReturnPictureBox.Tag <> "" Then
                            ' The forward scan from an occupied target stops at the well at the
                            ' latest, because reaching 57 selects the well box and sets Leeg. For
                            ' example, with c54 taken it checks c55 and c56, and then the well.
                            Do Until Leeg = True Or OpponentCelNummer > 57
                                If OpponentCelNummer = 57 Then
                                    ReturnPictureBox = TryCast(FrmMain.Controls(Scarabs(RetourInx).MyWellocation), PictureBox)
                                    Leeg = True
                                Else
                                    ReturnPictureBox = TryCast(FrmMain.Controls("c" & (OpponentCelNummer).ToString()), PictureBox)
                                    If ReturnPictureBox.Tag = "" Then
                                        Leeg = True
                                        Exit Do
                                    Else
                                        OpponentCelNummer = OpponentCelNummer + 1
                                    End If
                                End If
                            Loop
                            '* NO open cell found at the frontyard then search backyward
                            '** Mandate an player TOMB entrance and avoid entering the TOMB from behind.
                            If OpponentCelNummer > 57 Then
                                OpponentCelNummer = Currentcellnumber
                                Do Until Leeg = True
                                    ReturnPictureBox = TryCast(FrmMain.Controls("c" & OpponentCelNummer.ToString()), PictureBox)
                                    If ReturnPictureBox.Tag = "" Then
                                        Leeg = True
                                        Exit Do
                                    Else
                                        OpponentCelNummer = OpponentCelNummer - 1
                                    End If
                                Loop
                            End If
                        End If
                    End If
            End Select
            ' The same box is also assigned in Finally. On an error the result is whatever box had
            ' been found so far, or Nothing.
            Return ReturnPictureBox
        Catch ex As Exception
            If Debugrun = True Then WriteLog("------ERROR DUMP------")
            If Debugrun = True Then WriteLog("[ThrowBackWards] Error")
            If Debugrun = True Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun = True Then WriteLog(ex.Message)
            If Debugrun = True Then WriteLog(ex.StackTrace)
            If Debugrun = True Then WriteLog("----------------------")
            MsgBox("[ThrowBackWards] Error: " & ex.Message)
        Finally
            ThrowBackWards = ReturnPictureBox
        End Try
    End Function

End Module
