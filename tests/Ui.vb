Imports System.Reflection

''' <summary>
''' Test helpers: pumps the message loop the way a running program does, and answers the
''' program's message boxes, keeping their texts.
''' </summary>
Friend Module Ui
    Public ReadOnly Property Main As FrmMain
        Get
            Return My.MyProject.Forms.FrmMain
        End Get
    End Property

    Public Function Pump(Until As Func(Of Boolean), Optional Seconds As Integer = 60) As Boolean
        Dim Stop_ = Date.Now.AddSeconds(Seconds)
        Do Until Until()
            If Date.Now > Stop_ Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Return True
    End Function

    Public Function LogLines() As List(Of String)
        Return Main.lst_log.Items.Cast(Of Object).Select(Function(o) o.ToString).ToList
    End Function

    ''' <summary>
    ''' Answers every message box shown while Body runs with Answer and returns their texts.
    ''' </summary>
    Public Function Answering(Answer As DialogResult, Body As Action) As List(Of String)
        Dim Texts As New List(Of String)
        Dim Field = GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic).GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim T As New Timer With {.Interval = 50}
        AddHandler T.Tick, Sub()
                               For Each F As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If F.GetType.Name = "MessageBoxForm" AndAlso F.Visible Then
                                       Texts.Add(CStr(Field.GetValue(F)))
                                       F.DialogResult = Answer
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
End Module
