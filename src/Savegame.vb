''' <summary>
''' Saves the current game under an ID taken from MHN_SEQ1_NEXTVAL when the form loads, calling
''' WriteToSaveGames, WritePlayer and WritePawns in that order with that ID. Meld reports each step
''' on the status line. If the first step fails, the save stops and all buttons are turned back on
''' for a retry. If a later step fails, the remaining step still runs, and then doRollBack is
''' called. Exit and Cancel both close the shared Connect when it is open; only Cancel sets
''' CancelWasPressed, and only a full success sets GameHasJustBeenSaved.
''' </summary>
Public Class Savegame
    Private Sub Savegame_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitControls()
    End Sub

    Private Sub btn_exit_Click(sender As Object, e As EventArgs) Handles btn_exit.Click
        If Connect.State = ConnectionState.Open Then
            Connect.Close()
        End If
        txt_description.Text = ""
        Me.Close()
    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        If Connect.State = ConnectionState.Open Then
            Connect.Close()
        End If
        CancelWasPressed = True
        txt_description.Text = ""
        Me.Close()
    End Sub

    Private Sub Meld(txt As String)
        lbl_status.Items("status").Text = txt
        ' Lets the status text repaint during the save. It also runs any queued clicks, which is
        ' why Exit, Cancel and Save are disabled before the steps start.
        Application.DoEvents()
    End Sub

    Private Sub InitControls()
        btn_cancel.Enabled = True
        btn_exit.Enabled = True
        btn_save.Enabled = True
        CancelWasPressed = False
        txt_game_id.Text = CStr(MHN_SEQ1_NEXTVAL())
        txt_description.Select()
    End Sub

    Private Sub btn_save_Click(sender As Object, e As EventArgs) Handles btn_save.Click
        ' Len counts spaces, so a description made only of blanks still passes this check.
        If Len(txt_description.Text) = 0 Then
            MsgBox("Please give this save game a description first.", vbExclamation + vbOKOnly, "Mehen says:")
            txt_description.Select()
            Exit Sub
        End If
        Me.Cursor = Cursors.AppStarting
        ' Both buttons close Connect, so a click between steps would close the connection
        ' mid-save; a second Save would store the same game ID again.
        btn_cancel.Enabled = False
        btn_exit.Enabled = False
        btn_save.Enabled = False
        Dim failed As Boolean = False
        Meld("Step1: Save Meta Game Data")
        ' Called with the same ID before step 1; no outcome of this call is checked.
        WriteLogRecord(CInt(txt_game_id.Text))
        If WriteToSaveGames(CInt(txt_game_id.Text), txt_description.Text) Then
            Meld("Step 1 complete")
        Else
            failed = True
            Me.Cursor = Cursors.Default
            MsgBox("Could not save Meta Game Data")
            Meld("Cannot continue save without correctly Stored Meta Game data.")
            btn_save.Enabled = True
            btn_exit.Enabled = True
            btn_cancel.Enabled = True
            Exit Sub
        End If
        Meld("Step2: Saving Player Information")
        If WritePlayer(CInt(txt_game_id.Text)) Then
            Meld("Step 2 complete")
        Else
            ' Unlike step 1, a failure here does not exit, so step 3 still runs and the rollback
            ' waits until after it.
            Me.Cursor = Cursors.Default
            failed = True
            MsgBox("Could not save Player Information")
            Meld("")
        End If
        Meld("Step3: Saving Pawn Information")
        If WritePawns(CInt(txt_game_id.Text)) Then
            Meld("Step 3 complete")
        Else
            Me.Cursor = Cursors.Default
            failed = True
            MsgBox("Could not save Pawn Information")
            Meld("")
        End If
        ' After a rollback Save stays disabled, and nothing re-enables it until the form loads
        ' again.
        If failed Then
            Me.Cursor = Cursors.Default
            doRollBack()
            btn_save.Enabled = False
            btn_exit.Enabled = True
            btn_cancel.Enabled = True
            Exit Sub
        End If
        Meld("Game succesfully saved with ID " + txt_game_id.Text + ". Press Exit to return to the game.")
        ' On success only Exit is left enabled, so this path closes without setting
        ' CancelWasPressed.
        btn_save.Enabled = False
        btn_exit.Enabled = True
        GameHasJustBeenSaved = True
        Me.Cursor = Cursors.Default
    End Sub
End Class
