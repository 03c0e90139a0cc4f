' Dialog whose OK button hides rather than closes it, so the same instance can be shown again;
' clicking Label3 turns it black and passes a web address to ExecuteLink.
Option Strict Off
Option Explicit On
Friend Class frmExpired
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Me.Hide()
	End Sub
	
	Private Sub Command1_Click()
		
		
	End Sub
	
	Private Sub Command2_Click()
		
		frmRegister.ShowDialog()
		
	End Sub
	
	Private Sub Label3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label3.Click
		Label3.ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 0))
        ExecuteLink("http:\\www.tracevendor.example")
	End Sub
End Class
