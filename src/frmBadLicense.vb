''' <summary>
''' OK only hides the dialog, keeping the instance for reuse; Command2 opens frmRegister modally and
''' the link label hands a fixed address to ExecuteLink.
''' </summary>
Friend Class frmBadLicense
	Inherits System.Windows.Forms.Form

	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Me.Hide()
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		' ShowDialog blocks here until frmRegister closes.
		frmRegister.ShowDialog()
	End Sub

	Private Sub llblWebsiteLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblWebsiteLink.LinkClicked
		Dim istrLinkText As String = "http:\\www.vendor-site.example"
		ExecuteLink(istrLinkText)
	End Sub
End Class
