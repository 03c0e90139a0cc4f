<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmReportOptions
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents lblReport As System.Windows.Forms.Label
    Public WithEvents cmdCreate As System.Windows.Forms.Button
    Public WithEvents cmdOptions As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblReport = New System.Windows.Forms.Label
        Me.cmdCreate = New System.Windows.Forms.Button
        Me.cmdOptions = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblReport
        '
        Me.lblReport.Location = New System.Drawing.Point(12, 12)
        Me.lblReport.Name = "lblReport"
        Me.lblReport.Size = New System.Drawing.Size(276, 45)
        Me.lblReport.Text = "Writes the SQL statements shown in the grid to a report file. Options... sets how the report is laid out."
        '
        'cmdCreate
        '
        Me.cmdCreate.Location = New System.Drawing.Point(12, 65)
        Me.cmdCreate.Name = "cmdCreate"
        Me.cmdCreate.Size = New System.Drawing.Size(85, 25)
        Me.cmdCreate.TabIndex = 0
        Me.cmdCreate.Text = "&Create"
        '
        'cmdOptions
        '
        Me.cmdOptions.Location = New System.Drawing.Point(107, 65)
        Me.cmdOptions.Name = "cmdOptions"
        Me.cmdOptions.Size = New System.Drawing.Size(85, 25)
        Me.cmdOptions.TabIndex = 1
        Me.cmdOptions.Text = "&Options..."
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(202, 65)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(85, 25)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        '
        'frmReportOptions
        '
        Me.AcceptButton = Me.cmdCreate
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(300, 102)
        Me.Controls.Add(Me.lblReport)
        Me.Controls.Add(Me.cmdCreate)
        Me.Controls.Add(Me.cmdOptions)
        Me.Controls.Add(Me.cmdCancel)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReportOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Create SQL Report"
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
