''' <summary>
''' Save, restore and remove through the program's own menu items and dialogs, on a copy of
''' Mehen.db.
''' </summary>
Public Class SavedGameTests
    Inherits GameTest
    ''' <summary>
    ''' Each test gets its own database copy and a new game with two human players and 2 scarabs;
    ''' the extra log line makes sure there is log text to save.
    ''' </summary>
    Public Sub New()
        FreshDatabase()
        NewGame(2, "Human", "Human")
        Log("Blue is first")
    End Sub

    ''' <summary>
    ''' Saves the game under Description; Twice clicks Save again while the save runs.
    ''' </summary>
    Private Function Save(Description As String, Optional Twice As Boolean = False) As String
        ' Status is read inside the step, because the dialog has been closed by the time Answering
        ' returns.
        Dim Status As String = Nothing
        Answering(MsgBoxResult.Ok, Sub() Main.Mnu_save_current_game.PerformClick(),
                  Sub(F)
                      Dim S = DirectCast(F, Savegame)
                      S.txt_description.Text = Description
                      ' BeginInvoke queues a second click that runs on a later pass of the message
                      ' loop, so the save must cope with Save being pressed again.
                      If Twice Then S.BeginInvoke(Sub() S.btn_save.PerformClick())
                      S.btn_save.PerformClick()
                      ' The status text is read from the status strip's item keyed "status" before
                      ' Exit closes the dialog.
                      Status = S.lbl_status.Items("status").Text
                      S.btn_exit.PerformClick()
                  End Sub)
        Return Status
    End Function

    <Fact>
    Public Sub SaveWritesTheGameItsPlayersPawnsAndLog()
        Dim Lines = LogLines()
        ' The status names ID 1 because the copied database starts with no saved games, as the
        ' refused-save test shows.
        Assert.Equal("Game succesfully saved with ID 1. Press Exit to return to the game.", Save("two humans", Twice:=True))
        Assert.Equal("two humans", Scalar("select DESCRIPTION from SaveGames where ID = 1"))
        Assert.Equal(2L, Scalar("select count(*) from Player where MHN_ID = 1"))
        Assert.Equal(28L, Scalar("select count(*) from Pawns where MHN_ID = 1"))
        ' Lines was read before saving, so the stored log must hold exactly those lines, and the
        ' row with the highest REGELNR must be the last one.
        Assert.Equal(CLng(Lines.Count), Scalar("select count(*) from Logrecord where MHN_ID = 1"))
        Assert.Equal(Lines.Last, Scalar("select TEXT from Logrecord where MHN_ID = 1 order by REGELNR desc"))
        Assert.True(GameHasJustBeenSaved)
    End Sub

    <Fact>
    Public Sub ASaveThatCannotStoreTheGameLeavesItsButtonsUsable()
        ' A row already holding ID 1 takes the ID the save would give the game, so storing the
        ' game's data fails.
        Scalar("insert into SaveGames (ID) values (1)")
        Dim Enabled As Boolean() = Nothing
        Dim Texts = Answering(MsgBoxResult.Ok, Sub() Main.Mnu_save_current_game.PerformClick(),
                              Sub(F)
                                  Dim S = DirectCast(F, Savegame)
                                  S.txt_description.Text = "its ID is taken"
                                  S.btn_save.PerformClick()
                                  ' The buttons are read after the failed save and before closing;
                                  ' all three must be enabled again.
                                  Enabled = {S.btn_save.Enabled, S.btn_exit.Enabled, S.btn_cancel.Enabled}
                                  S.Close()
                              End Sub)
        Assert.Contains("Could not save Meta Game Data", Texts)
        Assert.Equal({True, True, True}, Enabled)
    End Sub

    <Fact>
    Public Sub SaveWithoutDescriptionIsRefusedAndWritesNoGame()
        Dim Texts = Answering(MsgBoxResult.Ok, Sub() Main.Mnu_save_current_game.PerformClick(),
                              Sub(F)
                                  DirectCast(F, Savegame).btn_save.PerformClick()
                                  DirectCast(F, Savegame).btn_cancel.PerformClick()
                              End Sub)
        Assert.Equal({"Please give this save game a description first."}, Texts)
        ' The refusal must come before anything is written, so SaveGames stays empty.
        Assert.Equal(0L, Scalar("select count(*) from SaveGames"))
    End Sub

    <Fact>
    Public Sub RestoreBringsBackTheBoardCountersAndLog()
        Dim Lines = LogLines()
        Save("before the move")
        ' The counter, a scarab's position and the log are changed after saving, so the restore
        ' has to undo each of them.
        Main.blue_ones.Text = "0005"
        Scarabs(0).MyCurrentLocation = "c3"
        Log("after the save")
        ' Yes confirms stopping the current game; the restore dialog's step presses Restore
        ' without typing an ID.
        Dim Texts = Answering(MsgBoxResult.Yes, Sub() Main.mnu_load_game.PerformClick(),
                              Sub(F) DirectCast(F, Restoregame).btn_restore.PerformClick())
        Assert.Equal({"Realy stop current game and restore a previous game?"}, Texts)
        Assert.Equal("Running", GameStage)
        Assert.Equal("0000", Main.blue_ones.Text)
        Assert.Equal("pb_blue_village_1", Scarabs(0).MyCurrentLocation)
        Assert.NotNull(Main.pb_blue_village_1.Image)
        ' Only the tail of the log is compared, since the restore may add lines before the saved
        ' ones.
        Assert.Equal(Lines, LogLines.Skip(LogLines.Count - Lines.Count))
        Assert.DoesNotContain("after the save", LogLines)
    End Sub

    <Fact>
    Public Sub RestoreOfAnUnknownGameStops()
        Save("the only one")
        Dim Texts = Answering(MsgBoxResult.Ok, Sub() Main.mnu_load_game.PerformClick(),
                              Sub(F)
                                  Dim R = DirectCast(F, Restoregame)
                                  ' No game 99 exists, since only one game has been saved.
                                  R.txt_game_id.Text = "99"
                                  R.btn_restore.PerformClick()
                                  R.btn_exit.PerformClick()
                              End Sub)
        Assert.Contains("Could not retrieve Meta Game Data, restore not possible", Texts)
    End Sub

    <Fact>
    Public Sub RemoveDeletesTheGameWithItsRows()
        Save("to be removed")
        Dim Status As String = Nothing
        Answering(MsgBoxResult.Ok, Sub() Main.mnu_remove_saved_game.PerformClick(),
                  Sub(F)
                      Dim R = DirectCast(F, RemoveSaveGames)
                      ' The first list item is the only saved game; ClickItem selects it and
                      ' raises MouseClick as a pointer would.
                      ClickItem(R.lv, 0)
                      R.btn_remove.PerformClick()
                      Status = R.lbl_status.Items("status").Text
                      R.btn_exit.PerformClick()
                  End Sub)
        Assert.Equal("There are no more Saved Games in the database.", Status)
        ' All four tables must be empty, so removing the game also deletes its player, pawn and
        ' log rows.
        For Each Table In {"SaveGames", "Player", "Pawns", "Logrecord"}
            Assert.Equal(0L, Scalar("select count(*) from " & Table))
        Next
    End Sub
End Class
