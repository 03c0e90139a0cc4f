' Dialog for choosing one of two reset options: on load it shows the trace file and prechecks the
' option saved in AllSettings.iLastRefreshOpt, and on OK it saves the choice back.
Option Strict Off
Option Explicit On
Friend Class frmResetOptions
	Inherits System.Windows.Forms.Form
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		If _optResetOption_0.Checked Then giAnswer = 0
		If _optResetOption_1.Checked Then giAnswer = 1
		' giAnswer is still -1 from Load when neither option is checked, so the dialog stays open
		' until one is chosen.
		If giAnswer = -1 Then
			MsgBox("Select one of the options to reset", MsgBoxStyle.OkOnly, "Excuse me?")
			Exit Sub
		Else
			AllSettings.iLastRefreshOpt = giAnswer
		End If
		Me.Close()
	End Sub
	
	Private Sub frmResetOptions_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		giAnswer = -1
		' The size is lFileEnd divided by 1024 with thousands separators, e.g. 2048000 shows as
		' 2,000K.
		lblFilename.Text = TraceParser.FilePath_Lose(AllSettings.strTraceFilename) & " (" & (AllSettings.lFileEnd / 1024).ToString("#,##0") & "K)"
		If AllSettings.iLastRefreshOpt > -1 Then
			If AllSettings.iLastRefreshOpt = 0 Then _optResetOption_0.Checked = True
			If AllSettings.iLastRefreshOpt = 1 Then _optResetOption_1.Checked = True
		End If
	End Sub
End Class
