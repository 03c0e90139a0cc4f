Option Strict Off
Option Explicit On
Imports System.Windows.Forms.Form
Friend Class frmAbout

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Me.Close()

    End Sub

    Private Sub frmAbout_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.lblApplication.Text = My.Application.Info.ProductName
        ' Each part is joined with dots; for example, Major 3, Minor 1, Build 0 and Revision 12
        ' give 3.1.0.12.
        Me.lblVersion.Text = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision
        Me.lblRegText.Text = TraceLicense.sRegText
        ' The closing year comes from the current clock each time the form loads.
        Me.lblCopyright.Text = "Copyright © 1997-" & Format(Now, "yyyy") & " ObdeTec, Inc."
        If TraceLicense.IsFullLicense Then
            'We are registered with a full license.  Can't register any more...
            Me.cmdRegister.Enabled = False
        End If
        If TraceLicense.IsTrialLicense Then
            'We are registered as a trial.  Can't unregister trial so hide the unregister button
            Me.cmdRemoveReg.Visible = False
        End If
    End Sub

    Private Sub lblWebSite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblWebSite.LinkClicked
        ExecuteLink("http:\\" & Me.lblWebSite.Text)
    End Sub

    Private Sub cmdRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegister.Click
        ' ShowDialog blocks until the register form closes, so the next line picks up any new
        ' registration text.
        frmRegister.ShowDialog()
        Me.lblRegText.Text = TraceLicense.sRegText
    End Sub

    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        frmRegister.Show()
    End Sub

    Private Sub cmdRemoveReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveReg.Click
        Dim Ans As Integer
        Ans = MsgBox("We recommend you export your current registration information before unregistering the program.  Would you like to export this information first?  Click Yes to export, No to continue to unregister without unregistering, and Cancel if you do not want to unregister the program.", MsgBoxStyle.YesNoCancel, "Export before unregister?")
        ' Yes opens the register form modelessly and then falls straight through to the unregister
        ' step below.
        If Ans = MsgBoxResult.Yes Then cmdExport_Click(sender, e)
        ' Both Yes and No unregister; only Cancel leaves the setting unchanged.
        If Ans = MsgBoxResult.No Or Ans = MsgBoxResult.Yes Then
            My.Settings.LicenseString = "NONE"
            My.Settings.Save()
            MsgBox("The application is no longer registered.  You will be prompted to register the program the next time you use it.", , "Unregister successful.")
        End If
    End Sub


End Class
