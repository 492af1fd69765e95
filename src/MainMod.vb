''' <summary>
''' Drives each turn of a board race in which every colour moves scarabs and lions along track cells
''' c0 to c57, with captures, knock-backs and a bank of saved ones that pays for overscores and for
''' leaving the well. ProcessThisTurn reads the thrown value from FrmMain.Die.Tag and lets
''' GetCurrentPlayerSpelFase advance the player's stage. It then hands the throw to that stage's
''' handler: stage 1 and 3 move up, stage 2 and 4 move back down. A handler either ends with
''' SwapPlayers, or asks for another pawn through Wait4Player2SelectPawn and calls itself again with
''' the index that DoMouseDown or ComputerSelectPlayer leaves in ScarabInxClicked. Board state is
''' kept twice and every move must update both: each cell PictureBox's Tag holds the occupant's
''' MyVillageLocation as its key (empty when free), and each record in Scarabs holds
''' MyCurrentLocation; MoveFromA2B only animates pictures. Saved ones and hit counts live as
''' zero-padded text in per-colour labels on FrmMain.
''' </summary>
Module MainMod

    ''' <summary>
    ''' Process this turn
    ''' </summary>
    ''' <remarks></remarks>
    Sub ProcessThisTurn()
        ' Entry point for one throw. It expects FrmMain.Die.Tag to hold the thrown value as text
        ' and CurrentPlayer to point at the thrower. Each branch ends the turn in one of three
        ' ways: through SwapPlayers, through a stage handler that calls it, or by leaving the same
        ' player to throw again for the compulsory move after a one. Any exception that reaches
        ' this level goes to the debug file when Debugrun is set and is always shown in a message
        ' box, so a failed move stops where it failed.
        Try

            Dim fase As String

            ' GetCurrentPlayerSpelFase may move the stored stage forward before returning. A
            ' player whose last pawn entered the well on the previous turn is therefore routed to
            ' stage 2 on this throw. The integer result is held as text in fase and matched
            ' against the numeric Case labels.
            fase = GetCurrentPlayerSpelFase()
            Log(PlayerSequence(CurrentPlayer).myAlias & " threw " & FrmMain.Die.Tag)

            If Debugrun Then WriteLog("[ProcessThisTurn] Speler " & PlayerSequence(CurrentPlayer).myAlias & " gooit " & FrmMain.Die.Tag & " in speel fase " & PlayerSequence(CurrentPlayer).PlayerGameStage)

            ' Reset on every processed throw, before any move is tried.
            GameHasJustBeenSaved = False

            Select Case fase
                Case 1
                    ' DoThrownOneUpwards sets CompulsoryMoveFromc0 after it puts a scarab on c0,
                    ' and the next throw must move that pawn whatever its value. This test
                    ' therefore comes before the check for a one. The flag is cleared right after
                    ' the call, and DoCompulsoryMoveFromc0 also clears it in its own branch for a
                    ' second one.
                    If CompulsoryMoveFromc0 Then
                        DoCompulsoryMoveFromc0()
                        CompulsoryMoveFromc0 = False
                    ElseIf FrmMain.Die.Tag = "1" Then
                        DoThrownOneUpwards()
                    Else

                        ' GetPawnsOnSnakeForColor counts pawns whose location starts with c, so a
                        ' player whose pawns are all in the village or the well has nothing to
                        ' move with a value other than one.
                        If GetPawnsOnSnakeForColor(PlayerSequence(CurrentPlayer).MyColor) = 0 Then
                            Log(PlayerSequence(CurrentPlayer).myAlias & " has no pawns on the Snake and cannot move.")
                            Log(PlayerSequence(CurrentPlayer).myAlias & " looses his turn.")
                            Log("------------------")
                            SwapPlayers()
                        ElseIf CountPawnsThatCanMove() = 0 Then
                            Log(PlayerSequence(CurrentPlayer).myAlias & " has no possible moves with Dievalue " & FrmMain.Die.Tag)
                            Log(PlayerSequence(CurrentPlayer).myAlias & " looses this turn.")
                            System.Threading.Thread.Sleep(500)
                            Log("------------------")
                            SwapPlayers()
                        Else
                            ' Humans pick by clicking: Wait4Player2SelectPawn keeps the form
                            ' responsive until DoMouseDown records the clicked pawn in
                            ' ScarabInxClicked or the application starts closing.
                            If PlayerSequence(CurrentPlayer).MyTypeOfPlayer = "Human" Then
                                Log(PlayerSequence(CurrentPlayer).myAlias & " choose pawn to move..")
                                Info(PlayerSequence(CurrentPlayer).myAlias & " choose pawn to move..")
                                Wait4Player2SelectPawn()
                                FrmMain.pb_cast.Image = Graphics.pb_cast_active.Image

                                ' In VB a comparison binds tighter than Not, so this reads Not
                                ' (ScarabInxClicked = -1). The move runs only when a pawn was
                                ' chosen and the form is not shutting down.
                                If Not AppClosing And Not ScarabInxClicked = -1 Then
                                    DoMoveUpwardsStage1(ScarabInxClicked)
                                End If
                            Else
                                ' ComputerSelectPlayer leaves its choice in ScarabInxClicked, the
                                ' same field the mouse handler fills, so both kinds of player
                                ' reach DoMoveUpwardsStage1 the same way. An index of -1 means no
                                ' pawn was chosen and nothing moves.
                                ComputerSelectPlayer()
                                If Debugrun Then WriteLog("[ProcesThisTurn] terug van de computerselectie (ScarabInxClicked)=" & ScarabInxClicked)
                                If Not AppClosing And Not ScarabInxClicked = -1 Then
                                    DoMoveUpwardsStage1(ScarabInxClicked)
                                End If
                            End If
                        End If


                    End If
                ' Stages 2 to 4 treat a one alike: it is banked as a saved one and the turn
                ' passes. The stage handlers therefore never receive a throw of one.
                Case 2
                    If FrmMain.Die.Tag = "1" Then
                        Log("Score added to saved Ones, turn goes to next player.")
                        Log("------------------")
                        ' The one is added to the current colour's label; no pawn moves on this
                        ' throw.
                        Add2Ones(1, PlayerSequence(CurrentPlayer).MyColor)
                        SwapPlayers()
                    Else
                        ' Called without an index, so the handler first deals with a scarab
                        ' waiting in the well and otherwise asks the player to pick a pawn.
                        DoMoveDownWardsStage2()
                    End If
                Case 3
                    If FrmMain.Die.Tag = "1" Then
                        Log("Score added to saved Ones, turn goes to next player.")
                        Log("------------------")
                        Add2Ones(1, PlayerSequence(CurrentPlayer).MyColor)
                        SwapPlayers()
                    Else
                        DoMoveUpWardsStage3()
                    End If
                Case 4
                    If FrmMain.Die.Tag = "1" Then
                        Log("Score added to saved Ones, turn goes to next player.")
                        Log("------------------")
                        Add2Ones(1, PlayerSequence(CurrentPlayer).MyColor)
                        SwapPlayers()
                    Else
                        DoMoveDownWardsStage4()
                    End If
                Case 5
                    ' GetCurrentPlayerSpelFase sets HasFinished together with stage 5, and
                    ' SwapPlayers skips finished players. This case only shows a message and moves
                    ' nothing.
                    MsgBox("[ProcessThisTurn] fase 5 moet niet kunnen, speler is dan al klaar")
            End Select

        Catch ex As Exception
            ' Same error pattern as most routines in this module: a dump to the debug file only
            ' when Debugrun is set, then a message box that is always shown. GetErrorLineNumber
            ' reports the line of the frame where the exception was thrown.
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[ProcessThisTurn] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))

            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")
            MsgBox("[ProcessThisTurn] Error: " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' De speler gaat achteruit naar de bron
    ''' 
    '''  in fase 4 is de interpretatie van regels wat dubbelzinnig.
    '''  Als er meerdere Scarabs kunnen worden bewogen kan een speler die kiezen met verkeerde waarde
    '''  een Scarab terugstoten naar zijn eigen Marmer (volgens de voorschriften van de Sphinx-game)
    '''  Ik volg daarom deze regels: als een Scarab alleen kan terugstoten naar zijn eigen marmer
    '''  heeft de speler keuze
    ''' 
    ''' </summary>
    ''' <remarks></remarks>
    Sub DoMoveDownWardsStage4(Optional ByVal Inx As Integer = -1)


        ' Stage 4 move back down towards c0 and the village. Inx is -1 on the first call from
        ' ProcessThisTurn; a later call carries the pawn picked after an earlier attempt was
        ' refused. The steps run in a fixed order: a lion in its well slot, then a scarab in the
        ' well, then the player picks, then the picked pawn moves. In this stage a lion on the
        ' track moves by the plain die value, as CountPawnsThatCanMove also assumes for stage 4.
        If Debugrun Then WriteLog("[DoMoveDownWardsStage4] start voor " & PlayerSequence(CurrentPlayer).myAlias & " Inx=" & Inx.ToString)

        Try
            Dim ScarabInx As Integer = -1     ' Marmer target
            Dim BestemmingCel As PictureBox = Nothing
            Dim VanafCel As PictureBox = Nothing
            Dim WatTeruggestoten As PictureBox = Nothing
            Dim Well As PictureBox = Nothing
            Dim OpTeHefpionKleur As String = ""
            Dim OpTeHefpionType As String = ""
            Dim Cel As Integer = 0

            ' Every pawn tried this turn is appended to ComputerNoGoMoves. CountPawnsThatCanMove
            ' skips listed pawns, so repeated refusals shrink the count until the player finds a
            ' legal pawn or loses the turn. SwapPlayers empties the list for the next player.
            If Inx <> -1 Then ComputerNoGoMoves &= ";" & Inx
            ' The lion's well slot is the control named pb_, the lower-case colour, then _well_7.
            ' A non-empty Tag there means a pawn is waiting in that slot.
            Well = FrmMain.Controls("pb_" & LCase(PlayerSequence(CurrentPlayer).MyColor) & "_well_7")
            If Not Well.Tag = "" Then
                'kijken of speler leeuw heeft in de well
                VanafCel = Well
                ' Leaving the well costs the lion 10 saved ones. When the player cannot pay, or
                ' the landing cell holds an own pawn, nothing is deducted and control drops
                ' through to the scarab-in-well and pick steps below with Inx unchanged.
                Log(PlayerSequence(CurrentPlayer).MyColor & " Lion may leave the Well paying 10 saved Ones.")
                'check op Ones   
                If GetOnes(PlayerSequence(CurrentPlayer).MyColor) < 10 Then
                    Log(PlayerSequence(CurrentPlayer).myAlias & " has not enough Ones to leave the Well.")
                ElseIf FrmMain.Controls("c" & (57 - CInt(FrmMain.Die.Tag))).Tag Like "pb_" & LCase(PlayerSequence(CurrentPlayer).MyColor) & "_*" Then
                    ' The lion does not devour its own scarab: it stays in the Well, unpaid, as when
                    ' the Ones fall short.
                    Log("Destination from the Well occupied by players own Scarab.")
                Else
                    ' The well slot's Tag is the lion's key, so this lookup yields the lion's
                    ' index in Scarabs.
                    Inx = GetScarabOnFieldByTag(Well.Tag)
                    Log(PlayerSequence(CurrentPlayer).MyColor & " Lion pays 10 saved Ones.")
                    ' Paid only once the landing cell is known not to hold an own pawn.
                    Add2Ones(-10, PlayerSequence(CurrentPlayer).MyColor)
                    Log(PlayerSequence(CurrentPlayer).MyColor & " Lion goes on his way to the Village, slowly on the prowl.")

                    'pas op: een Lion moet elke tegenstander die hij tegenkomt terugstoten naar zijn huis
                    'compute positie
                    Cel = 57 - CInt(FrmMain.Die.Tag)            'vanaf 57 cellen wegtrekken
                    ' Same arithmetic as the occupancy test above, so this is the cell already
                    ' found free of own pawns.
                    BestemmingCel = FrmMain.Controls("c" & Cel.ToString)

                    Log(PlayerSequence(CurrentPlayer).MyColor & " Lion will strike any opposing Scarab on his way back.")

                    'tegenstander kan Scarab zijn of zijn eigen Lion
                    If Not BestemmingCel.Tag = "" Then

                        'de bestemming is bezet, komt er een leeuw of een scarab op te staan.

                        ScarabInx = GetScarabOnFieldByTag(BestemmingCel.Tag)

                        ' Colour and type are captured before the occupant moves, because
                        ' Scarabs(ScarabInx) is rewritten below and the log lines still need the
                        ' original values.
                        OpTeHefpionKleur = Scarabs(ScarabInx).MyColor
                        OpTeHefpionType = Scarabs(ScarabInx).MyType

                        Log("Destination occupied by " & OpTeHefpionKleur & " " & OpTeHefpionType)

                        If OpTeHefpionType = "Lion" Then
                            'leeuw komt op een leeuw, stoot hem terug naar zijn thuishaven
                            Log("It is knocked backwards")
                            ' The box that ThrowBackWards returns is where the knocked-back lion
                            ' goes; MoveFromA2B then animates its picture from the landing cell to
                            ' that box.
                            WatTeruggestoten = ThrowBackWards(ScarabInx)
                            Shoot(Inx, BestemmingCel)
                            MoveFromA2B(BestemmingCel, WatTeruggestoten)
                            'werk records van de scarab bij
                            WatTeruggestoten.Tag = Scarabs(ScarabInx).MyVillageLocation
                            ' The landing cell's Tag is not cleared here. The moving lion
                            ' overwrites it below, so the cell never looks empty between the two
                            ' moves.
                            Scarabs(ScarabInx).MyCurrentLocation = WatTeruggestoten.Name

                            ' DoEvents lets the form repaint before the half-second pause, so the
                            ' knock-back is seen before the lion moves in.
                            Application.DoEvents()
                            System.Threading.Thread.Sleep(500)

                            Log(PlayerSequence(CurrentPlayer).MyColor & " Lion moves to new position.")
                            Log("------------------")

                            ' The lion's picture goes from the well slot to the landing cell. The
                            ' slot's Tag is then cleared, so the lion check at the top no longer
                            ' finds a pawn there.
                            MoveFromA2B(VanafCel, BestemmingCel)

                            'werk records van de leeuw bij
                            VanafCel.Tag = ""
                            ' The cell Tag is set to the mover's MyVillageLocation, which is the
                            ' key GetScarabOnFieldByTag matches on every later lookup.
                            BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                            Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name
                            ' The early Exit Sub ends the turn here, so the scarab-in-well and
                            ' pick steps below do not also run for this throw.
                            SwapPlayers()
                            Exit Sub
                        Else
                            'leeuw komt op een scarab, eet de scarab op
                            Log(PlayerSequence(CurrentPlayer).MyColor & " Lion devoures the " & OpTeHefpionKleur & " " & OpTeHefpionType)
                            ' A devoured scarab scores one hit for the lion's colour.
                            Add2Hitcount(1, PlayerSequence(CurrentPlayer).MyColor)
                            ' An eaten scarab goes to the box named by its MyKillocation, not back
                            ' to its village like a knocked-back pawn. Its record's
                            ' MyCurrentLocation becomes that box's name, while the box Tag still
                            ' carries the scarab's village key.
                            WatTeruggestoten = FrmMain.Controls(Scarabs(ScarabInx).MyKillocation)
                            Devour(Inx, BestemmingCel)

                            MoveFromA2B(BestemmingCel, WatTeruggestoten)

                            'werk records van de scarab bij
                            WatTeruggestoten.Tag = Scarabs(ScarabInx).MyVillageLocation
                            Scarabs(ScarabInx).MyCurrentLocation = WatTeruggestoten.Name

                            Application.DoEvents()
                            System.Threading.Thread.Sleep(500)

                            Log(PlayerSequence(CurrentPlayer).MyColor & " Lion moves to new position.")
                            Log("------------------")

                            MoveFromA2B(VanafCel, BestemmingCel)

                            'werk records van de leeuw bij
                            VanafCel.Tag = ""
                            BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                            Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name
                            SwapPlayers()
                            Exit Sub

                        End If
                    Else
                        'cel is leeg
                        Log(PlayerSequence(CurrentPlayer).MyColor & " Lion moves to new position.")
                        Log("------------------")

                        MoveFromA2B(VanafCel, BestemmingCel)

                        'werk records van de Lion bij
                        VanafCel.Tag = ""
                        BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                        Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name
                        SwapPlayers()
                        Exit Sub
                    End If
                End If
            End If
            'end checken leeuw In Well

            If ScarabsInTheWell(PlayerSequence(CurrentPlayer).MyColor) <> 0 And Inx = -1 Then
                ' Scarabs leave the well one cell higher than the lion: a throw of 3 lands a
                ' scarab on c55 where the lion would land on c54. The Inx = -1 test skips this
                ' step when the caller already passed a picked pawn.
                Cel = 58 - CInt(FrmMain.Die.Tag)            'vanaf 58 cellen wegtrekken

                Log(PlayerSequence(CurrentPlayer).myAlias & " needs to pay 4 Saved Ones in order to leave the Well.")
                ' When four ones are missing and other pawns can move, no prompt is shown at this
                ' point. Inx stays -1 and the shared pick step further down asks for the choice.
                If GetOnes(PlayerSequence(CurrentPlayer).MyColor) < 4 Then
                    Log(PlayerSequence(CurrentPlayer).myAlias & " has not enough Ones to leave the Well.")
                    If CountPawnsThatCanMove() >= 1 Then
                        Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different Scarab.")
                    Else
                        Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and looses the turn.")
                        Log("------------------")
                        SwapPlayers()
                        Exit Sub
                    End If
                Else
                    'kijken of speler scarab heeft in de well
                    Inx = GetInxFromScarabInWell(PlayerSequence(CurrentPlayer).MyColor)


                    ' GetInxFromScarabInWell returns the first scarab of this colour in the well,
                    ' or -1. With -1 control falls through to the pick step.
                    If Inx <> -1 Then
                        Log(PlayerSequence(CurrentPlayer).myAlias & " has a Scarab in the Well that may move.")
                        ' The scarab starts from its own well box, named by MyWellocation, not
                        ' from a track cell.
                        VanafCel = FrmMain.Controls(Scarabs(Inx).MyWellocation)
                        ' Cel was computed from the die value before the ones check above.
                        BestemmingCel = FrmMain.Controls("c" & Cel)

                        'eerste geval bestemming is bezet met pion
                        If Not BestemmingCel.Tag = "" Then
                            'de bestemming is bezet, komt er een leeuw of een scarab op te staan.
                            ScarabInx = GetScarabOnFieldByTag(BestemmingCel.Tag)

                            OpTeHefpionKleur = Scarabs(ScarabInx).MyColor
                            OpTeHefpionType = Scarabs(ScarabInx).MyType

                            ' A scarab leaving the well cannot strike a lion on the landing cell.
                            ' If other pawns can move, the player picks again and this handler
                            ' recurses with that index; otherwise the turn is lost.
                            If OpTeHefpionType = "Lion" Then
                                'Lion is op weg terug, je kan hem niet verslaan of stoten.
                                If CountPawnsThatCanMove() >= 1 Then
                                    Log("Destination from the Well occupied by " & OpTeHefpionKleur & " " & OpTeHefpionType)
                                    Info("Please choose a different pawn to move.")
                                    Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                                    Application.DoEvents()

                                    ' Wait4Player2SelectPawn also serves computer players because
                                    ' it calls ComputerSelectPlayer itself, so this retry works
                                    ' for both kinds.
                                    Wait4Player2SelectPawn()
                                    If Not AppClosing And Not ScarabInxClicked = -1 Then
                                        ' The recursive call carries an index, so it skips the
                                        ' well steps above and moves the chosen pawn directly.
                                        DoMoveDownWardsStage4(ScarabInxClicked)
                                    End If
                                    Exit Sub
                                Else
                                    Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and looses the turn.")
                                    Log("------------------")
                                    SwapPlayers()
                                    Exit Sub
                                End If
                            Else
                                ' An own scarab on the exit cell blocks the move the same way a
                                ' lion does.
                                If OpTeHefpionKleur = PlayerSequence(CurrentPlayer).MyColor Then
                                    'geen verslaan, wissel van speler
                                    Log("Destination from the Well occupied by players own Scarab.")
                                    If CountPawnsThatCanMove() >= 1 Then
                                        Info("Please choose a different pawn to move.")
                                        Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                                        Application.DoEvents()

                                        Wait4Player2SelectPawn()
                                        If Not AppClosing And Not ScarabInxClicked = -1 Then
                                            DoMoveDownWardsStage4(ScarabInxClicked)
                                        End If
                                        Exit Sub
                                    Else
                                        Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and looses the turn.")
                                        Log("------------------")
                                        SwapPlayers()
                                        Exit Sub
                                    End If
                                Else
                                    If Not OpTeHefpionKleur = PlayerSequence(CurrentPlayer).MyColor Then
                                        'terugstoten dit is een Scarab,

                                        ' gebeurt overal
                                        WatTeruggestoten = ThrowBackWards(ScarabInx)
                                        Log("Destination occupied by a " & OpTeHefpionKleur & " Scarab, it is knocked backwards.")
                                        Shoot(Inx, BestemmingCel)

                                        Application.DoEvents()
                                        If Debugrun Then WriteLog("[BestemmingCel 4-1] " & Cel)
                                        MoveFromA2B(BestemmingCel, WatTeruggestoten)

                                        System.Threading.Thread.Sleep(500)

                                        'werk records van de Opponents Scarab bij
                                        WatTeruggestoten.Tag = Scarabs(ScarabInx).MyVillageLocation
                                        Scarabs(ScarabInx).MyCurrentLocation = WatTeruggestoten.Name

                                        Log(PlayerSequence(CurrentPlayer).myAlias & " pays 4 Ones in order to leave the Well")
                                        ' The four ones are paid only after the knock-back, when
                                        ' the move is certain to go ahead.
                                        Add2Ones(-4, PlayerSequence(CurrentPlayer).MyColor)

                                        Log(Scarabs(Inx).MyColor & " moves out of the Well and heads back towards the Village.")
                                        'move players scarab to destination from well
                                        '------------------------
                                        If Debugrun Then WriteLog("[BestemmingCel 4-2] " & Cel)
                                        MoveFromA2B(VanafCel, BestemmingCel)

                                        'werk records van de scarab bij
                                        VanafCel.Tag = ""
                                        BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                                        Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name

                                        Log("------------------")

                                        SwapPlayers()

                                        Exit Sub
                                    End If
                                End If
                            End If
                        Else
                            'cel is leeg

                            Log(PlayerSequence(CurrentPlayer).myAlias & " pays 4 Ones in order to leave the Well")
                            Add2Ones(-4, PlayerSequence(CurrentPlayer).MyColor)

                            Log(Scarabs(Inx).MyColor & " moves out of the Well and heads back towards the Village.")
                            'move players scarab to destination from well
                            '------------------------
                            If Debugrun Then WriteLog("[BestemmingCel 4-3] " & Cel)
                            MoveFromA2B(VanafCel, BestemmingCel)

                            'werk records van de scarab bij
                            VanafCel.Tag = ""
                            BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                            Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name

                            Log("------------------")

                            SwapPlayers()

                            Exit Sub


                        End If
                    End If
                End If
            End If

            '----------------Einde Leeuw of scarab uit de WELL komt---------

            If Inx = -1 Then
                ' Reached when no pawn index is known yet because nothing left the well on this
                ' throw. After the pick the handler is entered again with that index and continues
                ' below.
                Info("Please choose desired pawn to move.")
                Log(PlayerSequence(CurrentPlayer).myAlias & " please choose desired pawn to move.")
                Application.DoEvents()

                Wait4Player2SelectPawn()
                If Not AppClosing And Not ScarabInxClicked = -1 Then
                    DoMoveDownWardsStage4(ScarabInxClicked)
                End If
                Exit Sub
            End If

            'Dit is een Scarab
            Cel = CInt(Scarabs(Inx).MyCurrentLocation.Replace("c", "")) - CInt(FrmMain.Die.Tag)

            ' Cel is the landing cell: current cell number minus the die value, with no doubling,
            ' so a pawn on c9 throwing 4 lands on c5. The picked pawn must stand on a track cell
            ' named c plus a number, otherwise CInt throws and the catch block reports it. Three
            ' cases follow: a track cell (above 0), exactly c0, or below c0, where saved ones must
            ' cover the overscore.
            If Cel > 0 Then
                ' Source is the pawn's current track cell.
                VanafCel = FrmMain.Controls(Scarabs(Inx).MyCurrentLocation)
                BestemmingCel = FrmMain.Controls("c" & Cel)

                'eerste geval bestemming is bezet met pion
                If Not BestemmingCel.Tag = "" Then
                    'de bestemming is bezet, komt er een leeuw of een scarab op te staan.

                    ScarabInx = GetScarabOnFieldByTag(BestemmingCel.Tag)

                    OpTeHefpionKleur = Scarabs(ScarabInx).MyColor
                    OpTeHefpionType = Scarabs(ScarabInx).MyType

                    ' The occupant tests below are separate Ifs, not one chain. A capture branch
                    ' falls through to the shared move at the end, while a refusal branch leaves
                    ' with Exit Sub. After a capture OpTeHefpionKleur still holds the opponent's
                    ' colour, so the own-colour test further down does not fire.
                    If Scarabs(Inx).MyType = "Lion" And Scarabs(ScarabInx).MyType = "Lion" Then
                        'een Lion botst op een leeuw van tegenstander
                        Log("Destination occupied by " & OpTeHefpionKleur & " " & OpTeHefpionType)
                        Log(PlayerSequence(CurrentPlayer).MyColor & " Lion knocks the " & OpTeHefpionKleur & " " & OpTeHefpionType & " Backwards.")

                        ' A lion meeting a lion knocks it back instead of eating it.
                        WatTeruggestoten = ThrowBackWards(ScarabInx)

                        MoveFromA2B(BestemmingCel, WatTeruggestoten)

                        'werk records van de scarab bij
                        WatTeruggestoten.Tag = Scarabs(ScarabInx).MyVillageLocation
                        Scarabs(ScarabInx).MyCurrentLocation = WatTeruggestoten.Name
                    End If


                    'Een lion botst op een scarab van tegenstander
                    If Scarabs(Inx).MyType = "Lion" And Scarabs(ScarabInx).MyType = "Scarab" Then
                        'een lion komt op een scarab van tegenstander
                        If Not Scarabs(Inx).MyColor = OpTeHefpionKleur Then
                            Log("Destination occupied by " & OpTeHefpionKleur & " " & OpTeHefpionType)

                            'de Lion eet de scarab
                            Log(PlayerSequence(CurrentPlayer).MyColor & " Lion devoures the " & OpTeHefpionKleur & " " & OpTeHefpionType)
                            ' The hit is scored before the eaten scarab's picture is moved to its
                            ' kill box.
                            Add2Hitcount(1, PlayerSequence(CurrentPlayer).MyColor)
                            Devour(Inx, BestemmingCel)
                            WatTeruggestoten = FrmMain.Controls(Scarabs(ScarabInx).MyKillocation)
                            MoveFromA2B(BestemmingCel, WatTeruggestoten)

                            'werk records van de scarab bij
                            WatTeruggestoten.Tag = Scarabs(ScarabInx).MyVillageLocation
                            Scarabs(ScarabInx).MyCurrentLocation = WatTeruggestoten.Name

                        Else
                            'check op eigen scarab
                            If Scarabs(Inx).MyColor = OpTeHefpionKleur Then
                                Log("Destination occupied by players own " & OpTeHefpionType)
                                If CountPawnsThatCanMove() >= 1 Then
                                    Info("Please choose a different pawn to move.")
                                    Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                                    Application.DoEvents()

                                    Wait4Player2SelectPawn()
                                    If Not AppClosing And Not ScarabInxClicked = -1 Then
                                        DoMoveDownWardsStage4(ScarabInxClicked)
                                    End If
                                    Exit Sub
                                Else
                                    Log(PlayerSequence(CurrentPlayer).myAlias & " has no other possibilties to move and loses his turn.")
                                    Log("------------------")
                                    SwapPlayers()
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If

                    'een dominante scarab stoot een andere scarab terug
                    If Scarabs(Inx).MyType = "Scarab" And Scarabs(ScarabInx).MyType = "Scarab" Then
                        ' Scarab against an opposing scarab: the occupant is knocked back and the
                        ' mover then lands through the shared move below.
                        If Not Scarabs(Inx).MyColor = OpTeHefpionKleur Then
                            WatTeruggestoten = ThrowBackWards(ScarabInx)

                            Log("Destination occupied by a " & OpTeHefpionKleur & " Scarab, it is knocked backwards.")
                            Shoot(Inx, BestemmingCel)

                            Application.DoEvents()
                            If Debugrun Then WriteLog("[BestemmingCel 4-4] " & Cel)
                            MoveFromA2B(BestemmingCel, WatTeruggestoten)

                            'werk records van de Opponents Scarab bij
                            WatTeruggestoten.Tag = Scarabs(ScarabInx).MyVillageLocation
                            Scarabs(ScarabInx).MyCurrentLocation = WatTeruggestoten.Name

                        End If
                    End If
                    'Einde een dominante scarab stoot een andere scarab terug


                    'een scarab komt op een lion
                    If Scarabs(Inx).MyType = "Scarab" And Scarabs(ScarabInx).MyType = "Lion" Then
                        ' A scarab may not land on a lion in this branch, whatever the lion's
                        ' colour.
                        Log("Destination occupied by a " & OpTeHefpionKleur & " Lion.")

                        If CountPawnsThatCanMove() >= 1 Then
                            Info("Please choose a different pawn to move.")
                            Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                            Application.DoEvents()

                            Wait4Player2SelectPawn()
                            If Not AppClosing And Not ScarabInxClicked = -1 Then
                                DoMoveDownWardsStage4(ScarabInxClicked)
                            End If
                            Exit Sub
                        Else
                            Log(PlayerSequence(CurrentPlayer).myAlias & " has no other possibilties to move and loses his turn.")
                            Log("------------------")
                            SwapPlayers()
                            Exit Sub
                        End If
                    End If
                    'einde een scarab komt op een lion

                    'Eigen pion zonder verschil tussen scarab en leeuw --- NIETS OP TE LOSSEN
                    If OpTeHefpionKleur = PlayerSequence(CurrentPlayer).MyColor Then

                        ' Catches any own-colour occupant that the branches above did not act on,
                        ' lion or scarab alike.
                        Log("Destination occupied by players own " & OpTeHefpionType)
                        If CountPawnsThatCanMove() >= 1 Then
                            Info("Please choose a different pawn to move.")
                            Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                            Application.DoEvents()

                            Wait4Player2SelectPawn()
                            If Not AppClosing And Not ScarabInxClicked = -1 Then
                                DoMoveDownWardsStage4(ScarabInxClicked)
                            End If
                            Exit Sub
                        Else
                            Log(PlayerSequence(CurrentPlayer).myAlias & " has no other possibilties to move and loses his turn.")
                            Log("------------------")
                            SwapPlayers()
                            Exit Sub

                        End If
                    End If
                    'Einde Eigen pion zonder verschil tussen scarab en leeuw --- NIETS OP TE LOSSEN


                    Application.DoEvents()
                    ' The pause lets the knock-back animation be seen before the mover's own
                    ' animation starts.
                    System.Threading.Thread.Sleep(500)

                    Log(PlayerSequence(CurrentPlayer).myAlias & " moves to new position back towards the Village")
                    If Debugrun Then WriteLog("[BestemmingCel 4-5] " & Cel)
                    MoveFromA2B(VanafCel, BestemmingCel)
                    'werk records van de scarab bij
                    VanafCel.Tag = ""
                    BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                    Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name

                    'Cel is gevuld
                    Log("------------------")
                    SwapPlayers()
                    Exit Sub
                Else
                    'Cel is leeg,  doe de zet
                    Log(PlayerSequence(CurrentPlayer).myAlias & " moves to new position back towards the Village")
                    If Debugrun Then WriteLog("[BestemmingCel 4-6] " & Cel)
                    MoveFromA2B(VanafCel, BestemmingCel)
                    'werk records van de scarab bij
                    VanafCel.Tag = ""
                    BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                    Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name

                    'Cel is gevuld
                    Log("------------------")
                    SwapPlayers()
                    Exit Sub
                End If
            ElseIf Cel = 0 Then
                ' Exact landing on c0, the tail. The pawn passes through c0 into its village, and
                ' its arrival is handed to LionFinishes or ScarabFinishes.
                VanafCel = FrmMain.Controls(Scarabs(Inx).MyCurrentLocation)
                BestemmingCel = FrmMain.c0

                'eerste geval bestemming is bezet met pion
                If Not BestemmingCel.Tag = "" Then
                    'De bestemming is bezet, komt er een leeuw of een scarab
                    ScarabInx = GetScarabOnFieldByTag(BestemmingCel.Tag)

                    OpTeHefpionKleur = Scarabs(ScarabInx).MyColor
                    OpTeHefpionType = Scarabs(ScarabInx).MyType

                    'Een lion botst op een leeuw
                    If Scarabs(Inx).MyType = "Lion" And Scarabs(ScarabInx).MyType = "Lion" Then
                        'een lion botst op een andere leeuw
                        Log("Destination occupied by " & OpTeHefpionKleur & " " & OpTeHefpionType)

                        Log(PlayerSequence(CurrentPlayer).MyColor & " Lion knocks the " & OpTeHefpionKleur & " " & OpTeHefpionType & " Backwards.")

                        WatTeruggestoten = ThrowBackWards(ScarabInx)

                        MoveFromA2B(BestemmingCel, WatTeruggestoten)

                        'werk records van de bestemming scarab  bij
                        WatTeruggestoten.Tag = Scarabs(ScarabInx).MyVillageLocation
                        Scarabs(ScarabInx).MyCurrentLocation = WatTeruggestoten.Name
                    End If
                    'einde Een lion botst op een leeuw


                    'Een lion botst op een Scarab van tegenstander
                    If Scarabs(Inx).MyType = "Lion" And Scarabs(ScarabInx).MyType = "Scarab" Then
                        If Not Scarabs(Inx).MyColor = OpTeHefpionKleur Then
                            Log("Destination occupied by " & OpTeHefpionKleur & " " & OpTeHefpionType)

                            'de Lion eet de scarab
                            Log(PlayerSequence(CurrentPlayer).MyColor & " Lion devoures the " & OpTeHefpionKleur & " " & OpTeHefpionType)
                            Devour(Inx, BestemmingCel)
                            Add2Hitcount(1, PlayerSequence(CurrentPlayer).MyColor)
                            WatTeruggestoten = FrmMain.Controls(Scarabs(ScarabInx).MyKillocation)
                            MoveFromA2B(BestemmingCel, WatTeruggestoten)

                            'werk records van de bestemming scarab  bij
                            WatTeruggestoten.Tag = Scarabs(ScarabInx).MyVillageLocation
                            Scarabs(ScarabInx).MyCurrentLocation = WatTeruggestoten.Name

                        End If
                    End If
                    'einde Een lion botst op een Scarab van tegenstander

                    'een dominante scarab stoot een andere scarab terug
                    If Scarabs(Inx).MyType = "Scarab" And Not OpTeHefpionKleur = PlayerSequence(CurrentPlayer).MyColor Then

                        ' This test looks only at the mover's type and the occupant's colour, so
                        ' here a scarab also knocks back an opposing lion on c0, unlike the branch
                        ' for cells above 0.
                        WatTeruggestoten = ThrowBackWards(ScarabInx)

                        Shoot(Inx, BestemmingCel)
                        Log("Destination occupied by a " & OpTeHefpionKleur & " Scarab, it is knocked backwards.")

                        Application.DoEvents()
                        If Debugrun Then WriteLog("[BestemmingCel 4-7] " & Cel)
                        MoveFromA2B(BestemmingCel, WatTeruggestoten)

                        'werk records van de bestemming scarab  bij
                        WatTeruggestoten.Tag = Scarabs(ScarabInx).MyVillageLocation
                        Scarabs(ScarabInx).MyCurrentLocation = WatTeruggestoten.Name

                    End If
                    'einde een dominante scarab stoot een andere scarab terug

                    'Eigen pion zonder verschil tussen scarab en leeuw --- NIETS OP TE LOSSEN
                    If OpTeHefpionKleur = PlayerSequence(CurrentPlayer).MyColor Then
                        'een scarab bevindt zich op een eigen pion, dit mag dus niet, je moet wat anders doen.

                        Log("Destination occupied by players own " & OpTeHefpionType)
                        If CountPawnsThatCanMove() >= 1 Then
                            Info("Please choose a different pawn to move.")
                            Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                            Application.DoEvents()

                            Wait4Player2SelectPawn()
                            If Not AppClosing And Not ScarabInxClicked = -1 Then
                                DoMoveDownWardsStage4(ScarabInxClicked)
                            End If
                            Exit Sub
                        Else
                            Log(PlayerSequence(CurrentPlayer).myAlias & " has no other possibilties to move and loses his turn.")
                            Log("------------------")
                            SwapPlayers()
                            Exit Sub

                        End If
                    End If

                    Log(PlayerSequence(CurrentPlayer).myAlias & " reaches the tail of the Snake.")

                    'De speler gaat met zijn scarab naar zijn Village
                    VanafCel = FrmMain.Controls(Scarabs(Inx).MyCurrentLocation)

                    If Debugrun Then WriteLog("[BestemmingCel 4-8] " & Cel)
                    ' First leg: from the track cell to c0.
                    MoveFromA2B(VanafCel, BestemmingCel)

                    ' The source is cleared now and c0 after the second leg, so both cells are
                    ' free once the pawn reaches the village.
                    VanafCel.Tag = ""
                    'system sleep is handig om de animatie zichtbaar te maken
                    System.Threading.Thread.Sleep(500)
                    Log(PlayerSequence(CurrentPlayer).myAlias & " moves back into the Village")

                    'pion naar Village
                    '-----------------
                    VanafCel = BestemmingCel
                    ' Second leg: from c0 into the pawn's own village box, named by its
                    ' MyVillageLocation.
                    BestemmingCel = FrmMain.Controls(Scarabs(Inx).MyVillageLocation)

                    If Debugrun Then WriteLog("[BestemmingCel 4-9] " & Cel)
                    MoveFromA2B(VanafCel, BestemmingCel)

                    'werk records van de scarab bij
                    VanafCel.Tag = ""
                    BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                    Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name

                    ' A lion arriving home may end the player's course or the whole game; a scarab
                    ' arriving may complete the player's set. If LionFinishes ends the game it
                    ' sets GameStage to Idle, and the SwapPlayers call below then returns without
                    ' passing the turn.
                    If Scarabs(Inx).MyType = "Lion" Then
                        If Debugrun Then WriteLog("[DoMoveDownwardsStage4  punt 1] " & Scarabs(Inx).MyColor & " met Inx=" & Inx.ToString & " finishes.")
                        LionFinishes(Inx)
                    Else
                        If Debugrun Then WriteLog("[DoMoveDownwardsStage4  punt s1] " & Scarabs(Inx).MyColor & " met Inx=" & Inx.ToString & " finishes.")
                        ScarabFinishes(Inx)
                    End If

                    Log("------------------")
                    SwapPlayers()
                    Exit Sub
                Else
                    'BestemmingCel=c0 is leeg 
                    Log(PlayerSequence(CurrentPlayer).myAlias & " reaches the tail of the Snake.")

                    ' c0 is empty here, and the lookup by name returns the same c0 box as
                    ' FrmMain.c0.
                    VanafCel = FrmMain.Controls(Scarabs(Inx).MyCurrentLocation)
                    BestemmingCel = FrmMain.Controls("c" & Cel)
                    If Debugrun Then WriteLog("[BestemmingCel 4-10] " & Cel)
                    MoveFromA2B(VanafCel, BestemmingCel)
                    VanafCel.Tag = ""

                    'system sleep is handig om de animatie zichtbaar te maken
                    System.Threading.Thread.Sleep(500)
                    Log(PlayerSequence(CurrentPlayer).myAlias & " moves back into the Village")

                    'pion naar Village
                    '-----------------
                    VanafCel = BestemmingCel
                    BestemmingCel = FrmMain.Controls(Scarabs(Inx).MyVillageLocation)
                    If Debugrun Then WriteLog("[BestemmingCel 4-11] " & Cel)
                    MoveFromA2B(VanafCel, BestemmingCel)

                    'werk records van de scarab bij
                    VanafCel.Tag = ""
                    BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                    Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name

                    If Scarabs(Inx).MyType = "Lion" Then
                        If Debugrun Then WriteLog("[DoMoveDownwardsStage4  punt 2] " & Scarabs(Inx).MyColor & " met Inx=" & Inx.ToString & " finishes.")
                        LionFinishes(Inx)
                    Else
                        If Debugrun Then WriteLog("[DoMoveDownwardsStage4  punt s2] " & Scarabs(Inx).MyColor & " met Inx=" & Inx.ToString & " finishes.")
                        ScarabFinishes(Inx)
                    End If
                    Log("------------------")
                    SwapPlayers()
                    Exit Sub
                End If
                'end cel=0
            Else
                'cel<0
                Dim OverScore As Integer = Math.Abs(Cel)

                ' Going below c0 needs an exact throw, and the excess is paid from saved ones. A
                ' pawn on c2 throwing 5 gives Cel = -3, so 3 saved ones are needed; with only 2
                ' the player must pick another pawn or lose the turn.
                If GetOnes(PlayerSequence(CurrentPlayer).MyColor) < OverScore Then

                    Log(PlayerSequence(CurrentPlayer).myAlias & " needs exact score in order to reach the Village.")
                    Log(PlayerSequence(CurrentPlayer).myAlias & " has an overscore of " & OverScore.ToString)
                    Log(PlayerSequence(CurrentPlayer).myAlias & " has not enough Saved Ones to compensate.")

                    If CountPawnsThatCanMove() >= 1 Then
                        Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                        Info("Please choose a different pawn to move.")
                        Application.DoEvents()

                        Wait4Player2SelectPawn()
                        If Not AppClosing And Not ScarabInxClicked = -1 Then
                            DoMoveDownWardsStage4(ScarabInxClicked)
                        End If
                        Exit Sub
                    Else
                        Log(PlayerSequence(CurrentPlayer).myAlias & " has no other possibilties to move and loses his turn.")
                        Log("------------------")
                        SwapPlayers()
                        Exit Sub

                    End If
                End If

                BestemmingCel = FrmMain.c0

                Log(PlayerSequence(CurrentPlayer).myAlias & " needs exact score in order to reach the Village.")
                Log(PlayerSequence(CurrentPlayer).myAlias & " has an overscore of " & OverScore.ToString)
                Log(PlayerSequence(CurrentPlayer).myAlias & " the overscore is compensated out of the saved Ones.")
                If Debugrun Then WriteLog("overscore taken from " & PlayerSequence(CurrentPlayer).MyColor & " Ones is " & OverScore)

                Add2Ones(-OverScore, PlayerSequence(CurrentPlayer).MyColor)

                ' The source is the pawn's current cell; the destination stays c0 in every branch
                ' below.
                VanafCel = FrmMain.Controls(Scarabs(Inx).MyCurrentLocation)
                If Not BestemmingCel.Tag = "" Then
                    ScarabInx = GetScarabOnFieldByTag(BestemmingCel.Tag)

                    OpTeHefpionKleur = Scarabs(ScarabInx).MyColor
                    OpTeHefpionType = Scarabs(ScarabInx).MyType

                    'geen scarab veroveren door een leeuw
                    If OpTeHefpionType = "Lion" Then
                        ' In this branch any lion on c0 blocks the move, whether the mover is a
                        ' lion or a scarab.
                        Log("Destination occupied by a " & OpTeHefpionKleur & " lion, Scarab cannot move.")

                        If CountPawnsThatCanMove() >= 1 Then
                            Info("Please choose a different pawn to move.")
                            Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                            Application.DoEvents()

                            Wait4Player2SelectPawn()
                            If Not AppClosing And Not ScarabInxClicked = -1 Then
                                DoMoveDownWardsStage4(ScarabInxClicked)
                            End If
                            Exit Sub
                        Else
                            Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and looses the turn.")
                            Log("------------------")
                            SwapPlayers()
                            Exit Sub

                        End If
                    End If

                    'geen scarab slaan een eigen scarab
                    If OpTeHefpionKleur = PlayerSequence(CurrentPlayer).MyColor Then
                        Log("Destination occupied by players own Scarab.")

                        If CountPawnsThatCanMove() >= 1 Then
                            Info("Please choose a different pawn to move.")
                            Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                            Application.DoEvents()

                            Wait4Player2SelectPawn()
                            If Not AppClosing And Not ScarabInxClicked = -1 Then
                                DoMoveDownWardsStage4(ScarabInxClicked)
                            End If
                            Exit Sub
                        Else
                            Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and looses the turn.")
                            Log("------------------")
                            SwapPlayers()
                            Exit Sub

                        End If
                    End If

                    ' Lion and own-colour occupants have already left with Exit Sub, so only an
                    ' opposing scarab remains. It is knocked back before the pawn passes through
                    ' c0 into its village.
                    If Not OpTeHefpionKleur = PlayerSequence(CurrentPlayer).MyColor Then
                        'Een scarab die op zijn weg terug een scarab van een tegenstander tegenkomt, stoot die terug
                        WatTeruggestoten = ThrowBackWards(ScarabInx)

                        Shoot(Inx, BestemmingCel)
                        Log("Destination occupied by a " & OpTeHefpionKleur & " Scarab, it is knocked backwards.")

                        Application.DoEvents()
                        If Debugrun Then WriteLog("[BestemmingCel 4-12] " & Cel)
                        MoveFromA2B(BestemmingCel, WatTeruggestoten)

                        System.Threading.Thread.Sleep(500)

                        'werk records van de Opponents Scarab bij
                        WatTeruggestoten.Tag = Scarabs(ScarabInx).MyVillageLocation
                        Scarabs(ScarabInx).MyCurrentLocation = WatTeruggestoten.Name

                        Log(PlayerSequence(CurrentPlayer).myAlias & " reaches the tail of the Snake.")

                        'De speler gaat met zijn scarab naar zijn Village

                        VanafCel = FrmMain.Controls(Scarabs(Inx).MyCurrentLocation)
                        BestemmingCel = FrmMain.c0
                        If Debugrun Then WriteLog("[BestemmingCel 4-13] " & Cel)
                        MoveFromA2B(VanafCel, BestemmingCel)

                        VanafCel.Tag = ""
                        'system sleep is handig om de animatie zichtbaar te maken
                        System.Threading.Thread.Sleep(500)
                        Log(PlayerSequence(CurrentPlayer).myAlias & " moves back into the Village")

                        'pion naar Village
                        '-----------------
                        VanafCel = BestemmingCel
                        BestemmingCel = FrmMain.Controls(Scarabs(Inx).MyVillageLocation)

                        If Debugrun Then WriteLog("[BestemmingCel 4-14] " & Cel)
                        MoveFromA2B(VanafCel, BestemmingCel)

                        'werk records van de scarab bij
                        VanafCel.Tag = ""
                        BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                        Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name

                        If Scarabs(Inx).MyType = "Lion" Then
                            If Debugrun Then WriteLog("[DoMoveDownwardsStage4  punt 3] " & Scarabs(Inx).MyColor & " met Inx=" & Inx.ToString & " finishes.")
                            LionFinishes(Inx)
                        Else
                            If Debugrun Then WriteLog("[DoMoveDownwardsStage4  punt s2] " & Scarabs(Inx).MyColor & " met Inx=" & Inx.ToString & " finishes.")
                            ScarabFinishes(Inx)
                        End If

                        Log("------------------")
                        SwapPlayers()
                        Exit Sub

                    End If

                Else
                    Log(PlayerSequence(CurrentPlayer).myAlias & " reaches the tail of the Snake.")

                    'De speler gaat met zijn scarab naar zijn Village

                    MoveFromA2B(VanafCel, BestemmingCel)
                    VanafCel.Tag = ""

                    'system sleep is handig om de animatie zichtbaar te maken
                    System.Threading.Thread.Sleep(500)
                    Log(PlayerSequence(CurrentPlayer).myAlias & " moves back into the Village")

                    'pion naar Village
                    '-----------------
                    VanafCel = BestemmingCel
                    BestemmingCel = FrmMain.Controls(Scarabs(Inx).MyVillageLocation)
                    If Debugrun Then WriteLog("[BestemmingCel 4-15] " & Cel)
                    MoveFromA2B(VanafCel, BestemmingCel)

                    'werk records van de scarab bij
                    VanafCel.Tag = ""
                    BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                    Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name

                    If Scarabs(Inx).MyType = "Lion" Then
                        If Debugrun Then WriteLog("[DoMoveDownwardsStage4  punt 4] " & Scarabs(Inx).MyColor & " met Inx=" & Inx.ToString & " finishes.")
                        LionFinishes(Inx)
                    Else
                        If Debugrun Then WriteLog("[DoMoveDownwardsStage4  punt s2] " & Scarabs(Inx).MyColor & " met Inx=" & Inx.ToString & " finishes.")
                        ScarabFinishes(Inx)
                    End If

                    Log("------------------")
                    SwapPlayers()

                    Exit Sub
                End If

                'End cel<0
            End If

        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[DoMoveDownwardsStage4] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))

            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")
            MsgBox("[DoMoveDownwardsStage4] Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' controleert of een afgeronde lion de speler completeert, of de hele game
    ''' </summary>
    ''' <param name="Inx"></param>
    ''' <remarks></remarks>
    Sub LionFinishes(ByVal Inx As Integer)
        ' Called after a lion reaches its village in stage 4. It records the player's finishing
        ' rank and marks the player finished when every scarab is home and the lion sits in its
        ' village slot. The game can then end in three ways: all players finished,
        ' AllLionsHaveFinished reports True, or the count test on all scarabs holds. Most of the
        ' state written belongs to CurrentPlayer, so the arriving lion must belong to the player
        ' whose turn it is.
        Try

            Dim pbPlayers As PictureBox
            Dim PawnsInVillage As Integer
            Dim HasFinished As Boolean
            Dim NextAvailablePosition As Integer
            Dim TotalPlayersFinished As Integer
            Dim Result As MsgBoxResult
            Dim i As Integer

            ' The lion's home slot is pb_, the lower-case colour, then _village_7; its Tag is not
            ' empty while a pawn sits there.
            pbPlayers = FrmMain.Controls("pb_" & LCase(Scarabs(Inx).MyColor) & "_village_7")
            ' Scarabs in the village and scarabs in a marble both count as home, and MaxScarabs of
            ' them are needed.
            PawnsInVillage = ScarabsInTheVillage(Scarabs(Inx).MyColor) + ScarabsInTheMarble(Scarabs(Inx).MyColor)

            HasFinished = False
            TotalPlayersFinished = 0
            NextAvailablePosition = 0
            Result = Nothing

            ' EndPosition becomes the highest rank handed out so far plus one. Ranks 0, 2, 1 and 0
            ' give this player 3; if every player still holds 0, this player gets 1.
            For i = 0 To PlayerSequence.Length - 1
                If PlayerSequence(i).EndPosition > NextAvailablePosition Then NextAvailablePosition = PlayerSequence(i).EndPosition
            Next
            NextAvailablePosition += 1

            PlayerSequence(CurrentPlayer).EndPosition = NextAvailablePosition

            'finished when alle pawns in the Village and Lion finished
            If PawnsInVillage = MaxScarabs And Not pbPlayers.Tag = "" Then
                PlayerSequence(CurrentPlayer).HasFinished = True
                HasFinished = True
                ' HasFinished stays True only if every player, this one included, has finished.
                For Each S In PlayerSequence
                    If Not S.HasFinished Then HasFinished = False : Exit For
                Next
            End If

            If HasFinished Then
                If Debugrun Then WriteLog("[LionFinishes] allhave finished, determine the winner")

                ' EndPositions is read right after DetermineTheWinner; entry 0 is treated as the
                ' winner, and each entry's PlayerInx indexes PlayerSequence.
                DetermineTheWinner()

                Dim Msg As String = "Game completed, the end positions are:" & vbCrLf & vbCrLf
                Msg &= "(Highest score wins. When scores are equal, the earlier one in wins)" & vbCrLf

                ' One line per place: RangWoord's text for i + 1 labels the place, and RangWoord's
                ' text for the stored Endposition gives the finishing order.
                For i = 0 To EndPositions.Length - 1
                    Msg &= RangWoord(i + 1) & " place: " & PlayerSequence(EndPositions(i).PlayerInx).myAlias _
                        & " Score:" & EndPositions(i).score & " and came in " & RangWoord(EndPositions(i).Endposition) & vbCrLf
                Next

                Log(PlayerSequence(EndPositions(0).PlayerInx).myAlias & " wins the Game.")

                Info(PlayerSequence(EndPositions(0).PlayerInx).myAlias & " wins the Game.")

                ' Idle makes every later SwapPlayers call return at once, so play stops. The
                ' crown, the inactive cast picture and the winner's scarab image show the result.
                GameStage = "Idle"
                FrmMain.arrow.Visible = False
                FrmMain.pb_crown.Visible = True
                FrmMain.pb_crown.BringToFront()
                FrmMain.pb_cast.Image = Graphics.pb_cast_inactive.Image
                ' The winner's picture is taken from the Graphics form by the name pb_, lower-case
                ' colour, _scarab_75x75.
                Dim Winnaar As PictureBox = Graphics.Controls("pb_" & LCase(PlayerSequence(EndPositions(0).PlayerInx).MyColor) & "_scarab_75x75")
                FrmMain.pb_scarab.Image = Winnaar.Image

                MsgBox(Msg, MsgBoxStyle.OkCancel, "Mehen says:")
            Else
                ' Second ending: when AllLionsHaveFinished reports True, the result is announced
                ' even if some players still have scarabs out.
                If AllLionsHaveFinished() Then
                    'all lions of all players are home, now determine the winner
                    DetermineTheWinner()
                    Log("All Lions have returned to the Village.")
                    Log("So the outcome of the game is now known.")

                    Dim Msg As String = "Game completed, the end positions are:" & vbCrLf & vbCrLf
                    Msg &= "(Highest score wins. When scores are equal, the earlier one in wins)" & vbCrLf

                    For i = 0 To EndPositions.Length - 1
                        Msg &= RangWoord(i + 1) & " place: " & PlayerSequence(EndPositions(i).PlayerInx).myAlias _
                            & " Score:" & EndPositions(i).score & " and came in " & RangWoord(EndPositions(i).Endposition) & vbCrLf
                    Next

                    Log(PlayerSequence(EndPositions(0).PlayerInx).myAlias & " wins the Game.")
                    Info(PlayerSequence(EndPositions(0).PlayerInx).myAlias & " wins the Game.")
                    MsgBox(Msg, MsgBoxStyle.OkCancel, "Mehen says:")

                    GameStage = "Idle"
                    FrmMain.arrow.Visible = False
                    FrmMain.pb_crown.Visible = True
                    FrmMain.pb_crown.BringToFront()
                    FrmMain.pb_cast.Image = Graphics.pb_cast_inactive.Image
                    Dim Winnaar As PictureBox = Graphics.Controls("pb_" & LCase(PlayerSequence(EndPositions(0).PlayerInx).MyColor) & "_scarab_75x75")
                    FrmMain.pb_scarab.Image = Winnaar.Image

                Else
                    ' Third ending: CountCasualties plus CountStage4SaveReturns equals MaxScarabs
                    ' times the number of players. Here the result is shown, but the player may
                    ' choose to carry on.
                    Dim CompletedGame = CountCasualties() + CountStage4SaveReturns()
                    If MaxScarabs * PlayerSequence.Length = CompletedGame Then
                        'all scarabs of all players are done, now determine the winner
                        DetermineTheWinner()
                        Log("All Scarabs have either reached safety or have been devoured.")
                        Log("So the outcome of the game is now known.")

                        Dim Msg As String = "Game completed, the end positions are:" & vbCrLf & vbCrLf
                        Msg &= "(Highest score wins. When scores are equal, the earlier one in wins)" & vbCrLf

                        For i = 0 To EndPositions.Length - 1
                            Msg &= RangWoord(i + 1) & " place: " & PlayerSequence(EndPositions(i).PlayerInx).myAlias _
                                & " Score:" & EndPositions(i).score & " and came in " & RangWoord(EndPositions(i).Endposition) & vbCrLf
                        Next

                        Log(PlayerSequence(EndPositions(0).PlayerInx).myAlias & " wins the Game.")

                        Msg &= vbCrLf & " Do you wish to continue anyway?"

                        Result = MsgBox(Msg, MsgBoxStyle.OkCancel, "Mehen says:")
                        ' Ok or Yes keeps the game running. Cancel, including closing the box,
                        ' sets Idle and shows the result as in the other two endings.
                        Select Case Result
                            Case MsgBoxResult.Ok
                            Case MsgBoxResult.Yes
                            Case Else
                                GameStage = "Idle"
                                Info(PlayerSequence(EndPositions(0).PlayerInx).myAlias & " wins the Game.")
                                FrmMain.arrow.Visible = False
                                FrmMain.pb_crown.Visible = True
                                FrmMain.pb_crown.BringToFront()
                                FrmMain.pb_cast.Image = Graphics.pb_cast_inactive.Image
                                Dim Winnaar As PictureBox = Graphics.Controls("pb_" & LCase(PlayerSequence(EndPositions(0).PlayerInx).MyColor) & "_scarab_75x75")
                                FrmMain.pb_scarab.Image = Winnaar.Image
                        End Select

                    End If

                End If
            End If

        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[LionFinishes] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))

            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")
            MsgBox("[LionFinishes] Error: " & ex.Message)
        End Try
    End Sub

    Sub ScarabFinishes(ByVal Inx As Integer)
        Try

            Dim pbPlayers As PictureBox
            Dim PawnsInVillage As Integer
            Dim HasFinished As Boolean

            ' Same completion test as LionFinishes, run when a scarab reaches its village in stage
            ' 4. It assigns no rank and announces nothing; it calls DetermineTheWinner once every
            ' player has finished. It marks CurrentPlayer, not the pawn's owner, so it relies on
            ' the scarab belonging to the player whose turn it is.
            pbPlayers = FrmMain.Controls("pb_" & LCase(Scarabs(Inx).MyColor) & "_village_7")
            PawnsInVillage = ScarabsInTheVillage(Scarabs(Inx).MyColor) + ScarabsInTheMarble(Scarabs(Inx).MyColor)

            HasFinished = False
            'finished when alle pawns in the Village and Lion finished
            If PawnsInVillage = MaxScarabs And Not pbPlayers.Tag = "" Then
                PlayerSequence(CurrentPlayer).HasFinished = True
                HasFinished = True
                For Each S In PlayerSequence
                    If Not S.HasFinished Then HasFinished = False : Exit For
                Next
            End If

            If HasFinished Then
                DetermineTheWinner()
            End If

        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[ScarabFinishes] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))

            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")
            MsgBox("[ScarabFinishes] Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Als een scarab terugstoot naar de Village dan mag dat bij alle spelsoorten
    ''' </summary>
    ''' <remarks></remarks>
    Sub DoMoveUpWardsStage3(Optional ByVal Inx As Integer = -1)

        ' Stage 3 move up towards the well. As in stage 4, the steps run in order: a lion in its
        ' village slot, then Check4ScarabsInVillage, then the pick, then the picked pawn moves.
        ' Lions move at double the die value in this stage, both when leaving the village and on
        ' the track.
        If Debugrun Then WriteLog("[DoMoveUpWardsStage3] start voor " & PlayerSequence(CurrentPlayer).myAlias)

        Try
            Dim ScarabInx As Integer = -1
            Dim BestemmingCel As PictureBox = Nothing
            Dim VanafCel As PictureBox = Nothing
            Dim WatTeruggestoten As PictureBox = Nothing
            Dim Village As PictureBox = Nothing
            Dim OpTeHefpionKleur As String = ""
            Dim OpTeHefpionType As String = ""
            Dim Cel As Integer
            ' Die.Tag is text; assigning it to the Integer converts it.
            Cel = FrmMain.Die.Tag
            Dim LionCelNummer As Integer

            If Inx <> -1 Then ComputerNoGoMoves &= ";" & Inx

            ' The lion's village slot is the box pb_, lower-case colour, _village_7. A non-empty
            ' Tag means the lion is at home and leaves first.
            Village = FrmMain.Controls("pb_" & LCase(PlayerSequence(CurrentPlayer).MyColor) & "_village_7")
            If Not Village.Tag = "" Then
                '1. kijken of speler een Lion in de Village heeft.
                'lees Lion uit de village
                VanafCel = Village

                Log(PlayerSequence(CurrentPlayer).MyColor & " Lion leaves the village at double speed. ")

                ' The landing cell is 2 times the die value minus 1: a throw of 2 lands on c3, 3
                ' on c5, 6 on c11. A one never reaches this handler because ProcessThisTurn banks
                ' it first.
                LionCelNummer = -1 + 2 * Cel
                BestemmingCel = FrmMain.Controls("c" & LionCelNummer.ToString)
                If Not BestemmingCel.Tag = "" Then
                    'nieuwe positie is bezet, tegenstander kan het een Lion of Scarab zijn
                    'kijken wat er op staat een Scarab of een Lion
                    ScarabInx = GetScarabOnFieldByTag(BestemmingCel.Tag)

                    OpTeHefpionKleur = Scarabs(ScarabInx).MyColor
                    OpTeHefpionType = Scarabs(ScarabInx).MyType

                    ' Any opposing pawn, scarab or lion, is knocked back by the leaving lion. When
                    ' the occupant is the player's own, no branch here acts and control continues
                    ' to the village-scarab check below.
                    If Not OpTeHefpionKleur = PlayerSequence(CurrentPlayer).MyColor Then
                        '1. Slaan
                        WatTeruggestoten = ThrowBackWards(ScarabInx)

                        Log("Destination for " & PlayerSequence(CurrentPlayer).MyColor & " lion is occupied by a " & OpTeHefpionKleur & " " & OpTeHefpionType)

                        ' The slot name is the lion's key, so this finds the lion's index for
                        ' Shoot and for the record update.
                        Inx = GetScarabOnFieldByTag("pb_" & LCase(PlayerSequence(CurrentPlayer).MyColor) & "_village_7")
                        Shoot(Inx, BestemmingCel)

                        Log("It is knocked backwards.")

                        MoveFromA2B(BestemmingCel, WatTeruggestoten)

                        'werk records van de scarab bij
                        WatTeruggestoten.Tag = Scarabs(ScarabInx).MyVillageLocation
                        Scarabs(ScarabInx).MyCurrentLocation = WatTeruggestoten.Name

                        System.Threading.Thread.Sleep(500)

                        Log("Moving Lion to new destination")
                        Log("------------------")

                        MoveFromA2B(VanafCel, BestemmingCel)

                        'werk records van de Lion bij
                        BestemmingCel.Tag = "pb_" & LCase(PlayerSequence(CurrentPlayer).MyColor) & "_village_7"
                        VanafCel.Tag = ""

                        Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name
                        SwapPlayers()
                        Exit Sub
                    End If
                    'einde Leeuw slaat een scarab terug
                Else
                    'cel is leeg

                    Log("Moving Lion to new destination")
                    Log("------------------")

                    MoveFromA2B(VanafCel, BestemmingCel)

                    'werk records van de Lion bij
                    Inx = GetScarabOnFieldByTag("pb_" & LCase(PlayerSequence(CurrentPlayer).MyColor) & "_village_7")
                    ' The Tag is set to the slot name, which equals the lion's MyVillageLocation
                    ' because the lookup above matched on it.
                    BestemmingCel.Tag = "pb_" & LCase(PlayerSequence(CurrentPlayer).MyColor) & "_village_7"
                    VanafCel.Tag = ""
                    Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name
                    SwapPlayers()
                    Exit Sub
                End If
            End If

            'kijken of speler een Scarab in de Village heeft.
            Dim VillageReply As Integer = Check4ScarabsInVillage()        'kijkt ook naar slaan in versie
            ' The reply decides the flow: 0 continues to the pick step, 1 passes the turn and
            ' leaves, 2 leaves without passing the turn.
            If Debugrun Then WriteLog("[DoMoveUpWardsStage3] Check4ScarabsInVillage komt terug met reply= " & VillageReply)
            Select Case VillageReply
                Case 0              'geen scarabs, ga verder met flow
                    If Debugrun Then WriteLog("[DoMoveUpWardsStage3] Check4ScarabsInVillage returned 0=ga verder met flow")
                Case 1              '1=Swapplayers en goto exit
                    If Debugrun Then WriteLog("[DoMoveUpWardsStage3] Check4ScarabsInVillage returned 1=Swapplayers en goto exit")
                    SwapPlayers()
                    Exit Sub
                Case 2              '2=Goto exit
                    If Debugrun Then WriteLog("[DoMoveUpWardsStage3] Check4ScarabsInVillage returned 2=Goto exit")
                    Exit Sub
            End Select

            ' Same pick-and-recurse step as in stage 4.
            If Inx = -1 Then
                Info("Please choose desired pawn to move.")
                Log(PlayerSequence(CurrentPlayer).myAlias & " please choose desired pawn to move.")
                Application.DoEvents()

                Wait4Player2SelectPawn()
                If Not AppClosing And Not ScarabInxClicked = -1 Then
                    DoMoveUpWardsStage3(ScarabInxClicked)
                End If
                Exit Sub
            End If

            VanafCel = FrmMain.Controls(Scarabs(Inx).MyCurrentLocation)
            Dim Pion As Integer = 0

            If Scarabs(Inx).MyType = "Lion" Then
                Log("Player selected a Lion, they go twice as fast, Die value is doubled.")
                ' Lions double the die value here: a lion on c20 throwing 4 goes to c28, a scarab
                ' to c24.
                Cel = CInt(Scarabs(Inx).MyCurrentLocation.Replace("c", "")) + (2 * CInt(FrmMain.Die.Tag))
            Else
                Cel = CInt(Scarabs(Inx).MyCurrentLocation.Replace("c", "")) + CInt(FrmMain.Die.Tag)
            End If

            ' 57 or more means the pawn reaches or passes the head. TryEnterTheWell decides, and
            ' its reply is handled with the same three codes as above. The Exit Sub after the
            ' Select keeps a reply of 0 from reaching the track move below, so a pawn at the head
            ' is never moved by that code.
            If Cel >= 57 Then           'de Scarab betreedt de Well

                Pion = TryEnterTheWell(Cel, Inx)
                Select Case Pion
                    Case 0
                        If Debugrun Then WriteLog("[DoMoveUpWardsStage3] Access2TheWell returned 0=ga verder met flow")
                    Case 1
                        If Debugrun Then WriteLog("[DoMoveUpWardsStage3] Access2TheWell returned 1=Swapplayers en goto exit")
                        SwapPlayers()
                        Exit Sub
                    Case 2
                        If Debugrun Then WriteLog("[DoMoveUpWardsStage3] Access2TheWell returned 2=Goto exit")
                        Exit Sub
                End Select
                Exit Sub
            End If

            ' Below 57 the landing cell is a track box.
            BestemmingCel = FrmMain.Controls("c" & Cel.ToString)
            If Not BestemmingCel.Tag = "" Then
                'nieuwe positie is bezet, tegenstander kan het een Lion of Scarab zijn
                'kijken wat er op staat een Scarab of een Lion
                ScarabInx = GetScarabOnFieldByTag(BestemmingCel.Tag)

                OpTeHefpionKleur = Scarabs(ScarabInx).MyColor
                OpTeHefpionType = Scarabs(ScarabInx).MyType

                'lion botst op lion
                If (Scarabs(Inx).MyType = "Lion" And Scarabs(ScarabInx).MyType = "Lion") Or
                    (Scarabs(Inx).MyType = "Lion" And Scarabs(ScarabInx).MyType = "Scarab" And Not Scarabs(Inx).MyColor = OpTeHefpionKleur) Then
                    'een lion botst op een andere lion of op een scarab
                    Log("Destination occupied by " & OpTeHefpionKleur & " " & OpTeHefpionType)

                    ' This is the branch where a lion captures in stage 3. The occupant is knocked
                    ' back, not eaten as in stage 4, and the lion takes the cell.
                    Log(PlayerSequence(CurrentPlayer).MyColor & " Lion knocks the " & OpTeHefpionKleur & " " & OpTeHefpionType & " Backwards.")

                    Shoot(Inx, BestemmingCel)

                    WatTeruggestoten = ThrowBackWards(ScarabInx)

                    MoveFromA2B(BestemmingCel, WatTeruggestoten)

                    'werk records van de bestemming scarab  bij
                    WatTeruggestoten.Tag = Scarabs(ScarabInx).MyVillageLocation
                    Scarabs(ScarabInx).MyCurrentLocation = WatTeruggestoten.Name

                    'Move Scarab To destination
                    '-------------------------
                    'system sleep is handig om de animatie zichtbaar te maken
                    System.Threading.Thread.Sleep(500)

                    Log(PlayerSequence(CurrentPlayer).MyColor & " Lion moves to new destination towards the Well.")
                    Log("------------------")

                    MoveFromA2B(VanafCel, BestemmingCel)

                    'werk records van de Lion bij
                    VanafCel.Tag = ""
                    BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                    Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name

                    SwapPlayers()
                    Exit Sub
                End If
                'end lion botst op lion

                'scarab botst op lion
                'stuur speler terug
                If Scarabs(Inx).MyType = "Scarab" And Scarabs(ScarabInx).MyType = "Lion" Then
                    'een scarab komt op een lion
                    Log("Destination occupied by a Lion")

                    ' A scarab may never land on a lion in this stage.
                    Log(PlayerSequence(CurrentPlayer).MyColor & " Scarab cannot move to the Lion's position.")
                    If CountPawnsThatCanMove() >= 1 Then
                        Info("Please choose a different pawn to move.")
                        Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                        Application.DoEvents()

                        Wait4Player2SelectPawn()
                        If Not AppClosing And Not ScarabInxClicked = -1 Then
                            DoMoveUpWardsStage3(ScarabInxClicked)
                        End If
                        Exit Sub
                    Else
                        Log(PlayerSequence(CurrentPlayer).MyColor & " Scarab cannot move to the Lion's position.")
                        Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and loses his turn.")
                        Log("------------------")
                        SwapPlayers()
                        Exit Sub
                    End If
                End If

                'scarab of lion botst op scarab van eigen kleur en mag niet verplaatst worden
                If Scarabs(ScarabInx).MyType = "Scarab" Then
                    '4 scarab of lion botst op scarab van eigen kleur en mag niet verplaatst worden
                    If OpTeHefpionKleur = Scarabs(Inx).MyColor Then
                        ' Reached when a lion or a scarab would land on an own scarab.
                        Log("Destination already occupied by a " & OpTeHefpionKleur & "  Scarab.")
                        Log(PlayerSequence(CurrentPlayer).MyColor & " " & Scarabs(Inx).MyType & " cannot move to new destination.")
                        If CountPawnsThatCanMove() >= 1 Then
                            Info("Please choose a different pawn to move.")
                            Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                            Application.DoEvents()

                            Wait4Player2SelectPawn()
                            If Not AppClosing And Not ScarabInxClicked = -1 Then
                                DoMoveUpWardsStage3(ScarabInxClicked)
                            End If
                            Exit Sub
                        Else
                            Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and loses his turn.")
                            Log("------------------")
                            SwapPlayers()
                            Exit Sub
                        End If
                    End If
                End If
                'einde scarab botst op scarab en mag niet verplaatst worden

                'scarab botst op scarab van tegenstander en mag wel verplaatst worden
                If Scarabs(Inx).MyType = "Scarab" And Scarabs(ScarabInx).MyType = "Scarab" Then
                    '5 scarab botst op scarab, mag wel verplaatsen
                    If Not OpTeHefpionKleur = Scarabs(Inx).MyColor Then
                        'een scarab botst op een scarab en stoot ze terug
                        Log("Destination occupied by " & OpTeHefpionKleur & " " & OpTeHefpionType)
                        Log(PlayerSequence(CurrentPlayer).MyColor & " Scarab knocks the " & OpTeHefpionKleur & " " & OpTeHefpionType & " Backwards.")

                        WatTeruggestoten = ThrowBackWards(ScarabInx)

                        Shoot(Inx, BestemmingCel)
                        MoveFromA2B(BestemmingCel, WatTeruggestoten)

                        'werk records van de bestemming scarab  bij
                        WatTeruggestoten.Tag = Scarabs(ScarabInx).MyVillageLocation
                        Scarabs(ScarabInx).MyCurrentLocation = WatTeruggestoten.Name

                        'Move Scarab To destination
                        '-------------------------
                        'system sleep is handig om de animatie zichtbaar te maken
                        System.Threading.Thread.Sleep(500)

                        Log(PlayerSequence(CurrentPlayer).MyColor & " Scarab moves to new destination towards the Well.")
                        Log("------------------")

                        MoveFromA2B(VanafCel, BestemmingCel)

                        'werk records van de scarab bij
                        VanafCel.Tag = ""
                        BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                        Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name

                        SwapPlayers()
                        Exit Sub
                    End If
                    'einde een scarab botst op een scarab en stoot ze terug
                End If
                'einde scarab botst op scarab en stoot ze terug

            Else
                'nieuwe cel is leeg scarab kan verplaatst worden
                Log(Scarabs(Inx).MyType & " moves to new destination towards the Well.")
                Log("Turn goes to the next player.")
                Log("------------------")
                MoveFromA2B(VanafCel, BestemmingCel)

                'werk records van de scarab bij
                VanafCel.Tag = ""
                BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name

                SwapPlayers()
                Exit Sub
            End If

        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[DoMoveUpWardsStage3] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))

            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")
            MsgBox("[DoMoveUpWardsStage3] Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' De speler gaat achteruit naar de bron
    ''' </summary>
    ''' <remarks></remarks>
    Sub DoMoveDownWardsStage2(Optional ByVal Inx As Integer = -1)

        ' Stage 2 move back down towards the village. A scarab in the well must come out first, at
        ' a cost of four saved ones. The picked pawn then moves back, and past c0 it goes into its
        ' village. No finishing check runs in this stage.
        If Debugrun Then WriteLog("[DoMoveDownWardsStage2] start voor " & PlayerSequence(CurrentPlayer).myAlias & " Inx=" & Inx.ToString)

        Try
            Dim ScarabInx As Integer = -1
            Dim BestemmingCel As PictureBox = Nothing
            Dim VanafCel As PictureBox = Nothing
            Dim WatTeruggestoten As PictureBox = Nothing
            Dim OpTeHefpionKleur As String = ""
            Dim OpTeHefpionType As String = ""
            Dim Cel As Integer = 0

            If ScarabsInTheWell(PlayerSequence(CurrentPlayer).MyColor) <> 0 And Inx = -1 Then
                ' Same exit cell as stage 4: 58 minus the die value, so a throw of 5 gives c53.
                Cel = 58 - CInt(FrmMain.Die.Tag)            'vanaf 58 cellen wegtrekken

                Log(PlayerSequence(CurrentPlayer).myAlias & " needs to pay 4 Saved Ones in order to leave the Well.")
                ' Unlike stage 4, a player short of ones is prompted here at once, and the handler
                ' recurses with the chosen pawn.
                If GetOnes(PlayerSequence(CurrentPlayer).MyColor) < 4 Then
                    If CountPawnsThatCanMove() >= 1 Then
                        Log(PlayerSequence(CurrentPlayer).myAlias & " has not enough Ones to leave the Well.")
                        Info("Please choose a different pawn to move.")
                        Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different Scarab.")
                        Application.DoEvents()

                        Wait4Player2SelectPawn()
                        If Not AppClosing And Not ScarabInxClicked = -1 Then
                            DoMoveDownWardsStage2(ScarabInxClicked)
                        End If
                        Exit Sub
                    Else
                        Log(PlayerSequence(CurrentPlayer).myAlias & " has not enough Ones to leave the Well.")
                        Log(PlayerSequence(CurrentPlayer).myAlias & " has no other Scrababs that can move.")
                        Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and looses the turn.")
                        Log("------------------")
                        SwapPlayers()
                        Exit Sub
                    End If

                Else
                    'kijken of speler scarab heeft in de well
                    Inx = GetInxFromScarabInWell(PlayerSequence(CurrentPlayer).MyColor)


                    If Inx <> -1 Then
                        Log(PlayerSequence(CurrentPlayer).myAlias & " has a Scarab in the Well that has to move.")
                        VanafCel = FrmMain.Controls(Scarabs(Inx).MyWellocation)
                        ' The exit cell comes from Cel, computed before the ones check.
                        BestemmingCel = FrmMain.Controls("c" & Cel)

                        'eerste geval bestemming is bezet met pion
                        If Not BestemmingCel.Tag = "" Then
                            ScarabInx = GetScarabOnFieldByTag(BestemmingCel.Tag)

                            OpTeHefpionKleur = Scarabs(ScarabInx).MyColor
                            OpTeHefpionType = Scarabs(ScarabInx).MyType

                            'de bestemming is bezet, komt er een leeuw of een scarab op te staan.
                            If OpTeHefpionType = "Lion" Then
                                'Lion is op weg terug, je kan hem niet verslaan of stoten.
                                If CountPawnsThatCanMove() >= 1 Then
                                    Log("Destination from the Well occupied by " & OpTeHefpionKleur & " " & OpTeHefpionType)
                                    Info("Please choose a different pawn to move.")
                                    Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                                    Application.DoEvents()

                                    Wait4Player2SelectPawn()
                                    If Not AppClosing And Not ScarabInxClicked = -1 Then
                                        DoMoveDownWardsStage2(ScarabInxClicked)
                                    End If
                                    Exit Sub
                                Else
                                    Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and looses the turn.")
                                    Log("------------------")
                                    SwapPlayers()
                                    Exit Sub
                                End If
                            Else
                                If OpTeHefpionKleur = PlayerSequence(CurrentPlayer).MyColor Then
                                    'geen verslaan, wissel van speler
                                    Log("Destination from the Well occupied by players own Scarab.")
                                    If CountPawnsThatCanMove() >= 1 Then
                                        Info("Please choose a different pawn to move.")
                                        Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                                        Application.DoEvents()

                                        Wait4Player2SelectPawn()
                                        If Not AppClosing And Not ScarabInxClicked = -1 Then
                                            DoMoveDownWardsStage2(ScarabInxClicked)
                                        End If
                                        Exit Sub
                                    Else
                                        Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and looses the turn.")
                                        Log("------------------")
                                        SwapPlayers()
                                        Exit Sub
                                    End If

                                End If
                            End If

                            ' Lion and own-colour occupants have left with Exit Sub above, so only
                            ' an opposing scarab remains here.
                            If Not OpTeHefpionKleur = PlayerSequence(CurrentPlayer).MyColor Then
                                'terugstoten
                                WatTeruggestoten = ThrowBackWards(ScarabInx)

                                Shoot(Inx, BestemmingCel)
                                Log("Destination occupied by a " & OpTeHefpionKleur & " Scarab, it is knocked backwards.")

                                Application.DoEvents()
                                If Debugrun Then WriteLog("[BestemmingCel 1] " & Cel)
                                MoveFromA2B(BestemmingCel, WatTeruggestoten)

                                System.Threading.Thread.Sleep(500)

                                'werk records van de Opponents Scarab bij
                                WatTeruggestoten.Tag = Scarabs(ScarabInx).MyVillageLocation
                                Scarabs(ScarabInx).MyCurrentLocation = WatTeruggestoten.Name

                                ' The ones are paid after the occupant is gone, so a blocked exit
                                ' costs nothing.
                                Log(PlayerSequence(CurrentPlayer).myAlias & " pays 4 Ones in order to leave the Well")
                                Add2Ones(-4, PlayerSequence(CurrentPlayer).MyColor)

                                Log(Scarabs(Inx).MyColor & " moves out of the Well and heads back to the Village.")
                                'move players scarab to destination from well
                                '------------------------
                                If Debugrun Then WriteLog("[BestemmingCel 2] " & Cel)
                                MoveFromA2B(VanafCel, BestemmingCel)

                                'werk records van de scarab bij
                                VanafCel.Tag = ""
                                BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                                Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name

                                Log("------------------")

                                SwapPlayers()
                                Exit Sub
                            End If

                        Else
                            'cel is leeg

                            'move players scarab to destination from well
                            '------------------------
                            Log(PlayerSequence(CurrentPlayer).myAlias & " pays 4 Ones in order to leave the Well")
                            Add2Ones(-4, PlayerSequence(CurrentPlayer).MyColor)

                            Log(Scarabs(Inx).MyColor & " moves out of the Well and heads back towards the Village.")
                            If Debugrun Then WriteLog("[BestemmingCel 3] " & Cel)
                            MoveFromA2B(VanafCel, BestemmingCel)

                            'werk records van de scarab bij
                            VanafCel.Tag = ""
                            BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                            Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name

                            Log("------------------")

                            SwapPlayers()

                            Exit Sub


                        End If
                    End If
                End If

            End If
            '----------------Einde Scarab uit de WELL komt---------

            If Inx = -1 Then
                Info("Please choose desired pawn to move.")
                Log(PlayerSequence(CurrentPlayer).myAlias & " please choose desired pawn to move.")
                Application.DoEvents()

                Wait4Player2SelectPawn()
                If Not AppClosing And Not ScarabInxClicked = -1 Then
                    DoMoveDownWardsStage2(ScarabInxClicked)
                End If
                Exit Sub
            End If

            'Dit is een Scarab
            Cel = CInt(Scarabs(Inx).MyCurrentLocation.Replace("c", "")) - CInt(FrmMain.Die.Tag)


            ' Same three cases as stage 4: a track cell, exactly c0, or below it with an
            ' overscore. Lions are not doubled here either, and in this stage any lion on the
            ' landing cell blocks the move.
            If Cel > 0 Then
                VanafCel = FrmMain.Controls(Scarabs(Inx).MyCurrentLocation)
                BestemmingCel = FrmMain.Controls("c" & Cel)

                'eerste geval bestemming is bezet met pion
                If Not BestemmingCel.Tag = "" Then
                    'de bestemming is bezet, komt er een leeuw of een scarab op te staan.
                    ScarabInx = GetScarabOnFieldByTag(BestemmingCel.Tag)

                    OpTeHefpionKleur = Scarabs(ScarabInx).MyColor
                    OpTeHefpionType = Scarabs(ScarabInx).MyType


                    'geen scarab veroveren door een leeuw
                    If OpTeHefpionType = "Lion" Then
                        'de bestemming is bezet, door een Lion

                        Log("Destination occupied by a " & OpTeHefpionKleur & " lion, Scarab cannot move.")

                        If CountPawnsThatCanMove() >= 1 Then
                            Info("Please choose a different pawn to move.")
                            Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                            Application.DoEvents()

                            Wait4Player2SelectPawn()
                            If Not AppClosing And Not ScarabInxClicked = -1 Then
                                DoMoveDownWardsStage2(ScarabInxClicked)
                            End If
                            Exit Sub
                        Else
                            Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and looses the turn.")
                            Log("------------------")
                            SwapPlayers()
                            Exit Sub
                        End If
                    End If

                    ' An own scarab on the landing cell blocks the move; the player picks again or
                    ' loses the turn.
                    If OpTeHefpionKleur = PlayerSequence(CurrentPlayer).MyColor Then
                        'een scarab bevindt zich op een eigen Scarab, dit mag dus niet, je moet wat anders doen.

                        Log("Destination occupied by players own Scarab.")

                        If CountPawnsThatCanMove() >= 1 Then
                            Info("Please choose a different pawn to move.")
                            Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                            Application.DoEvents()

                            Wait4Player2SelectPawn()
                            If Not AppClosing And Not ScarabInxClicked = -1 Then
                                DoMoveDownWardsStage2(ScarabInxClicked)
                            End If
                            Exit Sub
                        Else
                            Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and looses the turn.")
                            Log("------------------")
                            SwapPlayers()
                            Exit Sub
                        End If
                    End If

                    If Not OpTeHefpionKleur = PlayerSequence(CurrentPlayer).MyColor Then
                        'Een scarab die op zijn weg terug een scarab van een tegenstander tegenkomt, stoot die terug
                        WatTeruggestoten = ThrowBackWards(ScarabInx)

                        Shoot(Inx, BestemmingCel)
                        Log("Destination occupied by a " & OpTeHefpionKleur & " Scarab, it is knocked backwards.")

                        Application.DoEvents()
                        If Debugrun Then WriteLog("[BestemmingCel 4] " & Cel)
                        MoveFromA2B(BestemmingCel, WatTeruggestoten)

                        System.Threading.Thread.Sleep(500)

                        'werk records van de Opponents Scarab bij
                        WatTeruggestoten.Tag = Scarabs(ScarabInx).MyVillageLocation
                        Scarabs(ScarabInx).MyCurrentLocation = WatTeruggestoten.Name

                        Log(PlayerSequence(CurrentPlayer).myAlias & " moves to new position back towards the Village")

                        'Move Scarab To destination
                        '-------------------------
                        If Debugrun Then WriteLog("[BestemmingCel 5] " & Cel)
                        MoveFromA2B(VanafCel, BestemmingCel)

                        'werk records van de scarab bij
                        VanafCel.Tag = ""
                        BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                        Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name

                        Log("------------------")
                        SwapPlayers()
                        Exit Sub
                    End If

                Else
                    'cel is leeg,  doe de zet
                    Log(PlayerSequence(CurrentPlayer).myAlias & " moves to new position back towards the Village")

                    If Debugrun Then WriteLog("[BestemmingCel 6] " & Cel)
                    MoveFromA2B(VanafCel, BestemmingCel)

                    'werk records van de scarab bij
                    VanafCel.Tag = ""
                    BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                    Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name

                    'Cel is gevuld
                    Log("------------------")
                    SwapPlayers()
                    Exit Sub
                End If

            ElseIf Cel = 0 Then


                ' Exact landing on c0: the pawn passes through c0 into its village with the same
                ' two-leg animation as stage 4, but no finishing check follows.
                VanafCel = FrmMain.Controls(Scarabs(Inx).MyCurrentLocation)
                BestemmingCel = FrmMain.c0

                'eerste geval bestemming is bezet met pion
                If Not BestemmingCel.Tag = "" Then
                    'De bestemming is bezet, komt er een leeuw of een scarab
                    ScarabInx = GetScarabOnFieldByTag(BestemmingCel.Tag)

                    OpTeHefpionKleur = Scarabs(ScarabInx).MyColor
                    OpTeHefpionType = Scarabs(ScarabInx).MyType

                    'geen scarab veroveren door een leeuw
                    If OpTeHefpionType = "Lion" Then
                        'de bestemming is bezet, door een Lion

                        Log("Destination occupied by a " & OpTeHefpionKleur & " lion, Scarab cannot move.")

                        If CountPawnsThatCanMove() >= 1 Then
                            Info("Please choose a different pawn to move.")
                            Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                            Application.DoEvents()

                            Wait4Player2SelectPawn()
                            If Not AppClosing And Not ScarabInxClicked = -1 Then
                                DoMoveDownWardsStage2(ScarabInxClicked)
                            End If
                            Exit Sub
                        Else
                            Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and looses the turn.")
                            Log("------------------")
                            SwapPlayers()
                            Exit Sub
                        End If
                    End If


                    If OpTeHefpionKleur = PlayerSequence(CurrentPlayer).MyColor Then
                        'een scarab bevindt zich op een eigen Scarab, dit mag dus niet, je moet wat anders doen.

                        Log("Destination occupied by players own Scarab.")

                        If CountPawnsThatCanMove() >= 1 Then
                            Info("Please choose a different pawn to move.")
                            Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                            Application.DoEvents()

                            Wait4Player2SelectPawn()
                            If Not AppClosing And Not ScarabInxClicked = -1 Then
                                DoMoveDownWardsStage2(ScarabInxClicked)
                            End If
                            Exit Sub
                        Else
                            Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and looses the turn.")
                            Log("------------------")
                            SwapPlayers()
                            Exit Sub
                        End If
                    End If

                    If Not OpTeHefpionKleur = PlayerSequence(CurrentPlayer).MyColor Then
                        'Een scarab die op zijn weg terug een scarab van een tegenstander tegenkomt, stoot die terug
                        WatTeruggestoten = ThrowBackWards(ScarabInx)

                        Shoot(Inx, BestemmingCel)
                        Log("Destination occupied by a " & OpTeHefpionKleur & " Scarab, it is knocked backwards.")

                        Application.DoEvents()
                        If Debugrun Then WriteLog("[BestemmingCel 4] " & Cel)
                        MoveFromA2B(BestemmingCel, WatTeruggestoten)

                        System.Threading.Thread.Sleep(500)

                        'werk records van de Opponents Scarab bij
                        WatTeruggestoten.Tag = Scarabs(ScarabInx).MyVillageLocation
                        Scarabs(ScarabInx).MyCurrentLocation = WatTeruggestoten.Name

                        Log(PlayerSequence(CurrentPlayer).myAlias & " reaches the tail of the Snake.")

                        'De speler gaat met zijn scarab naar zijn Village

                        VanafCel = FrmMain.Controls(Scarabs(Inx).MyCurrentLocation)
                        ' Cel is 0 here, so this is c0 again.
                        BestemmingCel = FrmMain.Controls("c" & Cel)

                        If Debugrun Then WriteLog("[BestemmingCel 7] " & Cel)
                        MoveFromA2B(VanafCel, BestemmingCel)

                        VanafCel.Tag = ""

                        'system sleep is handig om de animatie zichtbaar te maken
                        System.Threading.Thread.Sleep(500)
                        Log(PlayerSequence(CurrentPlayer).myAlias & " moves back into the Village")

                        'pion naar Village
                        '-----------------
                        VanafCel = BestemmingCel
                        BestemmingCel = FrmMain.Controls(Scarabs(Inx).MyVillageLocation)
                        If Debugrun Then WriteLog("[BestemmingCel 8] " & Cel)
                        MoveFromA2B(VanafCel, BestemmingCel)

                        'werk records van de scarab bij
                        VanafCel.Tag = ""
                        BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                        Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name


                        Log("------------------")
                        SwapPlayers()
                        Exit Sub
                    End If

                Else
                    'bestemming is leeg, Cel =0  Dit is het laatste stuk
                    Log(PlayerSequence(CurrentPlayer).myAlias & " reaches the tail of the Snake.")

                    'De speler gaat met zijn scarab naar zijn Village

                    VanafCel = FrmMain.Controls(Scarabs(Inx).MyCurrentLocation)
                    BestemmingCel = FrmMain.Controls("c" & Cel)

                    If Debugrun Then WriteLog("[BestemmingCel 7] " & Cel)
                    MoveFromA2B(VanafCel, BestemmingCel)

                    VanafCel.Tag = ""

                    'system sleep is handig om de animatie zichtbaar te maken
                    System.Threading.Thread.Sleep(500)
                    Log(PlayerSequence(CurrentPlayer).myAlias & " moves back into the Village")

                    'pion naar Village
                    '-----------------
                    VanafCel = BestemmingCel
                    BestemmingCel = FrmMain.Controls(Scarabs(Inx).MyVillageLocation)
                    If Debugrun Then WriteLog("[BestemmingCel 8] " & Cel)
                    MoveFromA2B(VanafCel, BestemmingCel)

                    'werk records van de scarab bij
                    VanafCel.Tag = ""
                    BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                    Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name

                    Log("------------------")
                    SwapPlayers()
                    Exit Sub
                End If
                'End cel=0
            Else
                Dim OverScore As Integer = Math.Abs(Cel)

                ' Overscore example: a pawn on c3 throwing 6 gives Cel = -3, so three saved ones
                ' are spent to land exactly.
                If GetOnes(PlayerSequence(CurrentPlayer).MyColor) < OverScore Then
                    Log(PlayerSequence(CurrentPlayer).myAlias & " needs exact score in order to reach the Village.")
                    Log(PlayerSequence(CurrentPlayer).myAlias & " has an overscore of " & OverScore.ToString)
                    Log(PlayerSequence(CurrentPlayer).myAlias & " has not enough Saved Ones to compensate.")

                    If CountPawnsThatCanMove() >= 1 Then
                        Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                        Info("Please choose a different pawn to move.")
                        Application.DoEvents()

                        Wait4Player2SelectPawn()
                        If Not AppClosing And Not ScarabInxClicked = -1 Then
                            DoMoveDownWardsStage2(ScarabInxClicked)
                        End If
                        Exit Sub
                    Else
                        Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and looses the turn.")
                        Log("------------------")
                        SwapPlayers()
                        Exit Sub
                    End If

                Else
                    BestemmingCel = FrmMain.c0

                    Log(PlayerSequence(CurrentPlayer).myAlias & " needs exact score in order to reach the Village.")
                    Log(PlayerSequence(CurrentPlayer).myAlias & " has an overscore of " & OverScore.ToString)
                    Log(PlayerSequence(CurrentPlayer).myAlias & " the overscore is compensated out of the saved Ones.")
                    If Debugrun Then WriteLog("overscore taken from " & PlayerSequence(CurrentPlayer).MyColor & " Ones is " & OverScore)

                    Add2Ones(-OverScore, PlayerSequence(CurrentPlayer).MyColor)

                    VanafCel = FrmMain.Controls(Scarabs(Inx).MyCurrentLocation)
                    If Not BestemmingCel.Tag = "" Then
                        ScarabInx = GetScarabOnFieldByTag(BestemmingCel.Tag)

                        OpTeHefpionKleur = Scarabs(ScarabInx).MyColor
                        OpTeHefpionType = Scarabs(ScarabInx).MyType


                        'geen scarab veroveren door een leeuw
                        If OpTeHefpionType = "Lion" Then
                            'de bestemming is bezet, door een Lion

                            Log("Destination occupied by a " & OpTeHefpionKleur & " lion, Scarab cannot move.")

                            If CountPawnsThatCanMove() >= 1 Then
                                Info("Please choose a different pawn to move.")
                                Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                                Application.DoEvents()

                                Wait4Player2SelectPawn()
                                If Not AppClosing And Not ScarabInxClicked = -1 Then
                                    DoMoveDownWardsStage2(ScarabInxClicked)
                                End If
                                Exit Sub
                            Else
                                Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and looses the turn.")
                                Log("------------------")
                                SwapPlayers()
                                Exit Sub
                            End If
                        End If

                        If OpTeHefpionKleur = PlayerSequence(CurrentPlayer).MyColor Then
                            'een scarab bevindt zich op een eigen Scarab, dit mag dus niet, je moet wat anders doen.

                            Log("Destination occupied by players own Scarab.")

                            If CountPawnsThatCanMove() >= 1 Then
                                Info("Please choose a different pawn to move.")
                                Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                                Application.DoEvents()

                                Wait4Player2SelectPawn()
                                If Not AppClosing And Not ScarabInxClicked = -1 Then
                                    DoMoveDownWardsStage2(ScarabInxClicked)
                                End If
                                Exit Sub
                            Else
                                Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and looses the turn.")
                                Log("------------------")
                                SwapPlayers()
                                Exit Sub
                            End If
                        End If

                        If Not OpTeHefpionKleur = PlayerSequence(CurrentPlayer).MyColor Then
                            'Een scarab die op zijn weg terug een scarab van een tegenstander tegenkomt, stoot die terug
                            WatTeruggestoten = ThrowBackWards(ScarabInx)

                            Shoot(Inx, BestemmingCel)
                            Log("Destination occupied by a " & OpTeHefpionKleur & " Scarab, it is knocked backwards.")

                            Application.DoEvents()
                            If Debugrun Then WriteLog("[BestemmingCel 4] " & Cel)

                            MoveFromA2B(BestemmingCel, WatTeruggestoten)

                            System.Threading.Thread.Sleep(500)

                            'werk records van de Opponents Scarab bij
                            WatTeruggestoten.Tag = Scarabs(ScarabInx).MyVillageLocation
                            Scarabs(ScarabInx).MyCurrentLocation = WatTeruggestoten.Name

                            Log(PlayerSequence(CurrentPlayer).myAlias & " reaches the tail of the Snake.")

                            'De speler gaat met zijn scarab naar zijn Village

                            VanafCel = FrmMain.Controls(Scarabs(Inx).MyCurrentLocation)
                            BestemmingCel = FrmMain.c0
                            If Debugrun Then WriteLog("[BestemmingCel 7] " & Cel)
                            MoveFromA2B(VanafCel, BestemmingCel)

                            VanafCel.Tag = ""

                            'system sleep is handig om de animatie zichtbaar te maken
                            System.Threading.Thread.Sleep(500)
                            Log(PlayerSequence(CurrentPlayer).myAlias & " moves back into the Village")

                            'pion naar Village
                            '-----------------
                            VanafCel = BestemmingCel
                            BestemmingCel = FrmMain.Controls(Scarabs(Inx).MyVillageLocation)

                            If Debugrun Then WriteLog("[BestemmingCel 8] " & Cel)
                            MoveFromA2B(VanafCel, BestemmingCel)

                            'werk records van de scarab bij
                            VanafCel.Tag = ""
                            BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                            Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name

                            Log("------------------")
                            SwapPlayers()
                            Exit Sub
                        End If
                    Else
                        Log(PlayerSequence(CurrentPlayer).myAlias & " reaches the tail of the Snake.")

                        'De speler gaat met zijn scarab naar zijn Village

                        MoveFromA2B(VanafCel, BestemmingCel)
                        VanafCel.Tag = ""

                        'system sleep is handig om de animatie zichtbaar te maken
                        System.Threading.Thread.Sleep(500)
                        Log(PlayerSequence(CurrentPlayer).myAlias & " moves back into the Village")

                        'pion naar Village
                        '-----------------
                        VanafCel = BestemmingCel
                        BestemmingCel = FrmMain.Controls(Scarabs(Inx).MyVillageLocation)
                        If Debugrun Then WriteLog("[BestemmingCel 8] " & Cel)
                        MoveFromA2B(VanafCel, BestemmingCel)

                        'werk records van de scarab bij
                        VanafCel.Tag = ""
                        BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                        Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name

                        Log("------------------")
                        SwapPlayers()
                    End If


                End If
                'End cel<0
            End If


        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[DoMoveDownWardsStage2] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))

            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")
            MsgBox("[DoMoveDownWardsStage2] Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' wacht totdat de speler een pawn heeft geselecteerd die mag bewegen
    ''' door een klik op een pbScarab
    ''' </summary> 
    ''' <remarks></remarks>
    Sub Wait4Player2SelectPawn()
        ' Blocks the calling move routine until a pawn is chosen, without leaving the UI thread.
        ' The loop keeps calling Application.DoEvents so clicks reach DoMouseDown, which sets
        ' ScarabSelected and ScarabInxClicked. For a computer player it makes the choice itself on
        ' the first pass. Callers read ScarabInxClicked afterwards, and -1 means no choice.
        Try
            ' ts measures how long this wait has lasted.
            Dim ts As New TimeSpan            'Verstreken tijd tussen start en nu

            Dim Begintijd As Date = Date.Now
            Dim Eindtijd As Date = Date.Now

            ' Waiting4Selection lets SetSelectPawnToegestaanJN highlight pawns. ScarabInxClicked
            ' is reset so a stale index from an earlier pick is never used.
            Waiting4Selection = True
            ScarabSelected = False
            ScarabInxClicked = -1
            ' ScarabSelected is set by DoMouseDown on a permitted left click, or below for a
            ' computer player.
            While Not ScarabSelected

                If PlayerSequence(CurrentPlayer).MyTypeOfPlayer = "Computer" Then
                    ' The computer's pick is added to ComputerNoGoMoves at once, so a later
                    ' CountPawnsThatCanMove in the same turn no longer counts it.
                    ComputerSelectPlayer()
                    ScarabSelected = True
                    ComputerNoGoMoves &= ";" & ScarabInxClicked
                    ' No pick means the computer has no move left. The turn is passed here, and
                    ' the caller's -1 test then skips the move.
                    If ScarabInxClicked = -1 Then
                        Log("No available move for Computer Opponent " & PlayerSequence(CurrentPlayer).myAlias)
                        Log("------------------")
                        Waiting4Selection = False
                        SwapPlayers()
                        Exit While
                    End If
                End If
                ' has appclosing been set ? then exit
                If AppClosing Then Exit While

                ' Date.Parse(Date.Now) sends the time through text, dropping fractions of a
                ' second. ts.Minutes is only the minutes part of the elapsed time, so the reminder
                ' shows from two full minutes on and the count restarts each hour.
                ts = Date.Parse(Date.Now).Subtract(Begintijd)
                If ts.Minutes > 1 Then
                    Info("Waiting for " & PlayerSequence(CurrentPlayer).myAlias & " to select a pawn")
                End If
                Application.DoEvents()
            End While
            ' When the form is closing, Waiting4Selection is left as it is and the caller's
            ' AppClosing test stops the move.
            If AppClosing Then Exit Sub

            Waiting4Selection = False

        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[Wait4Player2SelectPawn] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))

            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")
            MsgBox("[Wait4Player2SelectPawn] Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' DoMoveUpwardsStage1 moet worden uitgevoerd als een speler een scarab heeft geclickt en 
    ''' een worp bekend is. De scarab gaat in de richting van de Well.
    ''' </summary>
    ''' <param name="Inx"></param>
    ''' <remarks></remarks>

    Sub DoMoveUpwardsStage1(ByVal Inx As Integer)

        ' Stage 1 move of the picked pawn up towards the well. The landing cell is the current
        ' cell plus the die value, doubled for a lion. Reaching exactly c57 sends the pawn on into
        ' its well box; going past c57 is allowed only if saved ones cover the excess.
        If Debugrun Then WriteLog("[DoMoveUpwardsStage1] for " & PlayerSequence(CurrentPlayer).myAlias & " with Inx=" & Inx.ToString)
        'Inx bevat informatie welke pion is aangesproken
        'haal record op uit Scarab met InX

        Try
            Dim VanafCel As PictureBox = FrmMain.Controls(Scarabs(Inx).MyCurrentLocation)
            Dim Parkeergarage As PictureBox = FrmMain.Parkeer
            ' The location text loses its c and is converted implicitly, so the pawn must stand on
            ' a track cell.
            Dim Start As Integer = Scarabs(Inx).MyCurrentLocation.Replace("c", "")
            Dim Pion As Integer = Inx                           'welke pion van welke kleur beweegt
            Dim SoortPion As String = Scarabs(Pion).MyType

            Dim WatTeruggestoten As PictureBox = Nothing
            Dim OpTeHefpion = -1
            Dim OpTeHefpionKleur As String = ""
            Dim OpTeHefpionType As String = ""
            Dim BestemmingCel As PictureBox = Nothing

            ' Die.Tag is text; the Integer declaration converts it.
            Dim Worp As Integer = FrmMain.Die.Tag
            'using a lion, moving twice as fast, so die value is doubled
            Dim Cel As Integer = Start + Worp

            If Scarabs(Inx).MyType = "Lion" Then
                Log("Player selected a Lion, they go twice as fast, Die value is doubled.")
                Cel = Start + 2 * Worp
            End If
            Log(PlayerSequence(CurrentPlayer).myAlias & " threw " & FrmMain.Die.Tag)

            ' Example: a lion on c52 throwing 4 gets 52 + 8 = 60, an overscore of 3.
            If Cel > 57 Then
                'de speler overgooit de meet
                'oplossing: kijken of de speler voldoende Ones heeft
                'ja: toestaan, de overscore wordt afgetrokken
                'nee: de speler moet een andere pion kiezen, als er nog andere opties zijn

                'overscore speler, we gaan naar het Ones label kijken of hij voldoende Ones heeft 

                Dim OverScore = Cel - 57

                ' Reads the same per-colour label that GetOnes reads, found here by the name
                ' lower-case colour plus _ones.
                Dim OnesLabelName As String = LCase(PlayerSequence(CurrentPlayer).MyColor) & "_ones"
                'lees label met Ones
                If CInt(FrmMain.Controls(OnesLabelName).Text) >= OverScore Then
                    'de overscore kunnen we compenseren
                    Log("Exact score is needed in order to reach the Well")
                    Log("The overscore of " & OverScore & " will be subtracted from the saved Ones.")
                    Log(PlayerSequence(CurrentPlayer).myAlias & " reached the head of the Snake.")

                    Add2Ones(-OverScore, PlayerSequence(CurrentPlayer).MyColor)

                    ' The pawn first animates to c57 and then on into the well. The Tag of c57 is
                    ' set and cleared again as the pawn leaves, so the head cell ends up empty.
                    BestemmingCel = FrmMain.c57
                    MoveFromA2B(VanafCel, BestemmingCel)
                    BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                    VanafCel.Tag = ""

                    Application.DoEvents()

                    VanafCel = BestemmingCel
                    BestemmingCel = FrmMain.Controls(Scarabs(Inx).MyWellocation)

                    'system sleep is handig om de animatie zichtbaar te maken
                    System.Threading.Thread.Sleep(500)
                    Log(Scarabs(Inx).MyColor & " " & Scarabs(Inx).MyType & " moves over to the Well.")
                    Log("------------------")
                    MoveFromA2B(VanafCel, BestemmingCel)

                    'werk records van de Scarab bij
                    BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                    ' The record now points at the well box, not at a track cell.
                    Scarabs(Inx).MyCurrentLocation = Scarabs(Inx).MyWellocation
                    VanafCel.Tag = ""

                    SwapPlayers()
                    Exit Sub
                Else
                    'de overscore kunnen we niet compenseren
                    If CountPawnsThatCanMove() >= 1 Then
                        Log("Exact score is needed in order to reach the Well")
                        Log(PlayerSequence(CurrentPlayer).myAlias & " has insufficient Ones to compensate the overscore.")
                        Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                        Info("Please choose a different pawn to move.")
                        Application.DoEvents()

                        Wait4Player2SelectPawn()
                        If Not AppClosing And Not ScarabInxClicked = -1 Then
                            DoMoveUpwardsStage1(ScarabInxClicked)
                        End If
                        Exit Sub
                    Else
                        Log("Exact score is needed in order to reach the Well")
                        Log(PlayerSequence(CurrentPlayer).myAlias & " has insufficient Ones to compensate the overscore.")
                        Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and loses his turn.")
                        Log("------------------")
                        SwapPlayers()
                        Exit Sub
                    End If
                End If
            End If

            ' An exact 57 costs nothing and takes the same two-leg path into the well.
            If Cel = 57 Then
                'de speler mag de pion naar de Well verplaatsen
                Log(PlayerSequence(CurrentPlayer).myAlias & " reached the head of the Snake.")

                BestemmingCel = FrmMain.c57
                MoveFromA2B(VanafCel, BestemmingCel)
                BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                VanafCel.Tag = ""

                Application.DoEvents()

                VanafCel = BestemmingCel
                BestemmingCel = FrmMain.Controls(Scarabs(Inx).MyWellocation)

                'system sleep is handig om de animatie zichtbaar te maken
                System.Threading.Thread.Sleep(500)
                Log(Scarabs(Inx).MyColor & " " & Scarabs(Inx).MyType & " moves over to the Well.")
                Log("------------------")
                MoveFromA2B(VanafCel, BestemmingCel)

                'werk records van de scarab bij
                BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                Scarabs(Inx).MyCurrentLocation = Scarabs(Inx).MyWellocation
                VanafCel.Tag = ""

                SwapPlayers()
                Exit Sub
            Else
                'het saldo is onder 57

                BestemmingCel = FrmMain.Controls("c" & Cel.ToString)
                ' OpTeHefpion stays -1 when the cell is empty, which leads to the plain move at
                ' the end.
                If Not BestemmingCel.Tag = "" Then
                    OpTeHefpion = GetScarabOnFieldByTag(BestemmingCel.Tag)

                    OpTeHefpionKleur = Scarabs(OpTeHefpion).MyColor
                    OpTeHefpionType = Scarabs(OpTeHefpion).MyType
                End If

                If OpTeHefpion <> -1 Then
                    ' In stage 1 any lion on the landing cell blocks the move, whatever the mover
                    ' is.
                    If OpTeHefpionType = "Lion" Then
                        'de scarab kan geen leeuw verslaan
                        'de speler moet een andere zet doen wegens de leeuw
                        If CountPawnsThatCanMove() >= 1 Then
                            Log("Destination occupied by " & OpTeHefpionType)
                            Log(PlayerSequence(CurrentPlayer).MyColor & SoortPion & " cannot move to the Lion's position.")
                            Info("Please choose a different pawn to move.")

                            Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                            Log("------------------")
                            Application.DoEvents()
                            Wait4Player2SelectPawn()
                            If Not AppClosing And Not ScarabInxClicked = -1 Then
                                DoMoveUpwardsStage1(ScarabInxClicked)
                            End If
                            Exit Sub
                        Else
                            Log("Destination occupied by " & OpTeHefpionType)
                            Log(PlayerSequence(CurrentPlayer).MyColor & SoortPion & " cannot move to the Lion's position.")
                            Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and loses his turn.")
                            Log("------------------")
                            SwapPlayers()
                            Exit Sub

                        End If
                    Else
                        ' An own pawn on the landing cell blocks the move as well.
                        If OpTeHefpionKleur = PlayerSequence(CurrentPlayer).MyColor Then
                            If CountPawnsThatCanMove() >= 1 Then
                                Log("Destination already occupied by a " & OpTeHefpionKleur & " " & OpTeHefpionType)
                                Info("Please choose a different pawn to move.")
                                Log(PlayerSequence(CurrentPlayer).MyColor & SoortPion & " cannot move to the new position.")

                                Log(PlayerSequence(CurrentPlayer).myAlias & " must choose a different pawn.")
                                Log("------------------")
                                Application.DoEvents()
                                Wait4Player2SelectPawn()
                                If Not AppClosing And Not ScarabInxClicked = -1 Then
                                    DoMoveUpwardsStage1(ScarabInxClicked)
                                End If
                                Exit Sub
                            Else
                                Log("Destination already occupied by a " & OpTeHefpionKleur & " " & OpTeHefpionType)
                                Log(PlayerSequence(CurrentPlayer).MyColor & SoortPion & " cannot move to the new position.")
                                Log(PlayerSequence(CurrentPlayer).myAlias & " cannot move and loses his turn.")
                                Log("------------------")
                                SwapPlayers()
                                Exit Sub
                            End If
                        Else
                            ' An opposing scarab is knocked back and the mover takes its cell.
                            If Not OpTeHefpionKleur = PlayerSequence(CurrentPlayer).MyColor Then
                                Log("Destination occupied by " & OpTeHefpionKleur & " " & OpTeHefpionType)
                                Shoot(Inx, BestemmingCel)
                                Log("It is knocked backwards.")
                                WatTeruggestoten = ThrowBackWards(OpTeHefpion)

                                MoveFromA2B(BestemmingCel, WatTeruggestoten)

                                'werk records van de scarab bij
                                WatTeruggestoten.Tag = Scarabs(OpTeHefpion).MyVillageLocation
                                Scarabs(OpTeHefpion).MyCurrentLocation = WatTeruggestoten.Name

                                'system sleep is handig om de animatie zichtbaar te maken
                                System.Threading.Thread.Sleep(500)

                                Log(SoortPion & " moves " & Worp & " places towards the Centre.")

                                MoveFromA2B(VanafCel, BestemmingCel)

                                'werk records van BestemmingCel en vanafcel van de scarab  bij
                                BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                                VanafCel.Tag = ""
                                Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name

                                SwapPlayers()
                                Exit Sub
                            End If
                        End If
                    End If
                Else
                    'neither a lion  nor own Scarab. goto the next cell
                    Log(SoortPion & " moves " & Worp & " places towards the Centre.")
                    Log("Turn goes to the next player.")
                    Log("------------------")

                    MoveFromA2B(VanafCel, BestemmingCel)

                    'werk records van de scarab bij
                    VanafCel.Tag = ""
                    BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                    Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name
                    SwapPlayers()
                    Exit Sub
                End If

            End If

        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[DoMoveUpwardsStage1] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))

            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")

            MsgBox("[DoMoveUpwardsStage1] Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' is speler in staat om een scarab te laten bewegen
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function PlayerHasPawnsThatCanMove() As Boolean
        ' Reports whether any pawn of the current colour on the track has a landing cell of -6 or
        ' more. Lions count at double the die value in every stage, and Direction chooses the
        ' sign. Upward moves always pass the test. Example: a scarab on c2 going down with a 6
        ' gives -4, so the result is True. Unlike CountPawnsThatCanMove, occupancy is not checked.
        Dim reply As Boolean = False
        Try
            ' Voor een leeuw dubbele worp, Scarab gewone worp
            ' kijken naar mogelijkheid van elke scarab of lion met die kleur
            Dim Worp As Integer = FrmMain.Die.Tag
            Dim VanafCel As Integer = -1
            Dim BestemmingCel As Integer = 100
            Dim Scarab As ScarabRecord
            'kijken of er een scarab of leeuw is van die kleur
            For Each Scarab In Scarabs
                ' InStr(...) = 1 keeps only locations that begin with c, the track cells.
                If Scarab.MyColor = PlayerSequence(CurrentPlayer).MyColor And InStr(Scarab.MyCurrentLocation, "c") = 1 Then
                    VanafCel = Scarab.MyCurrentLocation.Replace("c", "")
                    Select Case Scarab.MyType
                        Case "Lion"
                            'kijk wat dubbele worp doet
                            If PlayerSequence(CurrentPlayer).Direction = "UpWards" Then
                                BestemmingCel = VanafCel + Worp * 2
                            Else
                                BestemmingCel = VanafCel - Worp * 2
                            End If
                        Case "Scarab"
                            If PlayerSequence(CurrentPlayer).Direction = "UpWards" Then
                                BestemmingCel = VanafCel + Worp
                            Else
                                BestemmingCel = VanafCel - Worp
                            End If
                    End Select
                    If BestemmingCel >= -6 Then
                        reply = True : Exit For
                    End If
                End If

            Next

        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[ PlayerHasPawnsThatCanMove ] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))

            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")

            MsgBox("[ PlayerHasPawnsThatCanMove ] Error: " & ex.Message)
        Finally
            ' Set in Finally, so an exception yields False after the message box.
            PlayerHasPawnsThatCanMove = reply
        End Try
    End Function

    ''' <summary>
    ''' Na een 1 staat de scarab op start (c0) en is de speler verplicht om een zet te doen.
    ''' De controlemethode CountPawnsThatCanMove is dus niet van toepassing.
    ''' Als verplaatsen niet mogelijk is blijft de scarab staan of gaat terug naar de village.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DoCompulsoryMoveFromc0()

        ' Moves the pawn that DoThrownOneUpwards put on c0; CountPawnsThatCanMove is not
        ' consulted. The landing cell is the die value, doubled for a lion: a throw of 4 gives c4,
        ' or c8 for a lion. The occupant of that cell is read first so every branch below can use
        ' it.
        Try
            Dim VanafCel As PictureBox = FrmMain.c0
            Dim Parkeergarage As PictureBox = FrmMain.Parkeer
            ' The Tag of c0 is the waiting pawn's key.
            Dim Inx As Integer = GetScarabOnFieldByTag(FrmMain.c0.Tag)
            Dim OpTeHefpion = -1
            Dim OpTeHefpionKleur As String = ""
            Dim OpTeHefpionType As String = ""
            Dim ScarabType As String = Scarabs(Inx).MyType

            Dim Cel As Integer = FrmMain.Die.Tag

            If ScarabType = "Lion" Then
                Log("Player selected a Lion, they go twice as fast, Die value is doubled.")
                Cel = 2 * CInt(FrmMain.Die.Tag)
            End If

            ' For a lion a throw of 6 gives c12.
            Dim BestemmingCel As PictureBox = FrmMain.Controls("c" & Cel.ToString)
            If Not BestemmingCel.Tag = "" Then
                OpTeHefpion = GetScarabOnFieldByTag(BestemmingCel.Tag)

                OpTeHefpionKleur = Scarabs(OpTeHefpion).MyColor
                OpTeHefpionType = Scarabs(OpTeHefpion).MyType
            End If

            ' Another one leaves the pawn on c0, banks the one and passes the turn.
            If FrmMain.Die.Tag = "1" Then
                Log("------------------")
                Log(PlayerSequence(CurrentPlayer).myAlias & " threw one again. Score added to saved Ones,")
                Log(PlayerSequence(CurrentPlayer).MyColor & ScarabType & " cannot move away from start.")
                Log("Turn goes to the next player.")
                ' Cleared here as well as by ProcessThisTurn after this call returns.
                CompulsoryMoveFromc0 = False
                Add2Ones(1, PlayerSequence(CurrentPlayer).MyColor)

                SwapPlayers()
            Else
                Log(PlayerSequence(CurrentPlayer).myAlias & " threw " & FrmMain.Die.Tag)
                If OpTeHefpion <> -1 Then
                    'er staat wat in de weg, we kijken of het een leeuw is

                    If OpTeHefpionType = "Lion" Then
                        Log("------------------")
                        Log("Destination occupied by " & OpTeHefpionType)
                        Log(PlayerSequence(CurrentPlayer).MyColor & ScarabType & " cannot move away from start.")

                        Log(PlayerSequence(CurrentPlayer).MyColor & ScarabType & " returns to the village.")
                        Log("Turn goes to the next player.")

                        ' A lion on the landing cell sends the waiting pawn from c0 back to its
                        ' village box, and c0 is cleared.
                        BestemmingCel = FrmMain.Controls(Scarabs(Inx).MyVillageLocation)
                        MoveFromA2B(VanafCel, BestemmingCel)
                        VanafCel.Tag = ""
                        Scarabs(Inx).MyCurrentLocation = Scarabs(Inx).MyVillageLocation

                        BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                        SwapPlayers()
                        Exit Sub
                    Else
                        ' An own pawn on the landing cell leaves this pawn on c0 and the turn
                        ' passes. ProcessThisTurn then clears CompulsoryMoveFromc0, so the pawn is
                        ' later moved like any other.
                        If OpTeHefpionKleur = PlayerSequence(CurrentPlayer).MyColor Then
                            Log("------------------")
                            Log("Turn goes to the next player.")
                            Log(PlayerSequence(CurrentPlayer).MyColor & ScarabType & " remains on start.")
                            Log(PlayerSequence(CurrentPlayer).MyColor & ScarabType & " cannot move away from start.")
                            Log("Destination already occupied by a " & OpTeHefpionKleur & " " & OpTeHefpionType)
                            SwapPlayers()
                            Exit Sub
                        Else
                            If Not OpTeHefpionKleur = PlayerSequence(CurrentPlayer).MyColor Then
                                Log("Destination occupied by " & OpTeHefpionKleur & " " & OpTeHefpionType)
                                Log(OpTeHefpionKleur & " " & OpTeHefpionType & " swaps places with " & ScarabType & " from " & PlayerSequence(CurrentPlayer).myAlias)
                                Log(ScarabType & " moves " & Cel & " places towards the Centre.")
                                Log("Turn goes to the next player.")
                                Log("------------------")
                                ' Opposing pawn: the two swap places. Parkeer holds the occupant's
                                ' picture and Tag while the mover is animated onto the cell; both
                                ' are then copied onto c0 and the occupant's record points at c0.
                                Parkeergarage.Image = BestemmingCel.Image
                                Parkeergarage.Tag = BestemmingCel.Tag

                                MoveFromA2B(VanafCel, BestemmingCel)
                                BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                                Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name

                                VanafCel.Image = Parkeergarage.Image
                                VanafCel.Tag = Parkeergarage.Tag

                                Scarabs(OpTeHefpion).MyCurrentLocation = VanafCel.Name

                                SwapPlayers()
                                Exit Sub
                            End If
                        End If
                    End If
                Else
                    'bestemmingcel is leeg
                    Log(ScarabType & " moves " & Cel & " places towards the Centre.")
                    Log("Turn goes to the next player.")
                    Log("------------------")

                    MoveFromA2B(VanafCel, BestemmingCel)
                    VanafCel.Tag = ""
                    BestemmingCel.Tag = Scarabs(Inx).MyVillageLocation
                    Scarabs(Inx).MyCurrentLocation = BestemmingCel.Name
                    SwapPlayers()
                End If
            End If
        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[DoCompulsoryMoveFromc0] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))

            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")

            MsgBox("[DoCompulsoryMoveFromc0] Error: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' in fase 1 is een 1 gegooid, de speler zet bij voorkeur een scarab uit de village op start
    ''' als dat niet kan wordt de worp bij de saved ones gevoegd.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DoThrownOneUpwards()
        ' Handles a one in stage 1. The first village scarab of the current colour goes onto c0
        ' and the same player throws again, with CompulsoryMoveFromc0 set so the next throw must
        ' move it. When no scarab is left in the village, or c0 holds a lion or an own scarab, the
        ' one is banked as a saved one and the turn passes.
        Try
            Dim Inx As Integer = -1
            Dim BInx As Integer = -1
            Dim VanafCel As PictureBox = Nothing
            Dim Worp As PictureBox = Nothing
            Dim BestemmingCel As PictureBox = Nothing
            Dim OpTeHefpionKleur As String = ""
            If ScarabsInTheVillage(PlayerSequence(CurrentPlayer).MyColor) <> 0 Then
                Inx = GetInxFromScarabInVillage(PlayerSequence(CurrentPlayer).MyColor)

                If Inx <> -1 Then
                    'inx is de eerste scarab in de village die verplaatst moet worden

                    Log(PlayerSequence(CurrentPlayer).myAlias & " threw 1 and gets a new Scarab on start.")

                    ' The source is the scarab's own village box.
                    VanafCel = FrmMain.Controls(Scarabs(Inx).MyVillageLocation)     'bron: picturebox die de scarab in de village vasthoudt
                    Worp = FrmMain.c0                                               'worp bestemming

                    ' Worp here is the c0 box, not a die value.
                    If Not Worp.Tag = "" Then                       ' de Worp is bezet
                        BInx = GetScarabOnFieldByTag(FrmMain.c0.Tag)
                        OpTeHefpionKleur = Scarabs(BInx).MyColor
                        ' A lion on c0 blocks the new scarab, so the one is banked.
                        If Scarabs(BInx).MyType = "Lion" Then
                            Log("Start occupied by a lion, die value added to Saved Ones.")
                            Log("------------------")
                            Add2Ones(1, PlayerSequence(CurrentPlayer).MyColor)

                            SwapPlayers()
                            Exit Sub
                        Else
                            If OpTeHefpionKleur = PlayerSequence(CurrentPlayer).MyColor Then
                                Log("Start occupied by players Scarab, die value added to Saved Ones.")
                                Log("------------------")
                                Add2Ones(1, PlayerSequence(CurrentPlayer).MyColor)

                                SwapPlayers()
                                Exit Sub
                            Else

                                'de worp is gevuld met een scarab van tegenstander
                                'deze scarab moet naar de Village verwijderd worden
                                Log("Start occupied by opposing " & Scarabs(BInx).MyColor & " Scarab, it is send back to the village.")
                                Log("------------------")

                                ' An opposing scarab on c0 is sent straight to its village box,
                                ' not through ThrowBackWards, and its Tag and record point there.
                                ' The Tag of c0 is overwritten when the new scarab arrives below.
                                BestemmingCel = FrmMain.Controls(Scarabs(BInx).MyVillageLocation)

                                Shoot(BInx, Worp)
                                MoveFromA2B(Worp, BestemmingCel)

                                BestemmingCel.Tag = Scarabs(BInx).MyVillageLocation
                                Scarabs(BInx).MyCurrentLocation = Scarabs(BInx).MyVillageLocation
                            End If
                        End If
                    End If
                    'einde de Worp is bezet

                    Log(Scarabs(Inx).MyColor & " Scarab moved to Start, same player plays again.")
                    Log(PlayerSequence(CurrentPlayer).myAlias & " cast the Die and try to move the Scarab from Start.")

                    Log("------------------")

                    Info(Scarabs(Inx).MyColor & " Scarab moved to Start, same player plays again in order to move the Scarab from Start. " & vbCrLf &
                         PlayerSequence(CurrentPlayer).myAlias & " cast the Die again.")

                    MoveFromA2B(VanafCel, Worp)

                    'werk records van de scarab bij
                    VanafCel.Tag = ""
                    ' The new scarab's record now says c0, which DoCompulsoryMoveFromc0 finds
                    ' through the Tag of c0.
                    Worp.Tag = Scarabs(Inx).MyVillageLocation
                    Scarabs(Inx).MyCurrentLocation = "c0"

                    ' No SwapPlayers on this path: the same player keeps the turn, and
                    ' ProcessThisTurn routes the next throw to DoCompulsoryMoveFromc0.
                    CompulsoryMoveFromc0 = True
                    FrmMain.pb_cast.Image = Graphics.pb_cast_active.Image

                    ' A computer player cannot click, so the cast button's click handler is called
                    ' directly with dummy sender and event arguments.
                    If PlayerSequence(CurrentPlayer).MyTypeOfPlayer = "Computer" Then FrmMain.pb_cast_Click(VariantType.Null, Nothing)

                Else
                    Log(PlayerSequence(CurrentPlayer).myAlias & " threw one.")
                    Log("No more " & PlayerSequence(CurrentPlayer).MyColor & " Scarabs in the Village.")
                    Log("Score added to " & PlayerSequence(CurrentPlayer).MyColor & " Saved Ones.")
                    Log("------------------")
                    Add2Ones(1, PlayerSequence(CurrentPlayer).MyColor)
                    SwapPlayers()
                End If
            Else
                Log(PlayerSequence(CurrentPlayer).myAlias & " threw one.")
                Log("No more " & PlayerSequence(CurrentPlayer).MyColor & " Scarabs in the Village.")
                Log("Score added to " & PlayerSequence(CurrentPlayer).MyColor & " Saved Ones.")
                Log("------------------")
                Add2Ones(1, PlayerSequence(CurrentPlayer).MyColor)
                SwapPlayers()
            End If


        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[DoThrownOneUpwards] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))

            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")

            MsgBox("[DoThrownOneUpwards] Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary> 
    ''' Bewaakt het einde van het hele spel, 
    ''' en nodigt de volgende speler uit om een worp te doen
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SwapPlayers()
        ' Ends the current turn and starts the next one. It skips finished players, refreshes the
        ' current-player picture, stage and arrow, and clears the computer's tried-pawn list. Then
        ' it prompts a human, or starts a computer's throw at once.
        Try
            'Wissel de spelers
            If GameStage = "Idle" Then
                ' Move routines still call SwapPlayers after a game has ended; returning here
                ' keeps the turn from moving on.
                Exit Sub
            End If

            FrmMain.pb_cast.Image = Graphics.pb_cast_active.Image
            If Debugrun Then WriteLog("[SwapPlayers] start")

            'zoek de volgende speler met HasFinished=false
            Dim NumberofPlayers = PlayerSequence.Length - 1

            ' Advances with wrap-around, so with four players index 3 is followed by 0. The loop
            ' stops at the first player not finished. If it lands on a finished one, it first
            ' checks that someone is still playing, so it cannot cycle forever.
            Do
                CurrentPlayer += 1
                If CurrentPlayer > NumberofPlayers Then CurrentPlayer = 0
                If Not PlayerSequence(CurrentPlayer).HasFinished Then Exit Do  'this player has still active pawns

                Dim BAnyOneFound As Boolean = False     'has another active player been found ?
                For Each Player In PlayerSequence
                    If Not Player.HasFinished Then BAnyOneFound = True : Exit For
                Next

                If Not BAnyOneFound Then
                    'no more active players in the game
                    MsgBox("No more active players in the Game. Game ends.")
                    Log("No more active players in the Game. Game ends.")
                    ' Idle also makes later SwapPlayers calls return at once.
                    GameStage = "Idle"
                    FrmMain.pb_cast.Image = Graphics.pb_cast_inactive.Image

                    Exit Sub
                End If
            Loop

            ' The picture name is the player's MyPicBoxName without its last two characters,
            ' followed by 75x75.
            Dim CurrentScarabPicName As String = Left(PlayerSequence(CurrentPlayer).MyPicBoxName, PlayerSequence(CurrentPlayer).MyPicBoxName.Length - 2) & "75x75"
            Dim Scarabimage As PictureBox = Graphics.Controls(CurrentScarabPicName)
            FrmMain.pb_scarab.Image = Scarabimage.Image

            ' Called for its side effect. It advances PlayerGameStage and Direction when the new
            ' player's pawns complete a stage, before SetArrow and the next throw use them.
            GetCurrentPlayerSpelFase()
            SetArrow()
            ' A new turn starts with an empty tried-pawn list for CountPawnsThatCanMove.
            ComputerNoGoMoves = ""
            Select Case PlayerSequence(CurrentPlayer).MyTypeOfPlayer
                Case "Human"
                    FrmMain.txt_info.Text = PlayerSequence(CurrentPlayer).myAlias & " cast the die."
                    Log(PlayerSequence(CurrentPlayer).myAlias & " cast the die.")
                Case "Computer"
                    FrmMain.txt_info.Text = "Computer Opponent " & PlayerSequence(CurrentPlayer).myAlias & " casts the die."
                    Log("Computer Opponent " & PlayerSequence(CurrentPlayer).myAlias & " casts the die.")
                    ' The computer's throw starts at once by calling the cast button's click
                    ' handler, without a click.
                    FrmMain.pb_cast_Click(VariantType.Null, Nothing)

            End Select

        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[SwapPlayers] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))

            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")

            MsgBox("[SwapPlayers] Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Als de muis op een PictureBox staat wordt 
    ''' gecontroleerd of de pion op dit veld door de speler gekozen mag worden of niet
    ''' </summary>
    ''' <param name="p"></param>
    ''' <remarks></remarks>
    Public Sub SetSelectPawnToegestaanJN(ByVal p As PictureBox)
        ' Run while the mouse is over a board box. ZetMetMuisToegestaan, which DoMouseDown
        ' requires before a left click counts, starts as False. It becomes True only for a pawn of
        ' the current player's colour while a selection is awaited.
        Try
            ZetMetMuisToegestaan = False
            If Not Waiting4Selection Then Exit Sub

            ' Boxes whose name contains no c are ignored.
            If InStr(p.Name, "c") = 0 Then Exit Sub

            Dim Inx As Integer = GetScarabOnFieldByTag(p.Tag)

            ' An empty box or a Tag that matches no record gives -1 and no highlight.
            If Inx = -1 Then
                ZetMetMuisToegestaan = False
                Exit Sub
            End If

            If Scarabs(Inx).MyColor = PlayerSequence(CurrentPlayer).MyColor Then
                ZetMetMuisToegestaan = True
                ' The focus frame is reparented into the hovered box, with a 2-pixel inset for
                ' lions and none for scarabs.
                FrmMain.focus_kader.Parent = p

                If Scarabs(Inx).MyType = "Lion" Then
                    FrmMain.focus_kader.Top = 2
                    FrmMain.focus_kader.Left = 2
                Else
                    FrmMain.focus_kader.Top = 0
                    FrmMain.focus_kader.Left = 0
                End If

                FrmMain.focus_kader.BackColor = Color.Transparent
                FrmMain.focus_kader.BringToFront()
                FrmMain.focus_kader.Visible = True

            Else
                ' An opponent's pawn hides the frame and the flag stays False.
                FrmMain.focus_kader.Visible = False

            End If
        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[SetSelectPawnToegestaanJN] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))

            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")

            MsgBox("[SetSelectPawnToegestaanJN] Error: " & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Geeft de afstand van Cel tot de kop van de snake
    ''' 57 is de kop, daar wordt Cel van afgetrokken
    ''' </summary>
    ''' <param name="Cel"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function DistanceToHeadOfSnake(ByVal Cel As String) As Integer
        ' Distance from a track cell to c57, so "c50" gives 7. If the text left after removing c
        ' is not a number, the conversion throws, reply keeps 57 and a message box is shown.
        Dim reply As Integer = 57
        Try

            Dim Pos As Integer = Cel.Replace("c", "")
            reply = reply - Pos

        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[DistanceToHeadOfSnake] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))

            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")

            MsgBox("[DistanceToHeadOfSnake] Error: " & ex.Message)
        Finally
            DistanceToHeadOfSnake = reply
        End Try
    End Function
    ''' <summary>
    ''' controleert of er op dit Well veld een Scarab staat met debuginfo
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Sub DoWellMouseDown(sender As Object, e As MouseEventArgs)
        ' Debug aid: with Debugrun set, a right click on a well box shows the pawn recorded in its
        ' Tag. Other clicks do nothing.
        Try
            Dim Enter As String = vbNewLine
            Dim aPbox As PictureBox = sender
            Dim Inx As Integer = GetScarabOnFieldByTag(aPbox.Tag)
            Dim BerichtInfo As String = "Scarab:" & Enter

            If e.Button = Windows.Forms.MouseButtons.Right And Debugrun Then
                If Inx <> -1 Then
                    BerichtInfo &= "Pawntype :" & Scarabs(Inx).MyType & Enter
                    BerichtInfo &= "Color    :" & Scarabs(Inx).MyColor & Enter
                    BerichtInfo &= "Tag      :" & aPbox.Tag & Enter
                    BerichtInfo &= "Type     :" & Scarabs(Inx).MyType & Enter
                    BerichtInfo &= "Loacation:" & Scarabs(Inx).MyCurrentLocation & Enter

                    MsgBox(BerichtInfo, MsgBoxStyle.Information Or MsgBoxStyle.OkCancel, "Pawn Info:")
                Else
                    MsgBox("No Scarab present on cell " & aPbox.Name)
                End If

            End If
        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[DoWellMouseDown] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))

            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")

            MsgBox("[DoWellMouseDown] Error: " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' DoMouseDown is de generieke haak voor MouseDown, controleert
    ''' of er een scarab is aangeklikt
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Sub DoMouseDown(sender As Object, e As MouseEventArgs)
        ' Shared MouseDown handler for board boxes. A right click with Debugrun shows the pawn on
        ' the box and stops there. A left click, if the hover check allowed it, hands the pawn's
        ' index to Wait4Player2SelectPawn through ScarabInxClicked and ScarabSelected.
        Try


            Dim Enter As String = vbNewLine
            Dim aPbox As PictureBox = sender
            Dim Inx As Integer = GetScarabOnFieldByTag(aPbox.Tag)
            Dim Pl As Integer
            Dim BerichtInfo As String = "Scarab:" & Enter

            If e.Button = Windows.Forms.MouseButtons.Right And Debugrun Then
                If Inx <> -1 Then
                    Pl = Scarabs(Inx).MyPlayerInx
                    BerichtInfo &= "Pawntype :" & Scarabs(Inx).MyType & Enter
                    BerichtInfo &= "Color    :" & Scarabs(Inx).MyColor & Enter
                    BerichtInfo &= "Tag      :" & aPbox.Tag & Enter
                    BerichtInfo &= "Location :" & aPbox.Name & Enter
                    BerichtInfo &= "Index    :" & Inx.ToString & Enter
                    BerichtInfo &= "Direction:" & PlayerSequence(Pl).Direction & Enter
                    BerichtInfo &= "Stage    :" & PlayerSequence(Pl).PlayerGameStage & Enter

                    MsgBox(BerichtInfo, MsgBoxStyle.Information Or MsgBoxStyle.OkCancel, "Pawn Info:")
                Else
                    MsgBox("No Scarab present on cell " & aPbox.Name)
                End If
                Exit Sub
            End If

            If e.Button = Windows.Forms.MouseButtons.Left And ZetMetMuisToegestaan Then
                ' Inx comes from the box's Tag, so it is the pawn standing there;
                ' SetSelectPawnToegestaanJN has already checked its colour.
                ScarabInxClicked = Inx
                ScarabSelected = True
            End If

        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[DoMouseDown] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))

            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")

            MsgBox("[DoMouseDown] Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' zoekt de scarab waarvan de tag overeenkomt met de gegeven tag
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetScarabOnFieldByTag(ByVal Tag As String) As Integer
        ' Cell Tags hold the occupant's MyVillageLocation, so scanning records 0 to 27 for that
        ' value finds the occupant. The first match wins, and -1 means no record matched.
        Dim reply = -1
        For Inx = 0 To 27
            If Scarabs(Inx).MyVillageLocation = Tag Then reply = Inx : Exit For
        Next
        Return reply
    End Function

    Public Function GetErrorLineNumber(ByRef ex As Exception) As String

        Dim sd As System.Diagnostics.StackTrace

        ' The True argument asks for file and line information. Frame 0 is where the exception was
        ' thrown, and its line number is 0 when no symbols are available.
        sd = New System.Diagnostics.StackTrace(ex, True)
        GetErrorLineNumber = "Error at Line: " & sd.GetFrame(0).GetFileLineNumber.ToString

    End Function

    ''' <summary>
    ''' zoekt een Scarab in de village van een bepaalde kleur
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>

    Public Function GetInxFromScarabInVillage(ByVal Kleur As String) As Integer
        Dim reply As Integer = -1
        ' Returns -1 early when the count is below 1. Otherwise it returns the first record of
        ' that colour whose location contains village.
        If ScarabsInTheVillage(Kleur) < 1 Then Return reply

        For i = 0 To 27
            ' InStr gives the 1-based position or 0. Combined with the Boolean through And, any
            ' non-zero position counts as a match.
            If Scarabs(i).MyColor = Kleur And InStr(Scarabs(i).MyCurrentLocation, "village") Then reply = i : Exit For
        Next
        Return reply
    End Function

    Public Function GetInxFromScarabInWell(ByVal Kleur As String) As Integer
        Dim reply As Integer = -1
        ' Same search as the village one, matching locations that contain well.
        If ScarabsInTheWell(Kleur) < 1 Then Return reply

        For i = 0 To 27
            If Scarabs(i).MyColor = Kleur And InStr(Scarabs(i).MyCurrentLocation, "well") Then reply = i : Exit For
        Next
        Return reply
    End Function

    Public Sub WriteLog(ByVal Msg As String)
        ' The log folder is created on first use. Each call opens the file, appends one line,
        ' flushes and closes it before returning.
        If Not IO.Directory.Exists(LogDir) Then IO.Directory.CreateDirectory(LogDir)
        Using sw As IO.StreamWriter = IO.File.AppendText(DebugLogFile)
            sw.Write(Msg & vbCrLf)
            sw.Flush()
        End Using
    End Sub


    Public Function LionsInTheVillage(ByVal Kleur As String) As Integer
        ' The counters below match substrings: the location text says where a pawn stands
        ' (village, well or marble), and MyPicBoxName tells lions from scarabs.
        LionsInTheVillage = 0
        For Each Scarab In Scarabs
            ' Lions are told apart by the text lion in MyPicBoxName.
            If Scarab.MyColor = Kleur And InStr(Scarab.MyCurrentLocation, "village") And InStr(Scarab.MyPicBoxName, "lion") Then LionsInTheVillage += 1
        Next
    End Function

    Public Function LionsInTheWell(ByVal Kleur As String) As Integer
        LionsInTheWell = 0
        For Each Scarab In Scarabs
            If Scarab.MyColor = Kleur And InStr(Scarab.MyCurrentLocation, "well") And InStr(Scarab.MyPicBoxName, "lion") Then LionsInTheWell += 1
        Next
    End Function

    Public Function ScarabsInTheMarble(ByVal Kleur As String) As Integer
        ScarabsInTheMarble = 0
        For Each Scarab In Scarabs
            ' Only scarab pictures are counted; LionFinishes and ScarabFinishes add this to the
            ' village count.
            If Scarab.MyColor = Kleur And InStr(Scarab.MyCurrentLocation, "marble") And InStr(Scarab.MyPicBoxName, "scarab") Then ScarabsInTheMarble += 1
        Next
    End Function


    Public Function ScarabsInTheVillage(ByVal Kleur As String) As Integer
        ScarabsInTheVillage = 0
        For Each Scarab In Scarabs
            If Scarab.MyColor = Kleur And InStr(Scarab.MyCurrentLocation, "village") And InStr(Scarab.MyPicBoxName, "scarab") Then ScarabsInTheVillage += 1
        Next
    End Function

    ''' <summary>
    ''' Aantal scarabs in de eigen Well
    ''' </summary>
    ''' <param name="Kleur"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ScarabsInTheWell(ByVal Kleur As String) As Integer
        ' The stage 2 and 4 handlers use a non-zero result to decide that a scarab must leave the
        ' well first.
        ScarabsInTheWell = 0
        For Each Scarab In Scarabs
            If Scarab.MyColor = Kleur And InStr(Scarab.MyCurrentLocation, "well") And InStr(Scarab.MyPicBoxName, "scarab") Then ScarabsInTheWell += 1
        Next
    End Function


    ''' <summary>
    ''' bewegingsprocedure: verplaatst het plaatje van Bron geanimeerd naar Bestemming
    ''' via de tijdelijke picturebox pb_temp
    ''' </summary>
    ''' <param name="Bron"></param>
    ''' <param name="Bestemming"></param>
    ''' <remarks></remarks>
    Public Sub MoveFromA2B(ByRef Bron As PictureBox, ByRef Bestemming As PictureBox)  'Start bestemming
        'verplaats vanuit Bron richting bestemming
        Try

            ' Animates a picture from Bron to Bestemming through the spare box pb_temp. The source
            ' is blanked, pb_temp slides across the form, and the destination receives the image.
            ' Only images move; callers set Tags and Scarabs records themselves after each call.
            FrmMain.pb_temp.Image = Bron.Image
            FrmMain.pb_temp.Parent = FrmMain
            FrmMain.pb_temp.Location = Bron.Location
            ' DoEvents repaints the form before pb_temp is shown.
            Application.DoEvents()
            FrmMain.pb_temp.Visible = True

            Dim x, y, ratio As Single
            Dim stepX As Long
            Dim RepeatDelay, RepeatDelayVertical As Integer
            Dim x0, x1, y0, y1 As Long
            'initialiseer de punten van vanaf en naar

            RepeatDelay = 10
            RepeatDelayVertical = 50

            FrmMain.pb_temp.BringToFront()
            ' The source picture is cleared before the animation, so the pawn is not drawn in two
            ' places.
            Bron.Image = Nothing
            x0 = FrmMain.pb_temp.Location.X
            y0 = FrmMain.pb_temp.Location.Y
            x1 = Bestemming.Location.X
            y1 = Bestemming.Location.Y

            ' Same row: x steps by 4 pixels every 10 ms. The For loop can stop short of x1 when
            ' the distance is not a multiple of 4, so Left is set to the destination afterwards.
            If y0 = y1 Then
                ' verhouding 1 =1
                ratio = 1
                ' bepaal stap plus of min
                If x1 > x0 Then 'naar rechts
                    stepX = 4
                Else 'naar links
                    stepX = -4
                End If

                y = y0
                ' Step is stepX times ratio, and ratio is 1 here, so 4 pixels per frame.
                For x = x0 To x1 Step stepX * ratio
                    FrmMain.pb_temp.Location = New System.Drawing.Point(x, y)
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(RepeatDelay)
                    FrmMain.pb_temp.BringToFront()
                Next
                FrmMain.pb_temp.Left = Bestemming.Left
            Else

                'y is de counter
                'x berekend
                'ratio x/y
                If y1 > y0 Then 'naar beneden
                    stepX = 10
                Else 'naar boven
                    stepX = -10
                End If

                ' Otherwise y is the loop counter, 10 pixels per 50 ms frame, and x follows at
                ' ratio pixels per pixel of y. Example: from (100,200) to (160,140) gives stepX =
                ' -10 and ratio = 60/60 = 1, so each frame moves 10 up and 10 right.
                ratio = (x1 - x0) / Math.Abs(y0 - y1)

                x = x0
                For y = y0 To y1 Step stepX
                    ' x is advanced before the first placement, so the first frame is already one
                    ' step along.
                    x += (ratio * Math.Abs(stepX))

                    FrmMain.pb_temp.Location = New System.Drawing.Point(x, y)
                    Application.DoEvents()

                    'system sleep is handig om de animatie zichtbaar te maken
                    System.Threading.Thread.Sleep(RepeatDelayVertical)
                    FrmMain.pb_temp.BringToFront()
                Next
                'zet de eindpositie exact op de bestemming
                FrmMain.pb_temp.Left = Bestemming.Left
                FrmMain.pb_temp.Top = Bestemming.Top
            End If

            FrmMain.pb_temp.BringToFront()
            Bestemming.BringToFront()
            ' The destination receives the image, and pb_temp is hidden and parked at 0,0 for the
            ' next move.
            Bestemming.Image = FrmMain.pb_temp.Image
            FrmMain.pb_temp.Visible = False
            FrmMain.pb_temp.Location = New Point(0, 0)
        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[MoveFromA2B] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))

            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")

            MsgBox("[MoveFromA2B] Error: " & ex.Message)
        End Try
    End Sub

    Function GetPawnsOnSnakeForColor(ByVal Kleur As String) As Integer
        ' Counts pawns of any type whose location begins with c, that is, on the track, c0
        ' included.
        GetPawnsOnSnakeForColor = 0
        For Inx = 0 To 27
            If Scarabs(Inx).MyColor = Kleur And InStr(Scarabs(Inx).MyCurrentLocation, "c") = 1 Then GetPawnsOnSnakeForColor += 1
        Next
    End Function

    Function GetPawnsOnVillageForColor(ByVal Kleur As String) As Integer
        GetPawnsOnVillageForColor = 0
        For Inx = 0 To 27
            If Scarabs(Inx).MyColor = Kleur And InStr(Scarabs(Inx).MyCurrentLocation, "village") Then GetPawnsOnVillageForColor += 1
        Next
    End Function

    Function GetPawnsOnWellForColor(ByVal Kleur As String) As Integer
        GetPawnsOnWellForColor = 0
        For Inx = 0 To 27
            If Scarabs(Inx).MyColor = Kleur And InStr(Scarabs(Inx).MyCurrentLocation, "well") Then GetPawnsOnWellForColor += 1
        Next
    End Function

    Function GetPawnsOnMarbleForColor(ByVal Kleur As String) As Integer
        GetPawnsOnMarbleForColor = 0
        For Inx = 0 To 27
            If Scarabs(Inx).MyColor = Kleur And InStr(Scarabs(Inx).MyCurrentLocation, "marble") Then GetPawnsOnMarbleForColor += 1
        Next
    End Function


    Public Function GetCurrentPlayerSpelFase() As Integer
        'Speelfase van de speler bepalen, speler heeft 4 fasen
        'Kijken naar Scarab locations, en hoeveel aanwezig in marbles in welke fase de speler zit
        Dim reply As Integer = PlayerSequence(CurrentPlayer).PlayerGameStage
        Try

            ' Each call moves at most one stage forward, and only when the current stage's goal is
            ' met. The new stage and Direction are written back to the player record.
            Select Case reply
                Case 1
                    ' Stage 1 ends when MaxScarabs pawns are in the well or a marble; the later
                    ' stages need MaxScarabs + 1. These counters count pawns of every type.
                    If GetPawnsOnWellForColor(PlayerSequence(CurrentPlayer).MyColor) +
                       GetPawnsOnMarbleForColor(PlayerSequence(CurrentPlayer).MyColor) = MaxScarabs Then
                        reply = 2
                        PlayerSequence(CurrentPlayer).PlayerGameStage = 2
                        PlayerSequence(CurrentPlayer).Direction = "DownWards"
                        Exit Select
                    End If
                Case 2
                    If GetPawnsOnVillageForColor(PlayerSequence(CurrentPlayer).MyColor) + GetPawnsOnMarbleForColor(PlayerSequence(CurrentPlayer).MyColor) = (MaxScarabs + 1) Then
                        reply = 3
                        PlayerSequence(CurrentPlayer).PlayerGameStage = 3
                        PlayerSequence(CurrentPlayer).Direction = "UpWards"
                        Exit Select
                    End If
                Case 3
                    If GetPawnsOnWellForColor(PlayerSequence(CurrentPlayer).MyColor) + GetPawnsOnMarbleForColor(PlayerSequence(CurrentPlayer).MyColor) = (MaxScarabs + 1) Then
                        reply = 4
                        PlayerSequence(CurrentPlayer).PlayerGameStage = 4
                        PlayerSequence(CurrentPlayer).Direction = "DownWards"
                        Exit Select
                    End If
                Case 4
                    If GetPawnsOnVillageForColor(PlayerSequence(CurrentPlayer).MyColor) + GetPawnsOnMarbleForColor(PlayerSequence(CurrentPlayer).MyColor) = (MaxScarabs + 1) Then
                        reply = 5
                        PlayerSequence(CurrentPlayer).PlayerGameStage = 5
                        PlayerSequence(CurrentPlayer).Direction = "UpWards"
                        ' Stage 5 also marks the player finished, so SwapPlayers skips that player
                        ' from then on.
                        PlayerSequence(CurrentPlayer).HasFinished = True
                        Exit Select
                    End If
                Case 5
                    ' Stage 5 is final, and the value is returned unchanged.
                    Log(PlayerSequence(CurrentPlayer).myAlias & " has completed the course.")
                    Exit Select
            End Select

        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[GetCurrentPlayerSpelFase] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))

            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")

            MsgBox("[GetCurrentPlayerSpelFase] Error: " & ex.Message)
        Finally
            ' Set in Finally, so the stored stage is returned even after an exception.
            GetCurrentPlayerSpelFase = reply

        End Try
    End Function

    Public Function GetOnes(ByVal Kleur As String) As Integer
        ' Saved ones live only in the per-colour labels. Any colour other than the four named
        ' returns the preset 0.
        GetOnes = 0
        Select Case Kleur
            Case "Blue"
                ' CInt turns the padded label text back into a number, so 0007 gives 7.
                Return CInt(FrmMain.blue_ones.Text)
            Case "Green"
                Return CInt(FrmMain.green_ones.Text)
            Case "Lilac"
                Return CInt(FrmMain.lilac_ones.Text)
            Case "Yellow"
                Return CInt(FrmMain.yellow_ones.Text)
        End Select
    End Function

    Public Function GetScore(ByVal Kleur As String) As Integer
        ' Reads a colour's hit label, the way GetOnes reads saved ones.
        GetScore = 0
        Select Case Kleur
            Case "Blue"
                Return CInt(FrmMain.blue_hitcount.Text)
            Case "Green"
                Return CInt(FrmMain.green_hitcount.Text)
            Case "Lilac"
                Return CInt(FrmMain.lilac_hitcount.Text)
            Case "Yellow"
                Return CInt(FrmMain.yellow_hitcount.Text)
        End Select
    End Function


    Public Sub Add2Hitcount(ByVal Waarde As Integer, ByVal Kleur As String)

        ' Adds to the colour's hit label and rewrites it as at least four digits: 7 becomes 0007,
        ' 12 becomes 0012. Right keeps the last four characters, so 12345 would show as 2345. The
        ' new total is also stored as the current player's Score, so callers pass that player's
        ' colour.
        Dim Net As Integer = 0

        Select Case Kleur
            Case "Blue"
                Net = CInt(FrmMain.blue_hitcount.Text) + Waarde
                FrmMain.blue_hitcount.Text = Right("000" & Net.ToString, 4)
                PlayerSequence(CurrentPlayer).Score = Net
            Case "Green"
                Net = CInt(FrmMain.green_hitcount.Text) + Waarde
                FrmMain.green_hitcount.Text = Right("000" & Net.ToString, 4)
                PlayerSequence(CurrentPlayer).Score = Net
            Case "Lilac"
                Net = CInt(FrmMain.lilac_hitcount.Text) + Waarde
                FrmMain.lilac_hitcount.Text = Right("000" & Net.ToString, 4)
                PlayerSequence(CurrentPlayer).Score = Net
            Case "Yellow"
                Net = CInt(FrmMain.yellow_hitcount.Text) + Waarde
                FrmMain.yellow_hitcount.Text = Right("000" & Net.ToString, 4)
                PlayerSequence(CurrentPlayer).Score = Net
        End Select
    End Sub

    Public Sub Add2Ones(ByVal Waarde As Integer, ByVal Kleur As String)
        ' Same four-digit update for saved ones, without touching Score. Every shown caller that
        ' subtracts first checks the balance with GetOnes or the label, so these paths never write
        ' a negative value.
        Dim Net As Integer = 0

        Select Case Kleur
            Case "Blue"
                Net = CInt(FrmMain.blue_ones.Text) + Waarde
                FrmMain.blue_ones.Text = Right("000" & Net.ToString, 4)
            Case "Green"
                Net = CInt(FrmMain.green_ones.Text) + Waarde
                FrmMain.green_ones.Text = Right("000" & Net.ToString, 4)
            Case "Lilac"
                Net = CInt(FrmMain.lilac_ones.Text) + Waarde
                FrmMain.lilac_ones.Text = Right("000" & Net.ToString, 4)
            Case "Yellow"
                Net = CInt(FrmMain.yellow_ones.Text) + Waarde
                FrmMain.yellow_ones.Text = Right("000" & Net.ToString, 4)
        End Select
    End Sub

    Public Function CountPawnsThatCanMove() As Integer

        'telt de zetten die de speler kan doen en bouwt de lijst voor de computer op
        If Debugrun Then WriteLog("[CountPawnsThatCanMove] start voor " & PlayerSequence(CurrentPlayer).myAlias)
        ' Counts legal moves for the current player and rebuilds ComputerAvailableMoves, the list
        ' the computer chooses from. Each pawn of the current colour on the track that is not in
        ' ComputerNoGoMoves gets one landing cell: the die value up or down by Direction, doubled
        ' for a lion except in stage 4. Movers compare the count with 1 to choose between asking
        ' for another pawn and passing the turn.
        Dim pbBestemming As PictureBox = Nothing

        Dim reply As Integer = 0
        Dim Worp As Integer = FrmMain.Die.Tag
        Dim VanafCel As PictureBox = Nothing
        Dim VanafCelIdx = -1
        Dim BestemmingCel As Integer = 100
        Dim PionInx As Integer = -1

        Dim ScarabInx As Integer = -1
        Dim OpTeHefpionKleur As String = ""
        Dim OpTeHefpionType As String = ""

        Dim Movei As Integer = -1

        Try
            ' The list is rebuilt from scratch on every call.
            If Not ComputerAvailableMoves Is Nothing Then ComputerAvailableMoves = Nothing
            'kijkt alle pawns af
            For Each Scarab In Scarabs
                ' Only track pawns, whose location starts with c, of the current colour are
                ' considered.
                If InStr(Scarab.MyCurrentLocation, "c") = 1 And Scarab.MyColor = PlayerSequence(CurrentPlayer).MyColor Then

                    VanafCel = FrmMain.Controls(Scarab.MyCurrentLocation)

                    PionInx = GetScarabOnFieldByTag(VanafCel.Tag)
                    ' Pawns already tried this turn are skipped, which is how repeated refusals
                    ' run out of options.
                    If InStr(ComputerNoGoMoves, PionInx) Then Continue For
                    If Debugrun Then WriteLog("[CountPawnsThatCanMove] pawn " & PionInx & " on source " & VanafCel.Name & " with color=" & Scarab.MyColor)
                    'looking for a possible move
                    VanafCelIdx = Scarab.MyCurrentLocation.Replace("c", "")
                    Select Case Scarab.MyType
                        Case "Lion"

                            Select Case PlayerSequence(CurrentPlayer).Direction
                                Case "UpWards"
                                    ' In stage 4 a lion moves by the plain die value, matching
                                    ' DoMoveDownWardsStage4; in every other stage the value is
                                    ' doubled.
                                    Select Case PlayerSequence(CurrentPlayer).PlayerGameStage
                                        Case 4  'lion can only leave in singular mode
                                            BestemmingCel = VanafCelIdx + Worp
                                        Case Else
                                            BestemmingCel = VanafCelIdx + (Worp * 2)
                                    End Select
                                Case Else
                                    Select Case PlayerSequence(CurrentPlayer).PlayerGameStage
                                        Case 4  'lion can only leave in singular mode
                                            BestemmingCel = VanafCelIdx - Worp
                                        Case Else
                                            BestemmingCel = VanafCelIdx - (Worp * 2)
                                    End Select
                            End Select
                        Case "Scarab"
                            If PlayerSequence(CurrentPlayer).Direction = "UpWards" Then
                                BestemmingCel = VanafCelIdx + Worp
                            Else
                                BestemmingCel = VanafCelIdx - Worp
                            End If
                    End Select

                    ' A landing cell on the track is checked for occupancy; cells outside 0 to 57
                    ' are handled after this block.
                    If BestemmingCel >= 0 And BestemmingCel <= 57 Then
                        pbBestemming = FrmMain.Controls("c" & BestemmingCel.ToString)

                        If pbBestemming.Tag = "" Then
                            'de bestemming is leeg

                            'new situation 23 nov 2016
                            'variables: soort pion en locatie bezettend
                            If ComputerAvailableMoves Is Nothing Then
                                ' The first entry uses ReDim, later ones ReDim Preserve growing
                                ' the array by one; Movei is the index of the newest entry.
                                Movei = 0
                                ReDim ComputerAvailableMoves(0)
                            Else
                                Movei += 1
                                ReDim Preserve ComputerAvailableMoves(Movei)
                            End If
                            'built a list of available positions to move
                            If Debugrun Then WriteLog("[CountPawnsThatCanMove 1] adding cmove:" & Movei.ToString & "for pawn " & PionInx & " on source " & VanafCel.Name & " with color=" & Scarab.MyColor & " bestemming=" & pbBestemming.Name)
                            ComputerAvailableMoves(Movei).ScarabInx = PionInx
                            ComputerAvailableMoves(Movei).VolgendeCel = BestemmingCel
                            ComputerAvailableMoves(Movei).Source = VanafCel
                            ComputerAvailableMoves(Movei).Bestemming = pbBestemming
                            ComputerAvailableMoves(Movei).CanThrowBack = False
                            ComputerAvailableMoves(Movei).CanKill = False
                            ComputerAvailableMoves(Movei).CanGotoVillageOrWell = False

                            reply += 1

                        Else
                            'neem de info van pbBestemming karakteristieken mee
                            ScarabInx = GetScarabOnFieldByTag(pbBestemming.Tag)
                            OpTeHefpionKleur = Scarabs(ScarabInx).MyColor
                            OpTeHefpionType = Scarabs(ScarabInx).MyType

                            ' An own pawn on the landing cell adds no move. The refusal is written
                            ' to the game log, and this happens on every call.
                            If PlayerSequence(CurrentPlayer).MyColor = OpTeHefpionKleur Then
                                Log(Scarab.MyColor & " " & Scarab.MyType & " on cel " & pbBestemming.Name.Replace("c", "") & " cannot move, destination occupied by own " & OpTeHefpionType)
                            End If

                            ' Only a lion can take an opposing lion, and such a move is listed
                            ' with CanThrowBack.
                            If Not PlayerSequence(CurrentPlayer).MyColor = OpTeHefpionKleur And OpTeHefpionType = "Lion" Then
                                'niet eigen kleur, Lion dus niet aanraken, tenzij ik een Lion ben, dan slaan
                                If Scarab.MyType = "Lion" Then

                                    'new situation 23 nov 2016
                                    'variables: soort pion en locatie bezettend
                                    If ComputerAvailableMoves Is Nothing Then
                                        Movei = 0
                                        ReDim ComputerAvailableMoves(0)
                                    Else
                                        Movei += 1
                                        ReDim Preserve ComputerAvailableMoves(Movei)
                                    End If
                                    'built a list of available positions to move
                                    If Debugrun Then WriteLog("[CountPawnsThatCanMove 2] adding cmove:" & Movei.ToString & "for pawn " & PionInx & " on source " & VanafCel.Name & " with color=" & Scarab.MyColor & " bestemming=" & pbBestemming.Name)
                                    ComputerAvailableMoves(Movei).ScarabInx = PionInx
                                    ComputerAvailableMoves(Movei).VolgendeCel = BestemmingCel
                                    ComputerAvailableMoves(Movei).Source = VanafCel
                                    ComputerAvailableMoves(Movei).Bestemming = pbBestemming
                                    ComputerAvailableMoves(Movei).CanThrowBack = True
                                    ComputerAvailableMoves(Movei).CanKill = False
                                    ComputerAvailableMoves(Movei).CanGotoVillageOrWell = False

                                    reply += 1

                                Else
                                    'speler met Scarab komt op leeuw, mag niet
                                    Log(Scarab.MyColor & " " & Scarab.MyType & " on cel " & pbBestemming.Name.Replace("c", "") & " cannot move, destination occupied by " & OpTeHefpionKleur & " " & OpTeHefpionType)
                                End If
                            End If
                            ' An opposing scarab can be hit by either type of pawn.
                            If Not PlayerSequence(CurrentPlayer).MyColor = OpTeHefpionKleur And OpTeHefpionType = "Scarab" Then
                                'Applies to Leeuw en Scarab
                                'new situation 23 nov 2016
                                'variables: soort pion en locatie bezettend
                                If ComputerAvailableMoves Is Nothing Then
                                    Movei = 0
                                    ReDim ComputerAvailableMoves(0)
                                Else
                                    Movei += 1
                                    ReDim Preserve ComputerAvailableMoves(Movei)
                                End If
                                'built a list of available positions to move
                                If Debugrun Then WriteLog("[CountPawnsThatCanMove 3] adding cmove:" & Movei.ToString & "for pawn " & PionInx & " on source " & VanafCel.Name & " with color=" & Scarab.MyColor & " bestemming=" & pbBestemming.Name)
                                ComputerAvailableMoves(Movei).ScarabInx = PionInx
                                ComputerAvailableMoves(Movei).VolgendeCel = BestemmingCel
                                ComputerAvailableMoves(Movei).Source = VanafCel
                                ComputerAvailableMoves(Movei).Bestemming = pbBestemming
                                ComputerAvailableMoves(Movei).CanThrowBack = True
                                ComputerAvailableMoves(Movei).CanKill = False
                                ComputerAvailableMoves(Movei).CanGotoVillageOrWell = False

                                reply += 1
                            End If
                        End If
                    End If

                    ' Below c0 the pawn can go home to its village box; for example, a scarab on
                    ' c2 moving down with 5 gives -3. Exit For then ends the scan, so pawns later
                    ' in Scarabs are not counted.
                    If BestemmingCel < 0 Then
                        'de speler kan naar de Village gaan
                        pbBestemming = FrmMain.Controls(Scarabs(PionInx).MyVillageLocation)
                        'new situation 23 nov 2016
                        'variables: soort pion en locatie bezettend
                        If ComputerAvailableMoves Is Nothing Then
                            Movei = 0
                            ReDim ComputerAvailableMoves(0)
                        Else
                            Movei += 1
                            ReDim Preserve ComputerAvailableMoves(Movei)
                        End If
                        'built a list of available positions to move
                        ComputerAvailableMoves(Movei).ScarabInx = PionInx
                        ComputerAvailableMoves(Movei).VolgendeCel = BestemmingCel
                        ComputerAvailableMoves(Movei).Source = VanafCel
                        ComputerAvailableMoves(Movei).Bestemming = pbBestemming
                        ComputerAvailableMoves(Movei).CanThrowBack = False
                        ComputerAvailableMoves(Movei).CanKill = False
                        ComputerAvailableMoves(Movei).CanGotoVillageOrWell = True
                        reply += 1
                        Exit For
                    End If

                    ' Above c57 the move goes to the pawn's well box; for example, a scarab on c54
                    ' moving up with 5 gives 59. As above, Exit For ends the scan.
                    If BestemmingCel > 57 Then
                        'de speler kan naar de Well gaan
                        pbBestemming = FrmMain.Controls(Scarabs(PionInx).MyWellocation)
                        'new situation 23 nov 2016
                        'variables: soort pion en locatie bezettend
                        If ComputerAvailableMoves Is Nothing Then
                            Movei = 0
                            ReDim ComputerAvailableMoves(0)
                        Else
                            Movei += 1
                            ReDim Preserve ComputerAvailableMoves(Movei)
                        End If
                        'built a list of available positions to move
                        ComputerAvailableMoves(Movei).ScarabInx = PionInx
                        ComputerAvailableMoves(Movei).VolgendeCel = BestemmingCel
                        ComputerAvailableMoves(Movei).Source = VanafCel
                        ComputerAvailableMoves(Movei).Bestemming = pbBestemming
                        ComputerAvailableMoves(Movei).CanThrowBack = False
                        ComputerAvailableMoves(Movei).CanKill = False
                        ComputerAvailableMoves(Movei).CanGotoVillageOrWell = True
                        reply += 1
                        Exit For
                    End If
                End If
            Next

            ' The rest only writes the list to the debug file.
            If ComputerAvailableMoves Is Nothing Then
                If Debugrun Then WriteLog("[CountPawnsThatCanMove] no available moves for " & PlayerSequence(CurrentPlayer).myAlias)
            Else
                If Debugrun Then WriteLog("[CountPawnsThatCanMove] " & ComputerAvailableMoves.Length & " available moves for " & PlayerSequence(CurrentPlayer).myAlias)
                For Each cmove As AvailableMovesRecord In ComputerAvailableMoves
                    If Debugrun Then WriteLog("ScarabInx= " & cmove.ScarabInx & " Source=" & cmove.Source.Name & " Bestemming:" & cmove.Bestemming.Name)
                Next
            End If

        Catch ex As Exception
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[CountPawnsThatCanMove] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))

            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")
            MsgBox("[CountPawnsThatCanMove] Error: " & ex.Message)
        Finally
            ' Set in Finally, so the count so far is returned even if an exception cut the scan
            ' short.
            CountPawnsThatCanMove = reply
        End Try
    End Function

    ''' <summary>
    ''' Besides showing the text the focus is placed on the cast button
    ''' so the arrow will be invisible
    ''' </summary>
    ''' <param name="Tekst"></param>
    ''' <remarks></remarks>
    Public Sub Info(ByVal Tekst As String)
        FrmMain.txt_info.Text = Tekst
        FrmMain.pb_cast.Select()
    End Sub

    'cleans status.
    Public Sub LeegStatus()
        ' Clears the status item named status; DoEvents repaints it at once.
        FrmMain.lbl_status.Items.Item("status").Text = ""
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' shows the message in the status bar
    ''' </summary>
    ''' <param name="Bericht"></param>
    ''' <remarks></remarks>
    Public Sub MeldStatus(ByVal Bericht As String)
        FrmMain.lbl_status.Items.Item("status").Text = Bericht
        Application.DoEvents()
    End Sub

    Public Sub Log(ByVal Txt As String)
        ' New lines go to the top, so the log reads newest first, and a turn's closing separator
        ' appears above that turn's messages.
        FrmMain.lst_log.Items.Insert(0, Txt)
    End Sub

    Public Function CompactString(MyString As String, Width As Integer, Font As Font, FormatFlags As TextFormatFlags) As String
        'Deze functie verkort een string tot een korte versie van deze string, zodanig dat de lengte daarvan
        'de opgegeven width (in pixels) niet overschrijdt
        'gebruik: Me.Text = CompactString("Hello World", 150, Me.Font, TextFormatFlags.PathEllipsis)

        Dim S As String = String.Copy(MyString)
        ' With ModifyString, MeasureText writes the shortened text into S itself. String.Copy
        ' gives S its own instance, so the caller's string is left unchanged.
        TextRenderer.MeasureText(S, Font, New Size(Width, 0), TextFormatFlags.ModifyString Or FormatFlags)
        CompactString = S
    End Function

    ''' <summary>
    ''' Initcap produceert initcap tekst. De beginletter wordt een hoofdletter.
    ''' </summary>
    ''' <param name="Woord">Een variabele die "" bevat levert "Empty-string" op</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InitCap(ByVal Woord As String) As String
        If Woord = "" Then Woord = "empty-string"
        ' Upper-cases the first character and keeps the rest, so scarab becomes Scarab.
        InitCap = Char.ToUpper(Woord(0)) + Woord.Substring(1)
    End Function


End Module
