' Lists the saved games stored in the SQLite database and rebuilds a running game from the one the
' user picks. On load the list is filled newest first and the top row is preselected. Clicking a
' row copies its ID into txt_game_id, which every restore query reads. The restore works in
' numbered steps: log records, board reset, meta data, players, then pawns drawn on FrmMain; steps
' 2 to 4 stop with a message box if they fail. The code writes shared game state (GameStage,
' CurrentPlayer, SaveGameArray, PlayerSequence) and, when the current player is a computer, hands
' control to the main form's die cast.
Imports System.Data.SQLite
Public Class Restoregame

    ''' <summary>
    ''' InitControls disables the restore button first, and only Vul_lv enables it again if it finds
    ''' at least one saved game, so an empty database leaves nothing to restore.
    ''' </summary>
    Private Sub Restoregame_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cursor = Cursors.AppStarting
        InitControls()
        Vul_lv()
        If lv.Items.Count = 0 Then
            Meld("There are no Saved Games in the database.")

        Else
            Meld("Select Row to restore the Saved game")
        End If
        Cursor = Cursors.Default
    End Sub

    Private Sub RestoreMetaData()
        ' Reads only slot 0 of SaveGameArray, so it must run after Get_SaveGames has filled that
        ' slot and reported success.
        GameStage = SaveGameArray(0).GAMESTAGE
        CurrentPlayer = SaveGameArray(0).CURRENT_PLAYER

        FrmMain.txt_info.Text = SaveGameArray(0).TXT_INFO
        MaxScarabs = SaveGameArray(0).MAX_SCARABS
        NumberOfPlayers = SaveGameArray(0).NumberOfPlayers
        ' A DieValue outside 1 to 6 matches no case, and the die picture keeps whatever image it
        ' already had.
        Select Case SaveGameArray(0).DieValue
            Case 1
                FrmMain.Die.Image = Graphics.Een.Image
            Case 2
                FrmMain.Die.Image = Graphics.Twee.Image
            Case 3
                FrmMain.Die.Image = Graphics.Drie.Image
            Case 4
                FrmMain.Die.Image = Graphics.Vier.Image
            Case 5
                FrmMain.Die.Image = Graphics.Vijf.Image
            Case 6
                FrmMain.Die.Image = Graphics.Zes.Image
        End Select
        CompulsoryMoveFromc0 = SaveGameArray(0).CompulsoryMoveFromc0
    End Sub

    Private Sub btn_restore_Click(sender As Object, e As EventArgs) Handles btn_restore.Click
        Cursor = Cursors.AppStarting

        'set up the intial board
        Dim Sql = "select * from Logrecord where MHN_ID =" & CInt(txt_game_id.Text) & " order by REGELNR asc"
        ' CInt throws if txt_game_id does not hold a number; the text normally comes from the
        ' first column of the list, which Vul_lv reads from the ID column.
        Dim OK = False
        ' The log list is emptied before this game's log records are read in ascending REGELNR
        ' order.
        FrmMain.lst_log.Items.Clear() 'restart the log
        Get_LogRecord(Sql)
        'Have the controls everything, what one would expect right at the start of a game:
        Meld("Step 1: Resetting Game Board")

        ' GameStage stays "SetUp" while the board is reset and the saved data is loaded; it
        ' becomes "Running" only after every step has succeeded.
        GameStage = "SetUp"
        InitScarabs()
        ResetGame()
        Meld("Step 1: Complete")

        'Get the Metadata
        Meld("Step 2: Restoring Meta Game data")

        Sql = "select * from SaveGames where ID =" & CInt(txt_game_id.Text)

        SaveGameArray(0) = Get_SaveGames(Sql, OK)
        ' On failure the form stays open and the board is left in its reset state from step 1.
        If Not OK Then
            Cursor = Cursors.Default
            MsgBox("Could not retrieve Meta Game Data, restore not possible")
            Exit Sub
        End If

        Meld("Step 2: Complete")
        'Restore the Metadata
        RestoreMetaData()

        Meld("Step 3: Restoring Player Information")
        'Retrieve  Info from PLAYER
        Sql = "select * from Player where MHN_ID =" & CInt(txt_game_id.Text)

        OK = Get_player(Sql)
        If Not OK Then
            Cursor = Cursors.Default
            MsgBox("Could not retrieve Player Information, restore not possible")
            Exit Sub
        End If
        Meld("Step 3: Complete")

        'Retrieve pawns in tombs and villageses
        Meld("Step 4: Restoring Pawn Locations")

        'Retrieve  Info from PAWNS
        Sql = "select * from Pawns where MHN_ID =" & CInt(txt_game_id.Text)
        ' Get_Pawns reads the rows and RestorePawns then draws them on FrmMain; both must succeed
        ' before the turn is set up.
        OK = Get_Pawns(Sql)
        If Not OK Then
            Cursor = Cursors.Default
            MsgBox("Could not retrieve Pawn Information, restore not possible")
            Exit Sub
        End If
        OK = RestorePawns()
        If Not OK Then
            Cursor = Cursors.Default
            MsgBox("Could not set Pawn Information, restore not possible")
            Exit Sub
        End If
        ' Lets FrmMain repaint the restored pieces before the turn indicators are changed below.
        Application.DoEvents()

        Cursor = Cursors.Default
        CancelWasPressed = False
        GameStage = "Running"

        ' Drops the last two characters of the player's picture box name and appends "75x75"; for
        ' example "pb_x_50" becomes "pb_x_75x75", the larger image shown in pb_scarab.
        Dim PicName As String = Microsoft.VisualBasic.Left(PlayerSequence(CurrentPlayer).MyPicBoxName, PlayerSequence(CurrentPlayer).MyPicBoxName.Length - 2) & "75x75"
        Dim MyPicBox As PictureBox = TryCast(Graphics.Controls(PicName), PictureBox)
        SetArrow()
        FrmMain.pb_scarab.Image = MyPicBox.Image
        Waiting4Selection = False
        FrmMain.pb_crown.Visible = False
        FrmMain.pb_crown.SendToBack()
        FrmMain.arrow.Visible = True
        FrmMain.arrow.BringToFront()

        Log("Game " & txt_game_id.Text & " (" & SaveGameArray(0).DESCRIPTION & ") restored.")

        ' A human player only gets a prompt to cast the die. A computer player's turn starts at
        ' once by calling the cast handler directly. Any other player type gets neither.
        Select Case PlayerSequence(CurrentPlayer).MyTypeOfPlayer
            Case "Human"
                Log("------------------")
                FrmMain.txt_info.Text = PlayerSequence(CurrentPlayer).myAlias & " cast the die."
                Log(PlayerSequence(CurrentPlayer).myAlias & " cast the die.")
            Case "Computer"
                Log("Current player is a computeropponent.")
                Log("The game will continue immediately.")
                Log("------------------")
                FrmMain.txt_info.Text = "Computer Opponent " & PlayerSequence(CurrentPlayer).myAlias & " casts the die."
                Log("Computer Opponent " & PlayerSequence(CurrentPlayer).myAlias & " casts the die.")
                FrmMain.pb_cast_Click(vbNull, Nothing)
        End Select

        ' For a computer player this runs only after pb_cast_Click has returned.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Returns True only when the whole Try block finishes; the Finally block copies ok into the
    ''' return value in every case.
    ''' </summary>
    Private Function RestorePawns() As Boolean
        RestorePawns = False
        Dim ok As Boolean = False
        Dim MyColor As String

        Dim MyPawn As PictureBox = Nothing

        Try
            MyColor = ""
            ' The four village_7 boxes are cleared so that only pawns restored there show an
            ' image.
            FrmMain.pb_blue_village_7.Image = Nothing
            FrmMain.pb_green_village_7.Image = Nothing
            FrmMain.pb_lilac_village_7.Image = Nothing
            FrmMain.pb_yellow_village_7.Image = Nothing

            ' Each player's colour is matched against every scarab. A scarab is drawn only if its
            ' colour matches and its location is not empty, so scarabs whose colour belongs to no
            ' player in PlayerSequence stay hidden.
            For Each Color In PlayerSequence
                MyColor = Color.MyColor
                For Each scarab In Scarabs
                    If scarab.MyColor = MyColor And scarab.MyCurrentLocation <> "" Then
                        ' MyCurrentLocation holds the name of a FrmMain control. The pawn image is
                        ' taken from the Graphics form, and the village location is kept in the
                        ' box's Tag.
                        Dim MyPicBox As PictureBox = TryCast(FrmMain.Controls(scarab.MyCurrentLocation), PictureBox)
                        MyPawn = TryCast(Graphics.Controls(scarab.MyPicBoxName), PictureBox)
                        MyPicBox.Image = MyPawn.Image
                        MyPicBox.BringToFront()
                        MyPicBox.Tag = scarab.MyVillageLocation

                    End If
                Next
            Next

            'switch on the upper scarabs
            For Each Player In PlayerSequence
                ' Control names are built from the lower-cased colour, for example "pb_" & colour
                ' & "_scarab", so colour and control names must match.
                MyColor = LCase(Player.MyColor)
                Dim MyPicBoxRaised As PictureBox = TryCast(FrmMain.Controls("pb_" & MyColor & "_scarab"), PictureBox)
                MyPawn = TryCast(Graphics.Controls("pb_" & MyColor & "_scarab_up"), PictureBox)
                MyPicBoxRaised.Image = MyPawn.Image
                MyPicBoxRaised.Visible = True

                'scarab_on_tomb
                Dim MyPicBoxRaised_on_tomb As PictureBox = TryCast(FrmMain.Controls("pb_" & MyColor & "_scarab_on_tomb"), PictureBox)
                MyPawn = TryCast(Graphics.Controls("pb_" & MyColor & "_scarab_up"), PictureBox)
                MyPicBoxRaised_on_tomb.Image = MyPawn.Image
                MyPicBoxRaised_on_tomb.Visible = True

                Dim MyControl_ones = TryCast(FrmMain.Controls(MyColor & "_ones"), Label)
                MyControl_ones.Visible = True
                ' Pads to four characters by taking the rightmost four of "000" plus the number: 7
                ' gives "0007", while 12345 gives "2345".
                MyControl_ones.Text = Microsoft.VisualBasic.Right("000" + Player.SavedOnes.ToString, 4)

                Dim MyControl_hitcount = TryCast(FrmMain.Controls(MyColor & "_hitcount"), Label)
                MyControl_hitcount.Visible = True
                MyControl_hitcount.Text = Microsoft.VisualBasic.Right("000" + Player.Score.ToString, 4)
            Next

            ok = True
        Catch ex As Exception

            ok = False
            If Debugrun Then WriteLog("------ERROR DUMP------")
            If Debugrun Then WriteLog("[RestorePawns] Error")
            If Debugrun Then WriteLog(GetErrorLineNumber(ex))
            If Debugrun Then WriteLog(ex.Message)
            If Debugrun Then WriteLog(ex.StackTrace)
            If Debugrun Then WriteLog("----------------------")
            MsgBox("[RestorePawns] Error: " & ex.Message)
        Finally
            RestorePawns = ok
        End Try

    End Function

    ''' <summary>
    ''' Same as exit, except that CancelWasPressed is set to True.
    ''' </summary>
    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click

        If Connect.State = ConnectionState.Open Then Connect.Close()
        txt_game_id.Text = ""
        txt_date.Text = ""
        txt_description.Text = ""
        CancelWasPressed = True
        Me.Close()
    End Sub

    Private Sub InitControls()
        btn_cancel.Enabled = True
        btn_exit.Enabled = True

        btn_restore.Enabled = False

        CancelWasPressed = False
    End Sub

    ''' <summary>
    ''' DoEvents is needed because the restore runs on the UI thread; without it the status text
    ''' would not repaint until the click handler ends.
    ''' </summary>
    Private Sub Meld(txt As String)
        lbl_status.Items("status").Text = txt
        Application.DoEvents()
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        If Connect.State = ConnectionState.Open Then Connect.Close()
        txt_game_id.Text = ""
        txt_date.Text = ""
        txt_description.Text = ""
        Me.Close()

    End Sub
    ''' <summary>
    ''' ID and TIMESTAMP are cast to text in SQL so that GetString can read every column. Ordering
    ''' by ID descending puts the newest save first, and that row is preselected.
    ''' </summary>
    Sub Vul_lv()
        Dim SQL = "select cast(ID as text), cast(TIMESTAMP as text), DESCRIPTION from SaveGames order by id DESC"
        Dim myreader As SQLiteDataReader = Nothing
        Try
            lv.Items.Clear()
            If Connect.State = ConnectionState.Closed Then
                Connect.Open()
            End If
            Dim mycommand As SQLiteCommand = Connect.CreateCommand
            mycommand.CommandText = SQL
            myreader = mycommand.ExecuteReader
            Do While myreader.Read()
                Dim lvItem As ListViewItem = New ListViewItem
                lvItem.Text = myreader.GetString(0)
                With lvItem
                    .SubItems.Add(myreader.GetString(1))
                    .SubItems.Add(myreader.GetString(2))
                End With
                lv.Items.Add(lvItem)
            Loop
            mycommand.Dispose()
            If lv.Items.Count >= 1 Then
                Dim myItem As ListViewItem
                lv.Items(0).Selected = True
                myItem = lv.Items(0)
                txt_game_id.Text = myItem.Text
                txt_date.Text = myItem.SubItems(1).Text
                ' The description is shortened to fit 200 pixels in the text box's font, with an
                ' ellipsis in the middle.
                txt_description.Text = CompactString(myItem.SubItems(2).Text, 200, txt_description.Font, TextFormatFlags.PathEllipsis)
                btn_restore.Text = "Restore Game " & txt_game_id.Text
                btn_restore.Enabled = True
            End If
        Catch ex As Exception
            If Debugrun Then WriteLog("[Vul_lv] error: " & ex.Message)
            MsgBox("[Vul_lv] error: " & ex.Message)
        Finally
            ' The reader is closed here whether the query succeeded or failed.
            If myreader IsNot Nothing Then myreader.Close()
        End Try
    End Sub

    Private Sub lv_MouseClick(sender As Object, e As MouseEventArgs) Handles lv.MouseClick
        Dim myItem As ListViewItem
        ' With no selection the restore button is disabled. With exactly one selected row the
        ' fields are filled. Any larger count leaves the fields and button unchanged.
        Select Case lv.SelectedItems.Count
            Case 0
                btn_restore.Enabled = False
                Exit Sub
            Case 1
                myItem = lv.SelectedItems(0)
                txt_game_id.Text = myItem.Text
                txt_date.Text = myItem.SubItems(1).Text
                txt_description.Text = CompactString(myItem.SubItems(2).Text, 200, txt_description.Font, TextFormatFlags.PathEllipsis)
                btn_restore.Text = "Restore Game " & txt_game_id.Text
                btn_restore.Enabled = True
        End Select
    End Sub
End Class
