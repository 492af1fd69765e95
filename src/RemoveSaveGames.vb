''' <summary>
''' Lists the rows of the SaveGames table in a ListView and deletes the rows the user selects. On
''' load, the controls are reset, the list is filled through the shared Connect connection, and a
''' status prompt is chosen from the row count. Clicking Remove deletes each selected row by its
''' numeric ID through SQL.RemoveSaveGame, reloads the list, then vacuums. Cancel and Exit both
''' close the connection if it is open, but only Cancel sets CancelWasPressed.
''' </summary>
Public Class RemoveSaveGames
    Private Sub RemoveSaveGames_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.AppStarting

        Call InitControls()
        ' InitControls runs before loading, so Remove starts disabled whatever the row count.
        Call VulEdit_lv()

        If lv.Items.Count = 0 Then
            Meld("There are no Saved Games in the database.")
        ElseIf lv.Items.Count = 1 Then
            Meld("Select Row to Remove Saved game")
        Else
            Meld("Select Row(s) to Remove Saved games")
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub VulEdit_lv()

        Dim strSql As String
        Dim ID As String
        Dim Timestamp As String
        Dim Description As String
        Dim rdr As SQLite.SQLiteDataReader = Nothing


        ' Casting ID and TIMESTAMP to text lets GetString read them; "where 1=1" adds no filter.
        strSql = "select cast(ID as text), cast(TIMESTAMP as text), DESCRIPTION from SaveGames  where 1=1   order by id ASC"
        Try
            ' Clearing first makes a reload replace the rows instead of appending to them.
            lv.Items.Clear()

            ' Cancel and Exit close the shared connection, so it is reopened here when needed.
            If Connect.State = ConnectionState.Closed Then Connect.Open()
            Dim cmd As SQLite.SQLiteCommand = Connect.CreateCommand
            cmd.CommandText = strSql
            rdr = cmd.ExecuteReader
            Do While rdr.Read

                Dim li As New ListViewItem

                ID = rdr.GetString(0)
                Timestamp = rdr.GetString(1)
                Description = rdr.GetString(2)
                ' The item text holds the ID, which btn_remove_Click reads back as SubItems(0).
                li.Text = ID
                With li
                    .SubItems.Add(Timestamp)
                    .SubItems.Add(Description)
                End With
                lv.Items.Add(li)
            Loop
            cmd.Dispose()
        Catch ex As Exception
            If Debugrun Then WriteLog("[VulEdit_lv] error: " + ex.Message)
            MsgBox("[VulEdit_lv] error: " + ex.Message)
        Finally
            Dim i As Integer = lv.Items.Count
            ' The reader is closed in Finally, so it is released even when a read fails.
            If rdr IsNot Nothing Then rdr.Close()
        End Try
    End Sub


    Private Sub InitControls()
        btn_cancel.Enabled = True
        btn_exit.Enabled = True
        btn_remove.Enabled = False
        CancelWasPressed = False
    End Sub

    Private Sub Meld(ByVal txt As String)
        Me.lbl_status.Items("status").Text = txt
        ' DoEvents repaints the status strip, so each message shows while the remove loop is still
        ' running on the UI thread.
        Application.DoEvents()
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        If connect.State = ConnectionState.Open Then connect.Close()
        CancelWasPressed = True
        Me.Close()
    End Sub
    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        If connect.State = ConnectionState.Open Then connect.Close()
        Me.Close()
    End Sub

    Private Sub lv_MouseClick(sender As Object, e As MouseEventArgs) Handles lv.MouseClick
        ' Remove is enabled only while at least one row is selected.
        Dim lv_Count As Integer = lv.SelectedItems.Count

        If lv_Count = 0 Then
            btn_remove.Enabled = False
            Return
        End If
        btn_remove.Enabled = True

    End Sub

    Private Sub lv_MouseUp(sender As Object, e As MouseEventArgs) Handles lv.MouseUp
        If lv.SelectedItems.Count = 0 Then
            btn_remove.Enabled = False
            Return
        End If
        btn_remove.Enabled = True

    End Sub

    Private Sub btn_remove_Click(sender As Object, e As EventArgs) Handles btn_remove.Click
        Dim str_sql As String
        Dim gameid As String
        Dim gameidNumber As Long
        Dim li As ListViewItem

        Me.Cursor = Cursors.AppStarting
        For Each li In lv.SelectedItems
            gameid = li.SubItems.Item(0).Text
            ' Only IDs that parse as Long reach the SQL, rebuilt from the number, so "42" gives
            ' "delete from SaveGames where id =42".
            If Long.TryParse(gameid, gameidNumber) Then
                str_sql = "PRAGMA foreign_keys = ON; delete from SaveGames where id =" & gameidNumber.ToString()
            Else
                str_sql = Nothing
            End If

            Meld("Removing Save Game " & gameid)
            ' OrElse skips the call for an unparsed ID, and a False result is also reported; the
            ' loop then moves on to the next row.
            If str_sql Is Nothing OrElse SQL.RemoveSaveGame(str_sql) = False Then
                Meld("Could not remove Save Game " & gameid)
            End If
        Next

        Call VulEdit_lv()
        Try
            ' Any exception from the vacuum is swallowed, so the status prompt is still updated.
            Call SQL.RemoveSaveGame("Vacuum")
        Catch ex As Exception
        End Try

        If lv.Items.Count = 0 Then
            Meld("There are no more Saved Games in the database.")
        ElseIf lv.Items.Count = 1 Then
            Meld("Select Row to Remove Saved game")
        Else
            Meld("Select Row(s) to Remove Saved games")
        End If
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub lbl_status_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles lbl_status.ItemClicked

    End Sub
End Class
