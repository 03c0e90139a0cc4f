' Dialog for entering a license key or viewing the one already stored, working through the shared
' TraceLicense state. On load, a registered install shows its exported key and gets a changed
' title and label. On OK, an unregistered install stores the typed text, calls GetLicense, then
' checks IsFullLicense: a full license shows a thank-you and closes the form, otherwise an error
' message leaves it open for another attempt.
Imports System.Windows.Forms.Application


Friend Class frmRegister
    Inherits System.Windows.Forms.Form
    Dim strPriorVersionTooltip As String

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' When already registered, OK simply closes the form without storing anything.
        If Not TraceLicense.bRegistered Then
            TraceLicense.StoreLicense(txtLicenseKey.Text)

            TraceLicense.GetLicense()

            If TraceLicense.IsFullLicense Then
                Dim Msg As String

                Msg = "Thank you for registering " & Application.ProductName & "! " & vbNewLine & vbNewLine
                Msg = Msg & TraceLicense.sRegText
                MsgBox(Msg, , "Valid Registration Key Received")
                Me.Close()
            Else
                Dim Msg As String

                Msg = "Sorry, the registration key you provided is not valid.  Make sure you paste only the text between [BEGIN] and [END].  Contact ObdeTec at support@obdetec.example for additional assistance."
                MsgBox(Msg, , "Problem with the key you provided.")
            End If
        Else
            Me.Close()
        End If
    End Sub

    Private Sub frmRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If TraceLicense.bRegistered Then
            Me.Text = "Current Registration Key"
            lblTopText.Text = "Your registration key is provided below. "
            txtLicenseKey.Text = TraceLicense.ExportLicense()
        End If

        ' Kept in a field so the label click can show the same tooltip on demand.
        strPriorVersionTooltip = "Previous versions (prior to version 3) received their license file in a text file called LICENSE.000.  " & vbLf & _
                                    "This file is located in the same directory as your executable (and was emailed to you.) " & vbLf & _
                                    " Open this file in a text editor (like notepad) and retrieve the text and paste it into this window."
        ToolTip1.SetToolTip(lblPriorVersion, strPriorVersionTooltip)
    End Sub

    Private Sub txtLicenseKey_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtLicenseKey.MouseClick
        ' The box is cleared only before registration, so a click never wipes the exported key
        ' shown to a registered user.
        If Not TraceLicense.bRegistered Then txtLicenseKey.Text = ""
    End Sub

    Private Sub txtLicenseKey_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLicenseKey.TextChanged

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub lblPriorVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPriorVersion.Click
        ' Shows the tooltip immediately on click instead of waiting for hover.
        ToolTip1.Show(strPriorVersionTooltip, lblPriorVersion)
    End Sub
End Class
