''' <summary>
''' Window for reformatting SQL text with TraceParser.FormatSQL. On load it records how far the OK
''' button and text box sit from the form's bottom and right edges. Resize then reapplies those
''' margins, so the button stays anchored to the bottom-right while the text box stretches.
''' Clipboard text that starts with a common SQL verb is loaded and formatted straight away.
''' </summary>
Public Class frmFormatter
    ''' <summary>
    ''' These are margins measured in Load; they stay zero until Load runs, and Resize checks for
    ''' that.
    ''' </summary>
    Dim PadButtonTop As Integer
    Dim PadButtonLeft As Integer
    Dim PadTextHeight As Integer
    Dim PadTextWidth As Integer

    Private Sub btnFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFormat.Click
        txtSQLText.Text = TraceParser.FormatSQL(txtSQLText.Text, TraceParser.FormatOutputType.File)
    End Sub

    Private Sub frmFormatter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview lets Escape reach the form even while the text box has focus. Close ends
        ' ShowDialog; under Mono a Dispose here leaves the main window disabled.
        If e.KeyValue = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frmFormatter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sCheckClipboard As String
        Dim sCheckClipboardUpper As String

        txtSQLText.Text = ""

        ' For example, a 400-high form with OK at top 360 stores 40, so resizing the form to 500
        ' puts OK at 460.
        PadButtonTop = Me.Height - btnOK.Top
        PadButtonLeft = Me.Width - btnOK.Left
        PadTextHeight = Me.Height - txtSQLText.Height
        PadTextWidth = Me.Width - txtSQLText.Width

        sCheckClipboard = My.Computer.Clipboard.GetText
        ' Upper-casing makes the verb check case-insensitive, and the trailing space in each
        ' prefix stops words such as SELECTED from matching.
        sCheckClipboardUpper = sCheckClipboard.ToUpper
        If sCheckClipboardUpper.StartsWith("SELECT ") Or sCheckClipboardUpper.StartsWith("UPDATE ") _
        Or sCheckClipboardUpper.StartsWith("DELETE ") Or sCheckClipboardUpper.StartsWith("INSERT ") Then
            txtSQLText.Text = sCheckClipboard
            btnFormat_Click(sender, e)
        End If
    End Sub

    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        txtSQLText.Text = My.Computer.Clipboard.GetText
    End Sub

    Private Sub frmFormatter_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Resize can fire before Load has measured anything, so layout is skipped while the stored
        ' margin is still zero.
        If PadButtonTop > 0 Then
            btnOK.Top = Me.Height - PadButtonTop
            btnOK.Left = Me.Width - PadButtonLeft
            txtSQLText.Height = Me.Height - PadTextHeight
            txtSQLText.Width = Me.Width - PadTextWidth
        End If
     End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtSQLText.Text = ""
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        ' The clipboard takes no empty text, so an empty box copies nothing.
        If txtSQLText.Text <> "" Then My.Computer.Clipboard.SetText(txtSQLText.Text)
    End Sub
End Class
