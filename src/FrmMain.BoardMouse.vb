Imports System.ComponentModel

Partial Public Class FrmMain
    Inherits Form

#Region "Gehele Board activeren voor Pawn select"
    ''' <summary>
    ''' Only squares c24 to c57 route MouseEnter here. The entered square itself arrives as sender,
    ''' which lets one shared routine, SetSelectPawnToegestaanJN, serve every square. A new square
    ''' needs its own handler with a Handles clause to take part.
    ''' </summary>
    Private Sub c24_MouseEnter(sender As Object, e As EventArgs) Handles c24.MouseEnter
        ' The MouseEnter EventArgs holds no pointer position, so only sender is handed on and e is
        ' dropped. The square object itself is all that SetSelectPawnToegestaanJN receives.
        SetSelectPawnToegestaanJN(sender)
    End Sub

    ''' <summary>
    ''' The MouseEnter handlers for c0 to c23 sit in the other partial file of FrmMain, and this
    ''' region continues at c24. Both files compile into one class, so the split does not change
    ''' behaviour.
    ''' </summary>
    Private Sub c25_MouseEnter(sender As Object, e As EventArgs) Handles c25.MouseEnter
        ' These handlers do no cast: sender is passed on still typed as Object, exactly as Windows
        ' Forms raised it.
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c26_MouseEnter(sender As Object, e As EventArgs) Handles c26.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c27_MouseEnter(sender As Object, e As EventArgs) Handles c27.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c28_MouseEnter(sender As Object, e As EventArgs) Handles c28.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c29_MouseEnter(sender As Object, e As EventArgs) Handles c29.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c30_MouseEnter(sender As Object, e As EventArgs) Handles c30.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c31_MouseEnter(sender As Object, e As EventArgs) Handles c31.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, binds the handler. Renaming c32_MouseEnter keeps it
    ''' working, but removing the clause leaves the square without MouseEnter handling and gives no
    ''' compile error.
    ''' </summary>
    Private Sub c32_MouseEnter(sender As Object, e As EventArgs) Handles c32.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c33_MouseEnter(sender As Object, e As EventArgs) Handles c33.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c34_MouseEnter(sender As Object, e As EventArgs) Handles c34.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c35_MouseEnter(sender As Object, e As EventArgs) Handles c35.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c36_MouseEnter(sender As Object, e As EventArgs) Handles c36.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c37_MouseEnter(sender As Object, e As EventArgs) Handles c37.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c38_MouseEnter(sender As Object, e As EventArgs) Handles c38.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c39_MouseEnter(sender As Object, e As EventArgs) Handles c39.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c40_MouseEnter(sender As Object, e As EventArgs) Handles c40.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c41_MouseEnter(sender As Object, e As EventArgs) Handles c41.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c42_MouseEnter(sender As Object, e As EventArgs) Handles c42.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c43_MouseEnter(sender As Object, e As EventArgs) Handles c43.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c44_MouseEnter(sender As Object, e As EventArgs) Handles c44.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c45_MouseEnter(sender As Object, e As EventArgs) Handles c45.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c46_MouseEnter(sender As Object, e As EventArgs) Handles c46.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c47_MouseEnter(sender As Object, e As EventArgs) Handles c47.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c48_MouseEnter(sender As Object, e As EventArgs) Handles c48.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c49_MouseEnter(sender As Object, e As EventArgs) Handles c49.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    ''' <summary>
    ''' MouseEnter fires once when the pointer crosses into the square, not on each movement inside
    ''' it. The shared routine therefore runs once per visit, however long the pointer stays.
    ''' </summary>
    Private Sub c50_MouseEnter(sender As Object, e As EventArgs) Handles c50.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c51_MouseEnter(sender As Object, e As EventArgs) Handles c51.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c52_MouseEnter(sender As Object, e As EventArgs) Handles c52.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c53_MouseEnter(sender As Object, e As EventArgs) Handles c53.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c54_MouseEnter(sender As Object, e As EventArgs) Handles c54.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c55_MouseEnter(sender As Object, e As EventArgs) Handles c55.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    Private Sub c56_MouseEnter(sender As Object, e As EventArgs) Handles c56.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub

    ''' <summary>
    ''' c57 is the highest square wired here. With c0 to c23 in the other partial file, each square
    ''' from c0 to c57 reaches SetSelectPawnToegestaanJN on MouseEnter.
    ''' </summary>
    Private Sub c57_MouseEnter(sender As Object, e As EventArgs) Handles c57.MouseEnter
        SetSelectPawnToegestaanJN(sender)
    End Sub
#End Region

#Region "Methodes Mouse"


    ''' <summary>
    ''' Each square forwards sender and e unchanged to DoMouseDown. Sender identifies the square and
    ''' e carries the button and position, so the per-square handlers add no logic of their own. A
    ''' Handles clause only works on a WithEvents field, so a new square must be declared that way
    ''' before a handler like this can be attached.
    ''' </summary>
    Private Sub c0_MouseDown(sender As Object, e As MouseEventArgs) Handles c0.MouseDown
        ' DoMouseDown gets the same two arguments that Windows Forms raised. Inside it, e.X and
        ' e.Y are therefore measured from the clicked square's top-left corner, not from the
        ' form's.
        DoMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' MouseDown fires on the press, before the button is released, and for any mouse button (left,
    ''' right or middle). Filtering by e.Button can only be done in DoMouseDown, since nothing is
    ''' filtered here.
    ''' </summary>
    Private Sub c1_MouseDown(sender As Object, e As MouseEventArgs) Handles c1.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c2_MouseDown(sender As Object, e As MouseEventArgs) Handles c2.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c3_MouseDown(sender As Object, e As MouseEventArgs) Handles c3.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c4_MouseDown(sender As Object, e As MouseEventArgs) Handles c4.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c5_MouseDown(sender As Object, e As MouseEventArgs) Handles c5.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c6_MouseDown(sender As Object, e As MouseEventArgs) Handles c6.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c7_MouseDown(sender As Object, e As MouseEventArgs) Handles c7.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c8_MouseDown(sender As Object, e As MouseEventArgs) Handles c8.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c9_MouseDown(sender As Object, e As MouseEventArgs) Handles c9.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c10_MouseDown(sender As Object, e As MouseEventArgs) Handles c10.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c11_MouseDown(sender As Object, e As MouseEventArgs) Handles c11.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c12_MouseDown(sender As Object, e As MouseEventArgs) Handles c12.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c13_MouseDown(sender As Object, e As MouseEventArgs) Handles c13.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c14_MouseDown(sender As Object, e As MouseEventArgs) Handles c14.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c15_MouseDown(sender As Object, e As MouseEventArgs) Handles c15.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c16_MouseDown(sender As Object, e As MouseEventArgs) Handles c16.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c17_MouseDown(sender As Object, e As MouseEventArgs) Handles c17.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c18_MouseDown(sender As Object, e As MouseEventArgs) Handles c18.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c19_MouseDown(sender As Object, e As MouseEventArgs) Handles c19.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c20_MouseDown(sender As Object, e As MouseEventArgs) Handles c20.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c21_MouseDown(sender As Object, e As MouseEventArgs) Handles c21.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c22_MouseDown(sender As Object, e As MouseEventArgs) Handles c22.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c23_MouseDown(sender As Object, e As MouseEventArgs) Handles c23.MouseDown
        DoMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' From c24 on, a square has a MouseEnter handler in this file as well as this MouseDown
    ''' handler. When the pointer is moved onto the square and pressed, MouseEnter comes first, so
    ''' SetSelectPawnToegestaanJN has already run for the square before DoMouseDown does.
    ''' </summary>
    Private Sub c24_MouseDown(sender As Object, e As MouseEventArgs) Handles c24.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c25_MouseDown(sender As Object, e As MouseEventArgs) Handles c25.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c26_MouseDown(sender As Object, e As MouseEventArgs) Handles c26.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c27_MouseDown(sender As Object, e As MouseEventArgs) Handles c27.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c28_MouseDown(sender As Object, e As MouseEventArgs) Handles c28.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c29_MouseDown(sender As Object, e As MouseEventArgs) Handles c29.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c30_MouseDown(sender As Object, e As MouseEventArgs) Handles c30.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c31_MouseDown(sender As Object, e As MouseEventArgs) Handles c31.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c32_MouseDown(sender As Object, e As MouseEventArgs) Handles c32.MouseDown
        DoMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Each press raises its own MouseDown. A double-click on a square therefore reaches
    ''' DoMouseDown twice, the second time with e.Clicks at 2.
    ''' </summary>
    Private Sub c33_MouseDown(sender As Object, e As MouseEventArgs) Handles c33.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c34_MouseDown(sender As Object, e As MouseEventArgs) Handles c34.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c35_MouseDown(sender As Object, e As MouseEventArgs) Handles c35.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c36_MouseDown(sender As Object, e As MouseEventArgs) Handles c36.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c37_MouseDown(sender As Object, e As MouseEventArgs) Handles c37.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c38_MouseDown(sender As Object, e As MouseEventArgs) Handles c38.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c39_MouseDown(sender As Object, e As MouseEventArgs) Handles c39.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c40_MouseDown(sender As Object, e As MouseEventArgs) Handles c40.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c41_MouseDown(sender As Object, e As MouseEventArgs) Handles c41.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c42_MouseDown(sender As Object, e As MouseEventArgs) Handles c42.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c43_MouseDown(sender As Object, e As MouseEventArgs) Handles c43.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c44_MouseDown(sender As Object, e As MouseEventArgs) Handles c44.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c45_MouseDown(sender As Object, e As MouseEventArgs) Handles c45.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c46_MouseDown(sender As Object, e As MouseEventArgs) Handles c46.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c47_MouseDown(sender As Object, e As MouseEventArgs) Handles c47.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c48_MouseDown(sender As Object, e As MouseEventArgs) Handles c48.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c49_MouseDown(sender As Object, e As MouseEventArgs) Handles c49.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c50_MouseDown(sender As Object, e As MouseEventArgs) Handles c50.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c51_MouseDown(sender As Object, e As MouseEventArgs) Handles c51.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c52_MouseDown(sender As Object, e As MouseEventArgs) Handles c52.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c53_MouseDown(sender As Object, e As MouseEventArgs) Handles c53.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c54_MouseDown(sender As Object, e As MouseEventArgs) Handles c54.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c55_MouseDown(sender As Object, e As MouseEventArgs) Handles c55.MouseDown
        DoMouseDown(sender, e)
    End Sub

    Private Sub c56_MouseDown(sender As Object, e As MouseEventArgs) Handles c56.MouseDown
        DoMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' The MouseDown handlers end at c57, matching the MouseEnter and MouseLeave handlers. Each of
    ''' the 58 squares c0 to c57 is wired to all three events.
    ''' </summary>
    Private Sub c57_MouseDown(sender As Object, e As MouseEventArgs) Handles c57.MouseDown
        DoMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Leaving any square hides the frame, whatever square it currently sits on.
    ''' </summary>
    Private Sub c0_MouseLeave(sender As Object, e As EventArgs) Handles c0.MouseLeave
        ' Moving straight from one square onto another raises MouseLeave on the old square before
        ' MouseEnter on the new one. The frame is hidden first, and the new square's MouseEnter
        ' handler runs after that.
        focus_kader.Visible = False
    End Sub

    ''' <summary>
    ''' The hide does not depend on GameStage, on sender, or on whether the frame was showing.
    ''' Setting Visible to False on a control that is already hidden has no effect.
    ''' </summary>
    Private Sub c1_MouseLeave(sender As Object, e As EventArgs) Handles c1.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c2_MouseLeave(sender As Object, e As EventArgs) Handles c2.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c3_MouseLeave(sender As Object, e As EventArgs) Handles c3.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c4_MouseLeave(sender As Object, e As EventArgs) Handles c4.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c5_MouseLeave(sender As Object, e As EventArgs) Handles c5.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c6_MouseLeave(sender As Object, e As EventArgs) Handles c6.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c7_MouseLeave(sender As Object, e As EventArgs) Handles c7.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c8_MouseLeave(sender As Object, e As EventArgs) Handles c8.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c9_MouseLeave(sender As Object, e As EventArgs) Handles c9.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c10_MouseLeave(sender As Object, e As EventArgs) Handles c10.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c11_MouseLeave(sender As Object, e As EventArgs) Handles c11.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c12_MouseLeave(sender As Object, e As EventArgs) Handles c12.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c13_MouseLeave(sender As Object, e As EventArgs) Handles c13.MouseLeave
        focus_kader.Visible = False
    End Sub

    ''' <summary>
    ''' No handler in these two files sets focus_kader.Visible to True. The MouseLeave handlers only
    ''' ever hide it.
    ''' </summary>
    Private Sub c14_MouseLeave(sender As Object, e As EventArgs) Handles c14.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c15_MouseLeave(sender As Object, e As EventArgs) Handles c15.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c16_MouseLeave(sender As Object, e As EventArgs) Handles c16.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c17_MouseLeave(sender As Object, e As EventArgs) Handles c17.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c18_MouseLeave(sender As Object, e As EventArgs) Handles c18.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c19_MouseLeave(sender As Object, e As EventArgs) Handles c19.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c20_MouseLeave(sender As Object, e As EventArgs) Handles c20.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c21_MouseLeave(sender As Object, e As EventArgs) Handles c21.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c22_MouseLeave(sender As Object, e As EventArgs) Handles c22.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c23_MouseLeave(sender As Object, e As EventArgs) Handles c23.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c24_MouseLeave(sender As Object, e As EventArgs) Handles c24.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c25_MouseLeave(sender As Object, e As EventArgs) Handles c25.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c26_MouseLeave(sender As Object, e As EventArgs) Handles c26.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c27_MouseLeave(sender As Object, e As EventArgs) Handles c27.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c28_MouseLeave(sender As Object, e As EventArgs) Handles c28.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c29_MouseLeave(sender As Object, e As EventArgs) Handles c29.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c30_MouseLeave(sender As Object, e As EventArgs) Handles c30.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c31_MouseLeave(sender As Object, e As EventArgs) Handles c31.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c32_MouseLeave(sender As Object, e As EventArgs) Handles c32.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c33_MouseLeave(sender As Object, e As EventArgs) Handles c33.MouseLeave
        focus_kader.Visible = False
    End Sub

    ''' <summary>
    ''' The body does not depend on which square raised the event. A square added later only needs a
    ''' MouseLeave handler with this same line for the frame to vanish when the pointer leaves it.
    ''' </summary>
    Private Sub c34_MouseLeave(sender As Object, e As EventArgs) Handles c34.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c35_MouseLeave(sender As Object, e As EventArgs) Handles c35.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c36_MouseLeave(sender As Object, e As EventArgs) Handles c36.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c37_MouseLeave(sender As Object, e As EventArgs) Handles c37.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c38_MouseLeave(sender As Object, e As EventArgs) Handles c38.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c39_MouseLeave(sender As Object, e As EventArgs) Handles c39.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c40_MouseLeave(sender As Object, e As EventArgs) Handles c40.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c41_MouseLeave(sender As Object, e As EventArgs) Handles c41.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c42_MouseLeave(sender As Object, e As EventArgs) Handles c42.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c43_MouseLeave(sender As Object, e As EventArgs) Handles c43.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c44_MouseLeave(sender As Object, e As EventArgs) Handles c44.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c45_MouseLeave(sender As Object, e As EventArgs) Handles c45.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c46_MouseLeave(sender As Object, e As EventArgs) Handles c46.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c47_MouseLeave(sender As Object, e As EventArgs) Handles c47.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c48_MouseLeave(sender As Object, e As EventArgs) Handles c48.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c49_MouseLeave(sender As Object, e As EventArgs) Handles c49.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c50_MouseLeave(sender As Object, e As EventArgs) Handles c50.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c51_MouseLeave(sender As Object, e As EventArgs) Handles c51.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c52_MouseLeave(sender As Object, e As EventArgs) Handles c52.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c53_MouseLeave(sender As Object, e As EventArgs) Handles c53.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c54_MouseLeave(sender As Object, e As EventArgs) Handles c54.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c55_MouseLeave(sender As Object, e As EventArgs) Handles c55.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c56_MouseLeave(sender As Object, e As EventArgs) Handles c56.MouseLeave
        focus_kader.Visible = False
    End Sub

    Private Sub c57_MouseLeave(sender As Object, e As EventArgs) Handles c57.MouseLeave
        focus_kader.Visible = False
    End Sub
