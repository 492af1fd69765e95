' Saves and restores a board game's state in a SQLite database through the shared connection
' Connect, which most routines open only when it is closed. The write routines insert one save's
' rows into SaveGames, Player, Pawns and Logrecord, storing the caller's ID as ID or MHN_ID so the
' rows of one save share it. MHN_SEQ1_NEXTVAL hands out increasing numbers that can serve as such
' an ID. The Get_ routines run a caller's SELECT and copy rows into the module-level arrays
' Scarabs, PlayerSequence and SaveGameArray, or into FrmMain's log list. Most routines catch
' errors, show a message box and return False or a flag; Get_player lets exceptions reach its
' caller.
Imports System.Data.SQLite

Module SQL
    ''' <summary>
    ''' Inserts one Pawns row per scarab for indexes 0 to 27, with INX = i and MHN_ID = ID. Text
    ''' fields are bound as parameters, and Nothing becomes "" so those columns never get NULL.
    ''' MyPlayerInx is concatenated into the SQL as a number. Returns True only after all 28 inserts
    ''' succeed. On the first failure it shows a message and returns False, and rows inserted before
    ''' the failure are not removed here.
    ''' </summary>
    Public Function WritePawns(ByRef ID As Integer) As Boolean
        Dim MySQL, Values, Statement As String
        Dim Cmd As SQLiteCommand
        Dim i As Integer
        WritePawns = False
        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()

            Cmd = Connect.CreateCommand
            MySQL = "insert into Pawns (INX , MHN_ID ,MyCurrentLocation ," _
                    & "MyVillageLocation, MyWellocation, MyKillocation, MyType, MyColor, " _
                    & "MyPicBoxName, MyTypeOfPlayer, MyPlayerInx ) VALUES ("
            ' The fixed upper bound requires Scarabs to hold at least 28 entries; a shorter array
            ' raises an index error, which the Catch turns into False.
            For i = 0 To 27
                Values = i & "," _
                    & ID & "," _
                    & "@MyCurrentLocation," _
                    & "@MyVillageLocation," _
                    & "@MyWellocation," _
                    & "@MyKillocation," _
                    & "@MyType," _
                    & "@MyColor," _
                    & "@MyPicBoxName," _
                    & "@MyTypeOfPlayer," _
                    & Scarabs(i).MyPlayerInx & ");"
                Statement = MySQL & Values

                If Debugrun Then MainMod.WriteLog("{WritePawns] " & Statement)
                Cmd.CommandText = Statement
                ' The same command object is reused for every row, so the previous row's
                ' parameters are cleared before this row's values are bound.
                Cmd.Parameters.Clear()
                Cmd.Parameters.AddWithValue("@MyCurrentLocation", If(Scarabs(i).MyCurrentLocation, ""))
                Cmd.Parameters.AddWithValue("@MyVillageLocation", If(Scarabs(i).MyVillageLocation, ""))
                Cmd.Parameters.AddWithValue("@MyWellocation", If(Scarabs(i).MyWellocation, ""))
                Cmd.Parameters.AddWithValue("@MyKillocation", If(Scarabs(i).MyKillocation, ""))
                Cmd.Parameters.AddWithValue("@MyType", If(Scarabs(i).MyType, ""))
                Cmd.Parameters.AddWithValue("@MyColor", If(Scarabs(i).MyColor, ""))
                Cmd.Parameters.AddWithValue("@MyPicBoxName", If(Scarabs(i).MyPicBoxName, ""))
                Cmd.Parameters.AddWithValue("@MyTypeOfPlayer", If(Scarabs(i).MyTypeOfPlayer, ""))
                Cmd.ExecuteNonQuery()
            Next
            Cmd.Dispose()
            WritePawns = True
            Exit Function
        Catch ex As Exception
            MsgBox("[WritePawns] error: " & ex.Message, _
                   MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Mehen says:")
        End Try
    End Function
    ''' <summary>
    ''' Imitates a database sequence. It reads max(NEXTVAL), adds 1, inserts the new value and then
    ''' deletes every smaller value, so the table keeps a single row. Example: the table holds 7, so
    ''' this returns 8 and the table then holds only 8. With an empty table max() gives NULL, which
    ''' counts as 0, so it returns 1. On any error it returns -1, and on success it leaves Connect
    ''' closed.
    ''' </summary>
    Public Function MHN_SEQ1_NEXTVAL() As Integer
        Dim Cmd As SQLiteCommand
        Dim MySQL As String
        Dim Readme As SQLiteDataReader
        Dim LastUsedValue As Integer = -1
        Dim UsableVal As Integer = -1
        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Cmd = Connect.CreateCommand

            MySQL = "select max(NEXTVAL) from MHN_SEQ1"
            Cmd.CommandText = MySQL
            Readme = Cmd.ExecuteReader
            Readme.Read()
            ' An aggregate query always yields one row, so the DBNull test is what catches the
            ' empty-table case.
            If Readme.HasRows Then
                If Not IsDBNull(Readme(0)) Then
                    LastUsedValue = CInt(Readme(0))
                Else
                    LastUsedValue = 0
                End If
            Else
                LastUsedValue = 0
            End If
            UsableVal = LastUsedValue + 1
            ' The reader must be closed before the same command can run the insert.
            Readme.Close()
            Cmd.CommandText = "insert into MHN_SEQ1 (NEXTVAL) values (" & UsableVal & ");"
            Cmd.ExecuteNonQuery()
            Readme.Close()
            Readme.Dispose()
            'delete previous records
            Connect.Close()
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            ' Removing every value below the new one keeps the next max() lookup equal to the
            ' value just handed out.
            Cmd.CommandText = "delete from MHN_SEQ1 where NEXTVAL < " & UsableVal & ";"
            Cmd.ExecuteNonQuery()
            Cmd.Dispose()
            If Connect.State = ConnectionState.Open Then Connect.Close()
        Catch ex As Exception
            MsgBox("[MHN_SEQ1_NEXTVAL] error: " & ex.Message, MsgBoxStyle.OkOnly _
                   Or MsgBoxStyle.Exclamation, "Mehen says:")
            UsableVal = -1
        End Try
        Return UsableVal
    End Function

    ''' <summary>
    ''' Clears lst_log before querying, so the list ends up empty if the query fails. It then adds
    ''' the string in column TEXT for each row whose first column is not NULL. The caller's query
    ''' must return a text column named TEXT.
    ''' </summary>
    Public Sub Get_LogRecord(ByVal MySQL As String)

        FrmMain.lst_log.Items.Clear()

        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim Cmd As SQLiteCommand
            Dim Readme As SQLiteDataReader

            Cmd = Connect.CreateCommand
            Cmd.CommandText = MySQL
            Readme = Cmd.ExecuteReader
            ' Inside the loop HasRows is already true because Read succeeded; only the NULL test
            ' on column 0 filters rows.
            Do While Readme.Read
                If Readme.HasRows Then
                    If Not IsDBNull(Readme(0)) Then
                        FrmMain.lst_log.Items.Add(Readme.GetString(Readme.GetOrdinal("TEXT")))
                    End If
                End If
            Loop
            Cmd.Dispose()
            Readme.Close()
            Readme.Dispose()
        Catch ex As Exception
            If Debugrun Then WriteLog("[Get_LogRecord] error " & ex.Message)
            MsgBox("[Get_LogRecord] error " & ex.Message, MsgBoxStyle.OkOnly _
                   Or MsgBoxStyle.Exclamation, "Mehen says:")
        End Try
    End Sub
    ''' <summary>
    ''' Runs any non-query statement text exactly as given; values in it must already be quoted by
    ''' the caller. Returns True when it runs without an exception.
    ''' </summary>
    Public Function ExecuteSQL(ByVal SQLCmd As String) As Boolean
        ExecuteSQL = False
        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim Cmd As SQLiteCommand
            Cmd = Connect.CreateCommand
            Cmd.CommandText = SQLCmd
            Cmd.ExecuteNonQuery()
            Cmd.Dispose()
            ExecuteSQL = True
        Catch ex As Exception
            If Debugrun Then WriteLog("[ExecuteSQL] error: " & ex.Message)
            MsgBox("[ExecuteSQL] error: " & ex.Message, MsgBoxStyle.OkOnly _
                   Or MsgBoxStyle.Exclamation, "Mehen says:")
        End Try
    End Function
    ''' <summary>
    ''' Works like ExecuteSQL, except that an open connection is first closed and reopened, so the
    ''' statement always runs on a freshly opened connection.
    ''' </summary>
    Public Function RemoveSaveGame(ByVal SQLCmd As String) As Boolean
        RemoveSaveGame = False
        Try
            If Connect.State = ConnectionState.Open Then Connect.Close()
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim Cmd As SQLiteCommand
            Cmd = Connect.CreateCommand
            Cmd.CommandText = SQLCmd
            Cmd.ExecuteNonQuery()
            Cmd.Dispose()
            RemoveSaveGame = True
        Catch ex As Exception
            If Debugrun Then WriteLog("[RemoveSaveGame] error: " & ex.Message)
            MsgBox("[RemoveSaveGame] error: " & ex.Message, MsgBoxStyle.OkOnly _
                   Or MsgBoxStyle.Exclamation, "Mehen says:")
        End Try
    End Function

    ''' <summary>
    ''' Stores each lst_log line as a Logrecord row with MHN_ID = ID and REGELNR = the line's list
    ''' index. Errors are only shown; the caller gets no result.
    ''' </summary>
    Public Sub WriteLogRecord(ByRef ID As Integer)
        Dim MySQL, Values, Statement, LogLine As String
        Dim Cmd As SQLiteCommand
        Dim Max As Integer = FrmMain.lst_log.Items.Count - 1
        Dim i As Integer
        Dim NumberOfLines As Integer
        NumberOfLines = Max + 1 - MaxLogrecords2Store
        Dim Addit As String = ""
        If NumberOfLines >= 1 Then
            Max = MaxLogrecords2Store
            Addit = "Too many lines in log, " & NumberOfLines & " line(s) not stored."
        End If
        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()

            Cmd = Connect.CreateCommand
            MySQL = "insert into Logrecord (MHN_ID ,REGELNR ,TEXT ) VALUES ("
            ' Over the limit, the row at index Max gets Addit instead of a list line. With an empty
            ' list Max is -1 and nothing is written.
            For i = 0 To Max
                If i <> Max Or NumberOfLines < 1 Then
                    LogLine = FrmMain.lst_log.Items(i).ToString
                Else
                    LogLine = Addit
                End If

                ' The line is embedded as a SQL literal with single quotes doubled, so it's
                ' becomes 'it''s'.
                Values = ID & "," & CStr(i) & ",'" & LogLine.Replace("'", "''") & "');"
                Statement = MySQL & Values
                If Debugrun Then WriteLog(Statement)
                Cmd.CommandText = Statement
                Cmd.ExecuteNonQuery()
            Next
            Cmd.Dispose()
            Exit Sub
        Catch ex As Exception
            MsgBox("[WriteLogRecord] error: " & ex.Message, _
                   MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Mehen says:")
        End Try
    End Sub
    ''' <summary>
    ''' Inserts one Player row per PlayerSequence entry, with INX set to its index. SavedOnes and
    ''' Score are not taken from the entry but computed by GetOnes and GetScore from the player's
    ''' color. Text fields are parameters with Nothing turned into "". The numeric and Boolean
    ''' fields are concatenated into the SQL as their string form. An empty PlayerSequence writes
    ''' nothing and returns True.
    ''' </summary>
    Public Function WritePlayer(ByRef ID As Integer) As Boolean
        Dim MySQL, Values, Statement As String
        Dim Cmd As SQLiteCommand
        Dim i As Integer
        WritePlayer = False
        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Cmd = Connect.CreateCommand
            MySQL = "insert into Player (INX , MHN_ID ,myAlias ,myColor ,Direction ," _
                    & "myPicBoxName ,myTypeOfPlayer ,HasFinished ,EndPosition ,SavedOnes ," _
                    & "Score ,PlayerGameStage ,CastOnes) VALUES ("

            For i = 0 To PlayerSequence.Length - 1
                Values = i & "," _
                    & ID & "," _
                    & "@myAlias," _
                    & "@MyColor," _
                    & "@Direction," _
                    & "@MyPicBoxName," _
                    & "@MyTypeOfPlayer," _
                    & PlayerSequence(i).HasFinished & "," _
                    & PlayerSequence(i).EndPosition & "," _
                    & GetOnes(PlayerSequence(i).MyColor) & "," _
                    & GetScore(PlayerSequence(i).MyColor) & "," _
                    & PlayerSequence(i).PlayerGameStage & "," _
                    & PlayerSequence(i).CastOnes & ");"
                Statement = MySQL & Values
                If Debugrun Then WriteLog("[WritePlayer] " & Statement)
                Cmd.CommandText = Statement
                Cmd.Parameters.Clear()
                Cmd.Parameters.AddWithValue("@myAlias", If(PlayerSequence(i).myAlias, ""))
                Cmd.Parameters.AddWithValue("@MyColor", If(PlayerSequence(i).MyColor, ""))
                Cmd.Parameters.AddWithValue("@Direction", If(PlayerSequence(i).Direction, ""))
                Cmd.Parameters.AddWithValue("@MyPicBoxName", If(PlayerSequence(i).MyPicBoxName, ""))
                Cmd.Parameters.AddWithValue("@MyTypeOfPlayer", If(PlayerSequence(i).MyTypeOfPlayer, ""))
                Cmd.ExecuteNonQuery()
            Next
            Cmd.Dispose()
            WritePlayer = True
            Exit Function
        Catch ex As Exception
            MsgBox("[WritePlayer] Error: " & ex.Message, _
                   MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Mehen says:")
        End Try
    End Function
    ''' <summary>
    ''' MySQL is untyped and converted with CStr. Each row is written into Scarabs at the position
    ''' given by its INX column, so row order does not matter, but INX must be a valid Scarabs
    ''' index. Returns True if at least one row with a non-NULL first column was read. A NULL in any
    ''' string column makes GetString throw, and the Catch returns False, leaving the scarabs loaded
    ''' so far already changed.
    ''' </summary>
    Public Function Get_Pawns(ByVal MySQL) As Boolean
        Get_Pawns = False
        Dim index As Integer
        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim Cmd As SQLiteCommand
            Dim Readme As SQLiteDataReader

            Cmd = Connect.CreateCommand
            Cmd.CommandText = CStr(MySQL)
            Readme = Cmd.ExecuteReader
            Do While Readme.Read()
                If Readme.HasRows Then
                    If Not IsDBNull(Readme(0)) Then
                        Get_Pawns = True
                        index = Readme.GetInt32(Readme.GetOrdinal("INX"))
                        Scarabs(index).MyCurrentLocation = Readme.GetString(Readme.GetOrdinal("MyCurrentLocation"))
                        Scarabs(index).MyVillageLocation = Readme.GetString(Readme.GetOrdinal("MyVillageLocation"))
                        Scarabs(index).MyWellocation = Readme.GetString(Readme.GetOrdinal("MyWellocation"))
                        Scarabs(index).MyKillocation = Readme.GetString(Readme.GetOrdinal("MyKillocation"))
                        Scarabs(index).MyType = Readme.GetString(Readme.GetOrdinal("MyType"))
                        Scarabs(index).MyColor = Readme.GetString(Readme.GetOrdinal("MyColor"))
                        Scarabs(index).MyPicBoxName = Readme.GetString(Readme.GetOrdinal("MyPicBoxName"))
                        Scarabs(index).MyTypeOfPlayer = Readme.GetString(Readme.GetOrdinal("MyTypeOfPlayer"))
                        Scarabs(index).MyPlayerInx = Readme.GetInt32(Readme.GetOrdinal("MyPlayerInx"))
                    End If
                End If
            Loop
            Cmd.Dispose()
            Readme.Close()
            Readme.Dispose()
        Catch ex As Exception
            Get_Pawns = False
            If Debugrun Then WriteLog("[Get_Pawns] error: " & ex.Message)
            MsgBox("[Get_Pawns] error: " & ex.Message, MsgBoxStyle.OkOnly _
                   Or MsgBoxStyle.Exclamation, "Backgammon says:")
        End Try
    End Function
    Public Function Get_player(ByVal MySQL As String) As Boolean
        Dim index As Integer
        Get_player = False
        ' ReDim without Preserve resets every entry, so any index with no matching row keeps
        ' default values. Example: NumberOfPlayers = 3 gives indexes 0 to 2, and an INX of 3 would
        ' throw.
        ReDim PlayerSequence(0 To NumberOfPlayers - 1) ' reset gamestatus Arrays
        ' There is no Catch in this routine, so database and conversion errors pass on to the
        ' caller; the Finally still closes the reader and the command.
        If Connect.State = ConnectionState.Closed Then Connect.Open()
        Dim Cmd As SQLiteCommand
        Dim Readme As SQLiteDataReader

        Cmd = Connect.CreateCommand
        Cmd.CommandText = MySQL
        Readme = Cmd.ExecuteReader
        Try
            Do While Readme.Read()
                If Readme.HasRows Then
                    If Not IsDBNull(Readme(0)) Then
                        ' The result becomes True as soon as one usable row is found, even if a
                        ' later row throws before the Finally runs.
                        Get_player = True
                        index = Readme.GetInt32(Readme.GetOrdinal("INX"))
                        PlayerSequence(index).myAlias = Readme.GetString(Readme.GetOrdinal("MyAlias"))
                        PlayerSequence(index).MyColor = Readme.GetString(Readme.GetOrdinal("MyColor"))
                        PlayerSequence(index).Direction = Readme.GetString(Readme.GetOrdinal("Direction"))
                        PlayerSequence(index).MyPicBoxName = Readme.GetString(Readme.GetOrdinal("MyPicBoxName"))
                        PlayerSequence(index).MyTypeOfPlayer = Readme.GetString(Readme.GetOrdinal("MyTypeOfPlayer"))
                        PlayerSequence(index).HasFinished = Readme.GetBoolean(Readme.GetOrdinal("HasFinished"))
                        PlayerSequence(index).EndPosition = Readme.GetInt32(Readme.GetOrdinal("EndPosition"))
                        PlayerSequence(index).SavedOnes = Readme.GetInt32(Readme.GetOrdinal("SavedOnes"))
                        PlayerSequence(index).Score = Readme.GetInt32(Readme.GetOrdinal("Score"))
                        PlayerSequence(index).PlayerGameStage = Readme.GetInt32(Readme.GetOrdinal("PlayerGameStage"))
                        PlayerSequence(index).CastOnes = Readme.GetInt32(Readme.GetOrdinal("CastOnes"))
                    End If
                End If
            Loop
        Finally
            Cmd.Dispose()
            Readme.Close()
            Readme.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Reads only the first result row into SaveGameArray(0) and returns that element; TIMESTAMP is
    ''' not read. Succes is set True only when that row exists and its first column is not NULL.
    ''' With no row, or on an error, Succes is False and the returned record is whatever
    ''' SaveGameArray(0) already held.
    ''' </summary>
    Public Function Get_SaveGames(ByVal MySQL As String, ByRef Succes As Boolean) As SavegamesRecord
        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim Cmd As SQLiteCommand
            Dim Readme As SQLiteDataReader

            Cmd = Connect.CreateCommand
            Cmd.CommandText = MySQL
            Readme = Cmd.ExecuteReader
            Readme.Read()
            If Readme.HasRows Then
                If Not IsDBNull(Readme(0)) Then
                    Succes = True
                    SaveGameArray(0).ID = Readme.GetInt32(Readme.GetOrdinal("ID"))
                    SaveGameArray(0).GAMESTAGE = Readme.GetString(Readme.GetOrdinal("GAMESTAGE"))
                    SaveGameArray(0).CURRENT_PLAYER = Readme.GetInt32(Readme.GetOrdinal("CURRENT_PLAYER"))
                    SaveGameArray(0).TXT_INFO = Readme.GetString(Readme.GetOrdinal("TXT_INFO"))
                    SaveGameArray(0).DESCRIPTION = Readme.GetString(Readme.GetOrdinal("DESCRIPTION"))
                    SaveGameArray(0).MAX_SCARABS = Readme.GetInt32(Readme.GetOrdinal("MAX_SCARABS"))
                    SaveGameArray(0).NumberOfPlayers = Readme.GetInt32(Readme.GetOrdinal("NumberOfPlayers"))
                    SaveGameArray(0).CompulsoryMoveFromc0 = Readme.GetBoolean(Readme.GetOrdinal("CompulsoryMoveFromc0"))
                    SaveGameArray(0).DieValue = Readme.GetInt32(Readme.GetOrdinal("DieValue"))
                Else
                    Succes = False
                End If
            Else
                Succes = False
            End If

            Cmd.Dispose()
            Readme.Close()
            Readme.Dispose()
        Catch ex As Exception
            Succes = False
            If Debugrun Then WriteLog("[Get_SaveGames] error: " & ex.Message)
            MsgBox("[Get_SaveGames] error: " & ex.Message, MsgBoxStyle.OkOnly _
                   Or MsgBoxStyle.Exclamation, "Mehen says:")
        End Try
        Return SaveGameArray(0)
    End Function
    ''' <summary>
    ''' Inserts a single SaveGames row keyed by ID. GameStage and the info box text are bound as
    ''' parameters. The description is inlined with its single quotes doubled. NumberOfPlayers is
    ''' taken from PlayerSequence.Length, and DieValue comes from CInt of the die's Tag. A
    ''' non-numeric Tag throws inside the Try, and the function then returns False.
    ''' </summary>
    Public Function WriteToSaveGames(ByRef ID As Integer, ByRef Description As String) As Boolean
        Dim MySQL As String
        Dim Cmd As SQLiteCommand
        ' A year-first, 24-hour format makes the stored text sort in time order when compared as
        ' strings.
        Dim ThisMoment As String = Now.ToString("yyyy-MM-dd HH:mm:ss")

        WriteToSaveGames = False
        Try
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Cmd = Connect.CreateCommand
            MySQL = "insert into SaveGames (ID, TIMESTAMP, GAMESTAGE,CURRENT_PLAYER," _
                & "TXT_INFO,DESCRIPTION,MAX_SCARABS,NumberOfPlayers,CompulsoryMoveFromc0,DieValue" _
                & ") VALUES (" _
                & ID & ",'" _
                & ThisMoment & "'," _
                & "@GameStage," _
                & CurrentPlayer & "," _
                & "@TxtInfo,'" _
                & Description.Replace("'", "''") & "'," _
                & MaxScarabs & "," _
                & PlayerSequence.Length & "," _
                & CompulsoryMoveFromc0 & "," _
                & CInt(FrmMain.Die.Tag) & ");"
            Cmd.CommandText = MySQL
            Cmd.Parameters.AddWithValue("@GameStage", If(GameStage, ""))
            Cmd.Parameters.AddWithValue("@TxtInfo", If(FrmMain.txt_info.Text, ""))
            Cmd.ExecuteNonQuery()
            Cmd.Dispose()
            WriteToSaveGames = True
            Exit Function
        Catch ex As Exception
            MsgBox("[WriteToSaveGames] error: " & ex.Message, _
                   MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "Mehen says:")
        End Try
    End Function
    ''' <summary>
    ''' Deletes the SaveGames row whose ID is the number in Savegame's txt_game_id box. Only that
    ''' table is touched here; Player, Pawns and Logrecord rows with the same MHN_ID are left as
    ''' they are.
    ''' </summary>
    Public Sub doRollBack()
        ' This conversion runs before the Try, so a box that does not hold an integer throws to
        ' the caller instead of showing the message box.
        Dim ID As Integer = CInt(Savegame.txt_game_id.Text)
        Try
            ' Closing an open connection and opening it again makes the delete run on a freshly
            ' opened connection.
            If Connect.State = ConnectionState.Open Then Connect.Close()
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim SQLCmd As SQLiteCommand
            Dim MySQL As String

            'delete record from SaveGames
            SQLCmd = Connect.CreateCommand
            MySQL = "delete from SaveGames where ID =" & ID
            SQLCmd.CommandText = MySQL
            SQLCmd.ExecuteNonQuery()
            SQLCmd.Dispose()

        Catch ex As Exception
            MsgBox("[doRollBack] error " & ex.Message, MsgBoxStyle.OkOnly _
                  Or MsgBoxStyle.Exclamation, "Backgammon says:")
        End Try
    End Sub

End Module
