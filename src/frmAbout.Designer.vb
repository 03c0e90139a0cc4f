Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmAbout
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
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents lblRegText As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents lblCopyright As System.Windows.Forms.Label
    Public WithEvents lblApplication As System.Windows.Forms.Label
    Public WithEvents lblCredit As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.cmdExport = New System.Windows.Forms.Button
        Me.cmdRegister = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.lblRegText = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.lblApplication = New System.Windows.Forms.Label
        Me.lblCredit = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblWebSite = New System.Windows.Forms.LinkLabel
        Me.gbRegistration = New System.Windows.Forms.GroupBox
        Me.cmdRemoveReg = New System.Windows.Forms.Button
        Me.gbRegistration.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExport
        '
        Me.cmdExport.Location = New System.Drawing.Point(153, 134)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Size = New System.Drawing.Size(75, 23)
        Me.cmdExport.TabIndex = 15
        Me.cmdExport.Text = "Export"
        Me.cmdExport.UseVisualStyleBackColor = True
        '
        'cmdRegister
        '
        Me.cmdRegister.Location = New System.Drawing.Point(9, 134)
        Me.cmdRegister.Name = "cmdRegister"
        Me.cmdRegister.Size = New System.Drawing.Size(75, 23)
        Me.cmdRegister.TabIndex = 16
        Me.cmdRegister.Text = "Register..."
        Me.cmdRegister.UseVisualStyleBackColor = True
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(174, 284)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(74, 23)
        Me.Command1.TabIndex = 0
        Me.Command1.Text = "OK"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'lblRegText
        '
        Me.lblRegText.BackColor = System.Drawing.SystemColors.Control
        Me.lblRegText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRegText.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRegText.Location = New System.Drawing.Point(6, 17)
        Me.lblRegText.Name = "lblRegText"
        Me.lblRegText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRegText.Size = New System.Drawing.Size(214, 66)
        Me.lblRegText.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(12, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(171, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "All Rights Reserved"
        '
        'lblCopyright
        '
        Me.lblCopyright.BackColor = System.Drawing.SystemColors.Control
        Me.lblCopyright.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCopyright.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyright.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCopyright.Location = New System.Drawing.Point(11, 58)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCopyright.Size = New System.Drawing.Size(215, 14)
        Me.lblCopyright.TabIndex = 3
        Me.lblCopyright.Text = "Copyright © 1997-nnnn ObdeTec, Inc."
        '
        'lblApplication
        '
        Me.lblApplication.BackColor = System.Drawing.SystemColors.Control
        Me.lblApplication.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblApplication.Font = New System.Drawing.Font("Arial Black", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApplication.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblApplication.Location = New System.Drawing.Point(9, 9)
        Me.lblApplication.Name = "lblApplication"
        Me.lblApplication.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblApplication.Size = New System.Drawing.Size(144, 25)
        Me.lblApplication.TabIndex = 2
        Me.lblApplication.Text = "GartaFen"
        '
        'lblCredit
        '
        Me.lblCredit.BackColor = System.Drawing.SystemColors.Control
        Me.lblCredit.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCredit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCredit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCredit.Location = New System.Drawing.Point(12, 41)
        Me.lblCredit.Name = "lblCredit"
        Me.lblCredit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCredit.Size = New System.Drawing.Size(216, 17)
        Me.lblCredit.TabIndex = 1
        Me.lblCredit.Text = "Designed and developed by Pritator Pace."
        '
        'lblVersion
        '
        Me.lblVersion.Location = New System.Drawing.Point(141, 19)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(71, 13)
        Me.lblVersion.TabIndex = 13
        Me.lblVersion.Text = "<Version>"
        '
        'lblWebSite
        '
        Me.lblWebSite.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWebSite.Location = New System.Drawing.Point(12, 86)
        Me.lblWebSite.Name = "lblWebSite"
        Me.lblWebSite.Size = New System.Drawing.Size(132, 21)
        Me.lblWebSite.TabIndex = 14
        Me.lblWebSite.TabStop = True
        Me.lblWebSite.Text = "www.obdetec.com"
        '
        'gbRegistration
        '
        Me.gbRegistration.Controls.Add(Me.cmdRemoveReg)
        Me.gbRegistration.Controls.Add(Me.cmdRegister)
        Me.gbRegistration.Controls.Add(Me.cmdExport)
        Me.gbRegistration.Controls.Add(Me.lblRegText)
        Me.gbRegistration.Location = New System.Drawing.Point(14, 110)
        Me.gbRegistration.Name = "gbRegistration"
        Me.gbRegistration.Size = New System.Drawing.Size(234, 163)
        Me.gbRegistration.TabIndex = 16
        Me.gbRegistration.TabStop = False
        Me.gbRegistration.Text = "Registration Information"
        '
        'cmdRemoveReg
        '
        Me.cmdRemoveReg.Location = New System.Drawing.Point(9, 105)
        Me.cmdRemoveReg.Name = "cmdRemoveReg"
        Me.cmdRemoveReg.Size = New System.Drawing.Size(135, 23)
        Me.cmdRemoveReg.TabIndex = 17
        Me.cmdRemoveReg.Text = "Remove Registration..."
        Me.cmdRemoveReg.UseVisualStyleBackColor = True
        '
        'frmAbout
        '
        Me.AcceptButton = Me.Command1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.Command1
        Me.ClientSize = New System.Drawing.Size(260, 313)
        Me.Controls.Add(Me.gbRegistration)
        Me.Controls.Add(Me.lblWebSite)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.lblApplication)
        Me.Controls.Add(Me.lblCredit)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(192, 182)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About GartaFen..."
        Me.gbRegistration.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblWebSite As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdExport As System.Windows.Forms.Button
    Friend WithEvents gbRegistration As System.Windows.Forms.GroupBox
    Friend WithEvents cmdRegister As System.Windows.Forms.Button
    Friend WithEvents cmdRemoveReg As System.Windows.Forms.Button
#End Region
End Class
