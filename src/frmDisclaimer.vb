''' <summary>
''' Agreement prompt: declining explains the requirement and ends the program, while accepting just
''' closes the form.
''' </summary>
Friend Class frmDisclaimer
	Inherits System.Windows.Forms.Form

    Private Sub cmdNo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNo.Click
        MsgBox("You are required to agree to the legal text in this screen before you may continue using the application.")
        End
    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Me.Close()
    End Sub
End Class
