<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class frmWaiting
    Inherits System.Windows.Forms.Form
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
    Public WithEvents lblProcessing As System.Windows.Forms.Label
    Public WithEvents lblRecords As System.Windows.Forms.Label
    Public WithEvents lblFileName As System.Windows.Forms.Label
    Public WithEvents lblFileSizeHdr As System.Windows.Forms.Label
    Public WithEvents lblFileSize As System.Windows.Forms.Label
    Public WithEvents lblPercent As System.Windows.Forms.Label
    Public WithEvents lblStatusMessage As System.Windows.Forms.Label
    Public WithEvents prgTraceBar As System.Windows.Forms.ProgressBar
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblProcessing = New System.Windows.Forms.Label
        Me.lblRecords = New System.Windows.Forms.Label
        Me.lblFileName = New System.Windows.Forms.Label
        Me.lblFileSizeHdr = New System.Windows.Forms.Label
        Me.lblFileSize = New System.Windows.Forms.Label
        Me.lblPercent = New System.Windows.Forms.Label
        Me.lblStatusMessage = New System.Windows.Forms.Label
        Me.prgTraceBar = New System.Windows.Forms.ProgressBar
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblProcessing
        '
        Me.lblProcessing.Location = New System.Drawing.Point(12, 12)
        Me.lblProcessing.Name = "lblProcessing"
        Me.lblProcessing.Size = New System.Drawing.Size(110, 17)
        Me.lblProcessing.Text = "Records processed:"
        '
        'lblRecords
        '
        Me.lblRecords.Location = New System.Drawing.Point(125, 12)
        Me.lblRecords.Name = "lblRecords"
        Me.lblRecords.Size = New System.Drawing.Size(150, 17)
        '
        'lblFileName
        '
        Me.lblFileName.Location = New System.Drawing.Point(12, 34)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(263, 17)
        '
        'lblFileSizeHdr
        '
        Me.lblFileSizeHdr.Location = New System.Drawing.Point(12, 56)
        Me.lblFileSizeHdr.Name = "lblFileSizeHdr"
        Me.lblFileSizeHdr.Size = New System.Drawing.Size(110, 17)
        Me.lblFileSizeHdr.Text = "File size:"
        '
        'lblFileSize
        '
        Me.lblFileSize.Location = New System.Drawing.Point(125, 56)
        Me.lblFileSize.Name = "lblFileSize"
        Me.lblFileSize.Size = New System.Drawing.Size(150, 17)
        '
        'prgTraceBar
        '
        Me.prgTraceBar.Location = New System.Drawing.Point(12, 80)
        Me.prgTraceBar.Name = "prgTraceBar"
        Me.prgTraceBar.Size = New System.Drawing.Size(220, 20)
        '
        'lblPercent
        '
        Me.lblPercent.Location = New System.Drawing.Point(238, 82)
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.Size = New System.Drawing.Size(40, 17)
        '
        'lblStatusMessage
        '
        Me.lblStatusMessage.Location = New System.Drawing.Point(12, 106)
        Me.lblStatusMessage.Name = "lblStatusMessage"
        Me.lblStatusMessage.Size = New System.Drawing.Size(263, 17)
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(105, 128)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 25)
        Me.cmdCancel.Text = "Cancel"
        '
        'frmWaiting
        '
        Me.ClientSize = New System.Drawing.Size(290, 165)
        Me.Controls.Add(Me.lblProcessing)
        Me.Controls.Add(Me.lblRecords)
        Me.Controls.Add(Me.lblFileName)
        Me.Controls.Add(Me.lblFileSizeHdr)
        Me.Controls.Add(Me.lblFileSize)
        Me.Controls.Add(Me.prgTraceBar)
        Me.Controls.Add(Me.lblPercent)
        Me.Controls.Add(Me.lblStatusMessage)
        Me.Controls.Add(Me.cmdCancel)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWaiting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Loading Trace File..."
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