#End Region

#Region "Methodes Form"

    ''' <summary>
    ''' Decides whether the window may close. There are three paths: a just-saved game closes
    ''' without a prompt, a running game asks for confirmation, and any other stage closes at once.
    ''' AppClosing is set to True on every path that lets the close go ahead, and is left alone when
    ''' the close is cancelled.
    ''' </summary>
    Private Sub FrmMain_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        ' A fresh save skips the prompt even while GameStage is "Running", and e.Cancel is not
        ' touched on this path.
        If GameHasJustBeenSaved Then
            ' CancelEventArgs, the type of e in this handler, comes from System.ComponentModel,
            ' which is why that namespace is imported. GameHasJustBeenSaved is tested before
            ' GameStage, so a saved game never reaches the prompt. Swapping the two tests would
            ' ask again after a save.
            AppClosing = True
        Else
            ' This is a plain string comparison against "Running". Any other stage value closes
            ' without asking, so a renamed stage string would silently drop the confirmation.
            If GameStage = "Running" Then
                ' MsgBox returns a MsgBoxResult, and vbOK and vbYes are values of that same type.
                ' The comparisons below therefore match the returned enum value directly.
                Dim response As MsgBoxResult
                ' The style flags add up: vbOKCancel is 1 and vbAbortRetryIgnore is 2, giving 3,
                ' the Yes/No/Cancel button set, plus 32 for the question icon. The box therefore
                ' shows Yes, No and Cancel, and Yes is the answer that lets the close go ahead.
                ' pb_new_game_Click and pb_reset_game_Click build their boxes from the same sum.
                response = MsgBox("Do you whish to abandon the current game?", vbOKCancel + vbQuestion + vbAbortRetryIgnore, "Game interrupted by User")
                ' Both an OK and a Yes answer count as agreement to abandon the game. Every other
                ' result of the box keeps the window open.
                If response = vbOK Or response = vbYes Then
                    ' Cancel is set to False explicitly so the close goes ahead even if Cancel
                    ' already held True when this code ran.
                    e.Cancel = False
                    ' Only the OK/Yes test leads here. No, Cancel, the Escape key and the box's
                    ' own close button all take the Else branch, because MsgBox reports the last
                    ' two as Cancel when the box has a Cancel button.
                    AppClosing = True
                Else
                    ' Keeping the window open leaves the running game and AppClosing exactly as
                    ' they were.
                    e.Cancel = True
                End If
            Else
                ' With no running game there is nothing to lose, so the close is allowed without a
                ' prompt.
                AppClosing = True
            End If
        End If
    End Sub

