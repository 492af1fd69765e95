''' <summary>
''' Dialog that picks two to four scarab colours for a new game and fills in the shared game state
''' from those picks. OK checks the ticked boxes, then runs the same block once per colour, in the
''' order blue, green, lilac, yellow. Each block adds a record to PlayerSequence and ties that
''' colour's Scarabs entries to it through an index and a village cell name. After that, OK draws
''' the scarabs and lions on FrmMain's village cells and shows the counters. On Load the form
''' refills its controls from any earlier PlayerSequence, and the scarab-count combo saves
''' MaxScarabs to My.Settings whenever it changes.
''' </summary>
Public Class SetUpGame
    ''' <summary>
    ''' Sets the shared CancelWasPressed flag and closes. No player or scarab data is touched.
    ''' </summary>
    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        CancelWasPressed = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' The MsgBox result is ignored, so either button returns the user to the dialog. Setup only
    ''' starts once at least two colours are ticked.
    ''' </summary>
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        If CountPlayers() = 0 Then
            MsgBox("No participant selected for the Game!", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "Mehen says:")
            Exit Sub
        End If
        If CountPlayers() = 1 Then
            MsgBox("You must select at least two participants for the Game.", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "Mehen says:")
            Exit Sub
        End If

        Dim PlayerCnt As Integer = 0
        ' Inx starts at -1. The first ticked colour creates PlayerSequence at index 0, and each
        ' later ticked colour grows it by one. So with only green and yellow ticked, green gets 0
        ' and yellow gets 1.
        Dim Inx As Integer = -1
        ' These two calls run before the loop below. That loop then overwrites the ownership
        ' fields of every Scarabs entry.
        InitScarabs()
        ResetGame()
        ' PlayerSequence is cleared so the first ticked colour takes the "Is Nothing" branch and a
        ' game can't keep records from an earlier setup.
        If PlayerSequence IsNot Nothing Then
            PlayerSequence = Nothing
        End If
        ' Indices 0 to 27 are used, so Scarabs must hold at least 28 entries. Each entry is reset
        ' here, so a colour that isn't ticked keeps MyPlayerInx -1, no location and type "Human".
        For PlayerCnt = 0 To 27
            Scarabs(PlayerCnt).MyPlayerInx = -1
            Scarabs(PlayerCnt).MyCurrentLocation = ""
            Scarabs(PlayerCnt).MyAlias = ""
            Scarabs(PlayerCnt).MyTypeOfPlayer = "Human"
        Next
        Dim SlotNummer As Integer = 0
        If chk_blue.Checked Then
            If PlayerSequence Is Nothing Then
                Inx = 0
                ReDim PlayerSequence(0)
            Else
                Inx = Inx + 1
                ReDim Preserve PlayerSequence(Inx)
            End If
            PlayerSequence(Inx).Direction = "UpWards"
            PlayerSequence(Inx).MyColor = "Blue"
            PlayerSequence(Inx).MyPicBoxName = "pb_blue_scarab_up"
            PlayerSequence(Inx).myAlias = txt_alias_blue.Text
            PlayerSequence(Inx).MyTypeOfPlayer = cmb_blue.Text
            PlayerSequence(Inx).HasFinished = False
            PlayerSequence(Inx).EndPosition = 0
            PlayerSequence(Inx).PlayerGameStage = 1

            For PlayerCnt = 0 To 27
                If Scarabs(PlayerCnt).MyColor = "Blue" Then
                    SlotNummer = SlotNummer + 1
                    ' SlotNummer counts this colour's scarabs in Scarabs order. Only those
                    ' numbered up to MaxScarabs, plus the seventh, get this player and a village
                    ' cell. With MaxScarabs 3, numbers 1, 2, 3 and 7 go to pb_blue_village_1..3
                    ' and _7, while 4 to 6 stay at MyPlayerInx -1.
                    If SlotNummer <= MaxScarabs Or SlotNummer = 7 Then
                        Scarabs(PlayerCnt).MyPlayerInx = Inx
                        Scarabs(PlayerCnt).MyCurrentLocation = "pb_" & LCase(Scarabs(PlayerCnt).MyColor) & "_village_" & SlotNummer.ToString
                        ' FrmMain must hold a control with exactly this name. Otherwise the lookup
                        ' gives Nothing and setting Tag throws.
                        FrmMain.Controls(Scarabs(PlayerCnt).MyCurrentLocation).Tag = Scarabs(PlayerCnt).MyCurrentLocation
                    End If
                    ' Alias and player type are copied to every scarab of this colour, not just
                    ' the ones given a cell.
                    Scarabs(PlayerCnt).MyAlias = txt_alias_blue.Text
                    Scarabs(PlayerCnt).MyTypeOfPlayer = cmb_blue.Text
                End If
            Next
        End If
        ' SlotNummer must restart for each colour, or the next colour's cells would be numbered on
        ' from the last count.
        SlotNummer = 0
        If chk_green.Checked Then
            If PlayerSequence Is Nothing Then
                Inx = 0
                ReDim PlayerSequence(0)
            Else
                Inx = Inx + 1
                ReDim Preserve PlayerSequence(Inx)
            End If

            PlayerSequence(Inx).Direction = "UpWards"
            PlayerSequence(Inx).MyColor = "Green"
            PlayerSequence(Inx).MyPicBoxName = "pb_green_scarab_up"
            PlayerSequence(Inx).myAlias = txt_alias_green.Text
            PlayerSequence(Inx).MyTypeOfPlayer = cmb_green.Text
            PlayerSequence(Inx).HasFinished = False
            PlayerSequence(Inx).EndPosition = 0
            PlayerSequence(Inx).PlayerGameStage = 1
            For PlayerCnt = 0 To 27
                If Scarabs(PlayerCnt).MyColor = "Green" Then
                    SlotNummer = SlotNummer + 1
                    ' Same rule as for blue: this colour's scarabs numbered up to MaxScarabs, plus
                    ' the seventh, get this record's index and a village cell named after the
                    ' lower-cased colour.
                    If SlotNummer <= MaxScarabs Or SlotNummer = 7 Then
                        Scarabs(PlayerCnt).MyPlayerInx = Inx
                        Scarabs(PlayerCnt).MyCurrentLocation = "pb_" & LCase(Scarabs(PlayerCnt).MyColor) & "_village_" & SlotNummer.ToString
                        FrmMain.Controls(Scarabs(PlayerCnt).MyCurrentLocation).Tag = Scarabs(PlayerCnt).MyCurrentLocation
                    End If
                    Scarabs(PlayerCnt).MyAlias = txt_alias_green.Text
                    Scarabs(PlayerCnt).MyTypeOfPlayer = cmb_green.Text
                End If

            Next
        End If
        SlotNummer = 0
        If chk_lilac.Checked Then
            If PlayerSequence Is Nothing Then
                Inx = 0
                ReDim PlayerSequence(0)
            Else
                Inx = Inx + 1
                ReDim Preserve PlayerSequence(Inx)
            End If

            PlayerSequence(Inx).Direction = "UpWards"
            PlayerSequence(Inx).MyColor = "Lilac"
            PlayerSequence(Inx).MyPicBoxName = "pb_lilac_scarab_up"
            PlayerSequence(Inx).myAlias = txt_alias_lilac.Text
            PlayerSequence(Inx).MyTypeOfPlayer = cmb_lilac.Text
            PlayerSequence(Inx).HasFinished = False
            PlayerSequence(Inx).EndPosition = 0
            PlayerSequence(Inx).PlayerGameStage = 1

            For PlayerCnt = 0 To 27
                If Scarabs(PlayerCnt).MyColor = "Lilac" Then
                    SlotNummer = SlotNummer + 1
                    ' Lilac follows the same slot rule. Its cell names come from "Lilac"
                    ' lower-cased, for example pb_lilac_village_2.
                    If SlotNummer <= MaxScarabs Or SlotNummer = 7 Then
                        Scarabs(PlayerCnt).MyPlayerInx = Inx
                        Scarabs(PlayerCnt).MyCurrentLocation = "pb_" & LCase(Scarabs(PlayerCnt).MyColor) & "_village_" & SlotNummer.ToString
                        FrmMain.Controls(Scarabs(PlayerCnt).MyCurrentLocation).Tag = Scarabs(PlayerCnt).MyCurrentLocation
                    End If
                    Scarabs(PlayerCnt).MyAlias = txt_alias_lilac.Text
                    Scarabs(PlayerCnt).MyTypeOfPlayer = cmb_lilac.Text
                End If
            Next
        End If
        SlotNummer = 0
        If chk_yellow.Checked Then
            If PlayerSequence Is Nothing Then
                Inx = 0
                ReDim PlayerSequence(0)
            Else
                Inx = Inx + 1
                ReDim Preserve PlayerSequence(Inx)
            End If

            PlayerSequence(Inx).Direction = "UpWards"
            PlayerSequence(Inx).MyColor = "Yellow"
            PlayerSequence(Inx).MyPicBoxName = "pb_yellow_scarab_up"
            PlayerSequence(Inx).myAlias = txt_alias_yellow.Text
            PlayerSequence(Inx).MyTypeOfPlayer = cmb_yellow.Text
            PlayerSequence(Inx).HasFinished = False
            PlayerSequence(Inx).EndPosition = 0
            PlayerSequence(Inx).PlayerGameStage = 1

            For PlayerCnt = 0 To 27
                If Scarabs(PlayerCnt).MyColor = "Yellow" Then
                    SlotNummer = SlotNummer + 1
                    ' Yellow is handled last, so with all four ticked it gets PlayerSequence index
                    ' 3.
                    If SlotNummer <= MaxScarabs Or SlotNummer = 7 Then
                        Scarabs(PlayerCnt).MyPlayerInx = Inx
                        Scarabs(PlayerCnt).MyCurrentLocation = "pb_" & LCase(Scarabs(PlayerCnt).MyColor) & "_village_" & SlotNummer.ToString
                        FrmMain.Controls(Scarabs(PlayerCnt).MyCurrentLocation).Tag = Scarabs(PlayerCnt).MyCurrentLocation
                    End If
                    Scarabs(PlayerCnt).MyAlias = txt_alias_yellow.Text
                    Scarabs(PlayerCnt).MyTypeOfPlayer = cmb_yellow.Text
                End If
            Next
        End If


        '// Setup Scarabs at Home cells
        Dim Player As String = ""
        Dim PictureBox As PictureBox = Nothing

        ' The checks at the top guarantee at least two ticked colours, so PlayerSequence is filled
        ' here.
        For Each PlayerSequenceRecord As PlayerSequenceRecord In PlayerSequence
            ' MyColor keeps its capital, such as "Blue". The string lookup of FrmMain.Controls
            ' ignores case, so it still finds pb_blue_village_1.
            Player = PlayerSequenceRecord.MyColor

            ' Village cells 1 to MaxScarabs get the colour's upward scarab image. The images come
            ' from picture boxes on the Graphics form, not from files.
            For PlayerCnt = 0 To Mehen.MaxScarabs - 1
                PictureBox = TryCast(FrmMain.Controls("pb_" & Player & "_village_" & (PlayerCnt + 1).ToString), PictureBox)
                PictureBox.Image = TryCast(Graphics.Controls("pb_" & Player & "_scarab_up"), PictureBox).Image

                '// Von met ereschakelwapen
                PictureBox = TryCast(FrmMain.Controls("pb_" & Player & "_village_7"), PictureBox)
                PictureBox.Image = TryCast(Graphics.Controls("pb_" & Player & "_lion_up"), PictureBox).Image

            Next
        Next

        '// Setup Display Cellseq info depending on amount of players in game

        Dim LblCount As Label
        For Each PlayerSequenceRecord As Mehen.PlayerSequenceRecord In PlayerSequence
            ' Control names here are built from the lower-cased colour.
            Player = LCase(PlayerSequenceRecord.MyColor)
            ' Both the pb_<colour>_scarab and pb_<colour>_scarab_on_tomb picture boxes show the
            ' upward scarab and are made visible, but only for colours in the game.
            PictureBox = TryCast(FrmMain.Controls("pb_" & Player & "_scarab"), PictureBox)
            PictureBox.Image = TryCast(Graphics.Controls("pb_" & Player & "_scarab_up"), PictureBox).Image
            PictureBox.Visible = True

            PictureBox = TryCast(FrmMain.Controls("pb_" & Player & "_scarab_on_tomb"), PictureBox)
            PictureBox.Image = TryCast(Graphics.Controls("pb_" & Player & "_scarab_up"), PictureBox).Image
            PictureBox.Visible = True

            ' The counter labels <colour>_ones and <colour>_hitcount are shown and reset to "0000"
            ' for each colour in the game.
            LblCount = TryCast(FrmMain.Controls(Player & "_ones"), Label)
            LblCount.Visible = True
            LblCount.Text = "0000"

            LblCount = TryCast(FrmMain.Controls(Player & "_hitcount"), Label)
            LblCount.Visible = True
            LblCount.Text = "0000"

        Next
        ' Closes without changing CancelWasPressed.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns a number from 0 to 4, one for each ticked colour box. btn_ok calls it twice for its
    ''' checks.
    ''' </summary>
    Private Function CountPlayers() As Integer
        Dim Cnt As Integer = 0

        If chk_blue.Checked Then Cnt = Cnt + 1
        If chk_green.Checked Then Cnt = Cnt + 1
        If chk_lilac.Checked Then Cnt = Cnt + 1
        If chk_yellow.Checked Then Cnt = Cnt + 1
        Return Cnt


    End Function

    ''' <summary>
    ''' If a PlayerSequence exists from an earlier setup, its picks fill the form. Otherwise each
    ''' type combo starts at index 0.
    ''' </summary>
    Private Sub SetUpGame_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not IsNothing(PlayerSequence) Then
            VulWaardenIn()
        Else
            Me.cmb_blue.SelectedIndex = 0
            Me.cmb_green.SelectedIndex = 0
            Me.cmb_lilac.SelectedIndex = 0
            cmb_yellow.SelectedIndex = 0
        End If
        ' The index is MaxScarabs - 1, so the combo's items must list 1, 2, 3 and so on in order.
        ' A change of index fires SelectedIndexChanged, which stores the value again.
        Me.cmb_max_scarabs.SelectedIndex = MaxScarabs - 1
    End Sub

    ''' <summary>
    ''' Fills the form from each PlayerSequence record by colour. Ticking a box or picking a combo
    ''' index here does what a user's click would do.
    ''' </summary>
    Private Sub VulWaardenIn()
        For Each PlayerSequenceRecord As PlayerSequenceRecord In PlayerSequence
            Select Case PlayerSequenceRecord.MyColor
                Case Is = "Blue"
                    chk_blue.Checked = True
                    ' "Human" maps to combo index 0 and any other type to index 1. That matches
                    ' btn_ok, which stores cmb_<colour>.Text as MyTypeOfPlayer.
                    If PlayerSequenceRecord.MyTypeOfPlayer = "Human" Then
                        cmb_blue.SelectedIndex = 0
                    Else
                        cmb_blue.SelectedIndex = 1
                    End If
                    txt_alias_blue.Text = PlayerSequenceRecord.myAlias
                Case Is = "Green"
                    chk_green.Checked = True
                    If PlayerSequenceRecord.MyTypeOfPlayer = "Human" Then
                        cmb_green.SelectedIndex = 0
                    Else
                        cmb_green.SelectedIndex = 1
                    End If
                    txt_alias_green.Text = PlayerSequenceRecord.myAlias
                Case Is = "Lilac"
                    chk_lilac.Checked = True
                    If PlayerSequenceRecord.MyTypeOfPlayer = "Human" Then
                        cmb_lilac.SelectedIndex = 0
                    Else
                        cmb_lilac.SelectedIndex = 1
                    End If
                    txt_alias_lilac.Text = PlayerSequenceRecord.myAlias
                Case Is = "Yellow"
                    chk_yellow.Checked = True
                    If PlayerSequenceRecord.MyTypeOfPlayer = "Human" Then
                        cmb_yellow.SelectedIndex = 0
                    Else
                        cmb_yellow.SelectedIndex = 1
                    End If
                    txt_alias_yellow.Text = PlayerSequenceRecord.myAlias
            End Select


        Next
    End Sub

    ''' <summary>
    ''' The combo text is turned into a number with CInt, then saved to My.Settings as a string and
    ''' written out at once, so the choice lasts to the next run. btn_ok reads MaxScarabs to decide
    ''' how many village cells each colour fills.
    ''' </summary>
    Private Sub cmb_max_scarabs_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_max_scarabs.SelectedIndexChanged
        MaxScarabs = CInt(cmb_max_scarabs.Text)
        My.Settings.MaxScarabs = MaxScarabs.ToString
        My.Settings.Save()

    End Sub
End Class
