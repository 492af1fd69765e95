Imports System.Data.SQLite
Imports System.IO
Imports System.Reflection

''' <summary>
''' Test helpers that drive the program as a player would: they pump the message loop, answer its
''' message boxes (keeping their texts) and fill in its dialogs when they show.
''' </summary>
Friend Module Ui
    ''' <summary>
    ''' Disposes every form of this thread, Mono hangs when it finalizes them later on another one,
    ''' and the main window's die timer, which its form leaves running.
    ''' </summary>
    Public Sub DisposeForms()
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList
            If TypeOf F Is FrmMain Then DirectCast(F, FrmMain).Timer.Dispose()
            F.Dispose()
        Next
        With My.MyProject.Forms
            .FrmMain = Nothing : .Graphics = Nothing : .SetUpGame = Nothing : .Savegame = Nothing
            .Restoregame = Nothing : .RemoveSaveGames = Nothing : .frmAbout = Nothing
        End With
    End Sub

    Public ReadOnly Property Main As FrmMain
        Get
            Return My.MyProject.Forms.FrmMain
        End Get
    End Property

    Public ReadOnly Property Art As Graphics
        Get
            Return My.MyProject.Forms.Graphics
        End Get
    End Property

    Public Function Pump(Until As Func(Of Boolean), Optional Seconds As Integer = 60) As Boolean
        Dim Deadline = Date.Now.AddSeconds(Seconds)
        Do Until Until()
            If Date.Now > Deadline Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Return True
    End Function

    Public Function LogLines() As List(Of String)
        Return Main.lst_log.Items.Cast(Of Object).Select(Function(o) o.ToString).ToList
    End Function

    ''' <summary>
    ''' Runs Body while a timer answers every message box with Answer and hands each dialog that
    ''' shows, in turn, to the next of Steps. Returns the texts of the message boxes.
    ''' </summary>
    Public Function Answering(Answer As MsgBoxResult, Body As Action, ParamArray Steps() As Action(Of Form)) As List(Of String)
        Dim Texts As New List(Of String)
        Dim TextField = GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic).GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim Handled As New List(Of Form)
        Dim NextStep As Integer = 0
        Dim T As New Timer With {.Interval = 50}
        AddHandler T.Tick, Sub()
                               Handled.RemoveAll(Function(F) Not F.Visible)
                               For Each F As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If Not F.Visible OrElse Handled.Contains(F) OrElse TypeOf F Is FrmMain Then Continue For
                                   Handled.Add(F)
                                   If F.GetType.Name = "MessageBoxForm" Then
                                       Texts.Add(CStr(TextField.GetValue(F)))
                                       F.DialogResult = CType(Answer, DialogResult)
                                   ElseIf NextStep < Steps.Length Then
                                       ' Run outside the tick, so that the timer can answer the
                                       ' message boxes the step itself brings up.
                                       Dim StepNow = Steps(NextStep)
                                       NextStep += 1
                                       F.BeginInvoke(Sub() StepNow(F))
                                   End If
                               Next
                           End Sub
        T.Start()
        Try
            Body()
        Finally
            T.Dispose()
        End Try
        Return Texts
    End Function

    ''' <summary>
    ''' Shows the main window and starts a new game through File > New Game with one player per
    ''' given type, in the colour order Blue, Green, Lilac, Yellow.
    ''' </summary>
    Public Sub NewGame(Scarabs As Integer, ParamArray Types() As String)
        Main.Show()
        Answering(MsgBoxResult.Ok, Sub() Main.NewGameToolStripMenuItem.PerformClick(),
                  Sub(F)
                      Dim S = DirectCast(F, SetUpGame)
                      Dim Checks = {S.chk_blue, S.chk_green, S.chk_lilac, S.chk_yellow}
                      Dim Combos = {S.cmb_blue, S.cmb_green, S.cmb_lilac, S.cmb_yellow}
                      For i = 0 To 3
                          Checks(i).Checked = i < Types.Length
                          If i < Types.Length Then Combos(i).SelectedItem = Types(i)
                      Next
                      S.cmb_max_scarabs.Text = Scarabs.ToString
                      S.btn_ok.PerformClick()
                  End Sub)
    End Sub

    ''' <summary>
    ''' Raises a mouse event of a control, as the pointer over it would: "Click", "MouseEnter", or
    ''' "MouseDown" or "MouseClick" with the left button.
    ''' </summary>
    Public Sub Mouse(Target As Control, EventName As String)
        Dim Args As EventArgs = If(EventName = "MouseEnter" OrElse EventName = "Click", EventArgs.Empty, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        GetType(Control).GetMethod("On" & EventName, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {Args})
    End Sub

    ''' <summary>
    ''' Clicks item Index of a list view with the mouse: it selects the item and raises MouseClick.
    ''' </summary>
    Public Sub ClickItem(List As ListView, Index As Integer)
        List.Items(Index).Selected = True
        Mouse(List, "MouseClick")
    End Sub

    ''' <summary>
    ''' Points the program at a fresh copy of the shipped Mehen.db and returns its path.
    ''' </summary>
    Public Function FreshDatabase() As String
        Dim Copy = Path.Combine(Path.GetTempPath(), "Mehen-test-" & Guid.NewGuid.ToString & ".db")
        File.Copy("Mehen.db", Copy)
        If Connect.State = ConnectionState.Open Then Connect.Close()
        Connect = New SQLiteConnection("Data Source=" & Copy & ";version=3;")
        Return Copy
    End Function

    Public Function Scalar(Sql As String) As Object
        Using Con As New SQLiteConnection(Connect.ConnectionString)
            Con.Open()
            Using Cmd = Con.CreateCommand
                Cmd.CommandText = Sql
                Return Cmd.ExecuteScalar
            End Using
        End Using
    End Function
End Module