#End Region

#Region "Methodes Mouse Wells  Leader to Pawn"

    ''' <summary>
    ''' Wells go to DoWellMouseDown, not DoMouseDown, so clicks on home wells and board squares take
    ''' separate paths. As with the squares, the well control itself arrives as sender.
    ''' </summary>
    Private Sub pb_blue_well_1_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_blue_well_1.MouseDown
        ' DoWellMouseDown receives the clicked well control as sender. Which colour and which well
        ' was clicked therefore travels in sender alone, and the handler's own name carries
        ' nothing into the call.
        DoWellMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Like the squares, each well handler passes e unchanged. Button and position reach
    ''' DoWellMouseDown as raised, with X and Y measured from the well control.
    ''' </summary>
    Private Sub pb_blue_well_2_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_blue_well_2.MouseDown
        DoWellMouseDown(sender, e)
    End Sub

    Private Sub pb_blue_well_3_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_blue_well_3.MouseDown
        DoWellMouseDown(sender, e)
    End Sub

    Private Sub pb_blue_well_4_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_blue_well_4.MouseDown
        DoWellMouseDown(sender, e)
    End Sub

    Private Sub pb_blue_well_5_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_blue_well_5.MouseDown
        DoWellMouseDown(sender, e)
    End Sub

    Private Sub pb_blue_well_6_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_blue_well_6.MouseDown
        DoWellMouseDown(sender, e)
    End Sub

    Private Sub pb_blue_well_7_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_blue_well_7.MouseDown
        DoWellMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' The green wells 1 to 7 repeat the blue pattern. Each handler differs only in its name and
    ''' its Handles clause.
    ''' </summary>
    Private Sub pb_green_well_1_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_green_well_1.MouseDown
        DoWellMouseDown(sender, e)
    End Sub

    Private Sub pb_green_well_2_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_green_well_2.MouseDown
        DoWellMouseDown(sender, e)
    End Sub

    Private Sub pb_green_well_3_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_green_well_3.MouseDown
        DoWellMouseDown(sender, e)
    End Sub

    Private Sub pb_green_well_4_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_green_well_4.MouseDown
        DoWellMouseDown(sender, e)
    End Sub

    Private Sub pb_green_well_5_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_green_well_5.MouseDown
        DoWellMouseDown(sender, e)
    End Sub

    Private Sub pb_green_well_6_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_green_well_6.MouseDown
        DoWellMouseDown(sender, e)
    End Sub

    Private Sub pb_green_well_7_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_green_well_7.MouseDown
        DoWellMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' The lilac wells 1 to 7 follow the same pattern, each bound to its own control through
    ''' Handles.
    ''' </summary>
    Private Sub pb_lilac_well_1_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_lilac_well_1.MouseDown
        DoWellMouseDown(sender, e)
    End Sub

    Private Sub pb_lilac_well_2_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_lilac_well_2.MouseDown
        DoWellMouseDown(sender, e)
    End Sub

    Private Sub pb_lilac_well_3_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_lilac_well_3.MouseDown
        DoWellMouseDown(sender, e)
    End Sub

    Private Sub pb_lilac_well_4_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_lilac_well_4.MouseDown
        DoWellMouseDown(sender, e)
    End Sub

    Private Sub pb_lilac_well_5_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_lilac_well_5.MouseDown
        DoWellMouseDown(sender, e)
    End Sub

    Private Sub pb_lilac_well_6_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_lilac_well_6.MouseDown
        DoWellMouseDown(sender, e)
    End Sub

    Private Sub pb_lilac_well_7_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_lilac_well_7.MouseDown
        DoWellMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' This region wires 22 wells: seven each for blue, green and lilac, and well 1 for yellow.
    ''' Wells get only MouseDown handlers in these files, so hovering a well neither calls
    ''' SetSelectPawnToegestaanJN nor hides focus_kader.
    ''' </summary>
    Private Sub pb_yellow_well_1_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_yellow_well_1.MouseDown
        DoWellMouseDown(sender, e)
    End Sub
#End Region

End Class
