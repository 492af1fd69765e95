Imports System.IO

Partial Public Class FrmMain
	Inherits System.Windows.Forms.Form

#Region "Declarations" '######################################################################

	'#Re-usables for ease of screen reading.

	'Red Sun well
	Private Sub pb_yellow_well_2_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_yellow_well_2.MouseDown
		' Every well shares one handler; sender tells it which well was clicked.
		DoWellMouseDown(sender, e)
	End Sub

	Private Sub pb_yellow_well_3_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_yellow_well_3.MouseDown
		DoWellMouseDown(sender, e)
	End Sub

	Private Sub pb_yellow_well_4_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_yellow_well_4.MouseDown
		DoWellMouseDown(sender, e)
	End Sub

	Private Sub pb_yellow_well_5_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_yellow_well_5.MouseDown
		DoWellMouseDown(sender, e)
	End Sub

	Private Sub pb_yellow_well_6_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_yellow_well_6.MouseDown
		DoWellMouseDown(sender, e)
	End Sub

	Private Sub pb_yellow_well_7_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_yellow_well_7.MouseDown
		DoWellMouseDown(sender, e)
	End Sub


	'#Open Mehen in default PDF reader
	Private Sub ProfessorIrvingFinkelsMehenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProfessorIrvingFinkelsMehenToolStripMenuItem.Click
		Try
			' Checking first gives a plain "not found" note instead of an exception message.
			If File.Exists(Path.Combine(My.Application.Info.DirectoryPath, "Professor Irving Finkels Mehen.pdf")) Then
				' Process.Start (stubs/Process.vb) hands the document to the desktop: on Windows the
				' reader associated with .pdf, on Linux xdg-open; when that can't be started it throws
				' and the Catch shows the message.
				Process.Start(Path.Combine(My.Application.Info.DirectoryPath, "Professor Irving Finkels Mehen.pdf"))
			Else
				MsgBox("PDF file not found", MsgBoxStyle.Information, "Mehen says:")
			End If
		Catch ex As Exception
			MsgBox("Error opening file: " & ex.Message, MsgBoxStyle.Exclamation, "Mehen says:")
		End Try
	End Sub

	'#Open the CHM (compiled Help file)
	Private Sub MehenRulesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MehenRulesToolStripMenuItem.Click

		Dim CommandLineArguments As String() = Environment.GetCommandLineArgs 'Find the Command Line
		' Argument 0 is the executable's own path, so the help file must sit beside the
		' executable.
		Dim sTheFilePath As String = Path.GetDirectoryName(CommandLineArguments(0)) & "\Mehen.chm"  'GetDirectoryName removes the executable name.
		Help.ShowHelp(Me, sTheFilePath)

	End Sub

#End Region

End Class
