<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmLoadOptions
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
	Public WithEvents optLoadOpt0SinceRef As System.Windows.Forms.RadioButton
	Public WithEvents optLoadOpt1SinceSave As System.Windows.Forms.RadioButton
	Public WithEvents optLoadOpt2LastPart As System.Windows.Forms.RadioButton
	Public WithEvents optLoadOpt3Custom As System.Windows.Forms.RadioButton
	Public WithEvents txtCustomAmt As System.Windows.Forms.TextBox
	Public WithEvents optLoadOpt4File As System.Windows.Forms.RadioButton
	Public WithEvents lblK As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents lblModified As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Shape1 As System.Windows.Forms.Label
	Public WithEvents lblFilename As System.Windows.Forms.Label
	Public WithEvents lblFileLabel As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.optLoadOpt0SinceRef = New System.Windows.Forms.RadioButton
		Me.optLoadOpt1SinceSave = New System.Windows.Forms.RadioButton
		Me.optLoadOpt2LastPart = New System.Windows.Forms.RadioButton
		Me.optLoadOpt3Custom = New System.Windows.Forms.RadioButton
		Me.txtCustomAmt = New System.Windows.Forms.TextBox
		Me.optLoadOpt4File = New System.Windows.Forms.RadioButton
		Me.lblK = New System.Windows.Forms.Label
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.lblModified = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Shape1 = New System.Windows.Forms.Label
		Me.lblFilename = New System.Windows.Forms.Label
		Me.lblFileLabel = New System.Windows.Forms.Label
		Me.optLoadOption4File = New System.Windows.Forms.RadioButton
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(optLoadOpt0SinceRef)
		Me.Frame1.Controls.Add(optLoadOpt1SinceSave)
		Me.Frame1.Controls.Add(optLoadOpt2LastPart)
		Me.Frame1.Controls.Add(optLoadOpt3Custom)
		Me.Frame1.Controls.Add(txtCustomAmt)
		Me.Frame1.Controls.Add(optLoadOpt4File)
		Me.Frame1.Controls.Add(lblK)
		Me.Frame1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 65)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(289, 135)
		Me.Frame1.TabIndex = 10
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Load... "
		Me.optLoadOpt0SinceRef.BackColor = System.Drawing.SystemColors.Control
		Me.optLoadOpt0SinceRef.Cursor = System.Windows.Forms.Cursors.Default
		Me.optLoadOpt0SinceRef.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optLoadOpt0SinceRef.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optLoadOpt0SinceRef.Location = New System.Drawing.Point(12, 22)
		Me.optLoadOpt0SinceRef.Name = "optLoadOpt0SinceRef"
		Me.optLoadOpt0SinceRef.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optLoadOpt0SinceRef.Size = New System.Drawing.Size(229, 18)
		Me.optLoadOpt0SinceRef.TabIndex = 0
		Me.optLoadOpt0SinceRef.TabStop = True
		Me.optLoadOpt0SinceRef.Text = "Transactions since last &refresh"
		Me.optLoadOpt0SinceRef.UseVisualStyleBackColor = False
		Me.optLoadOpt1SinceSave.BackColor = System.Drawing.SystemColors.Control
		Me.optLoadOpt1SinceSave.Cursor = System.Windows.Forms.Cursors.Default
		Me.optLoadOpt1SinceSave.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optLoadOpt1SinceSave.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optLoadOpt1SinceSave.Location = New System.Drawing.Point(12, 43)
		Me.optLoadOpt1SinceSave.Name = "optLoadOpt1SinceSave"
		Me.optLoadOpt1SinceSave.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optLoadOpt1SinceSave.Size = New System.Drawing.Size(225, 18)
		Me.optLoadOpt1SinceSave.TabIndex = 1
		Me.optLoadOpt1SinceSave.TabStop = True
		Me.optLoadOpt1SinceSave.Text = "&Transactions since last save"
		Me.optLoadOpt1SinceSave.UseVisualStyleBackColor = False
		Me.optLoadOpt2LastPart.BackColor = System.Drawing.SystemColors.Control
		Me.optLoadOpt2LastPart.Cursor = System.Windows.Forms.Cursors.Default
		Me.optLoadOpt2LastPart.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optLoadOpt2LastPart.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optLoadOpt2LastPart.Location = New System.Drawing.Point(12, 65)
		Me.optLoadOpt2LastPart.Name = "optLoadOpt2LastPart"
		Me.optLoadOpt2LastPart.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optLoadOpt2LastPart.Size = New System.Drawing.Size(205, 18)
		Me.optLoadOpt2LastPart.TabIndex = 2
		Me.optLoadOpt2LastPart.TabStop = True
		Me.optLoadOpt2LastPart.Text = "&Last part of the file (n)"
		Me.optLoadOpt2LastPart.UseVisualStyleBackColor = False
		Me.optLoadOpt3Custom.BackColor = System.Drawing.SystemColors.Control
		Me.optLoadOpt3Custom.Cursor = System.Windows.Forms.Cursors.Default
		Me.optLoadOpt3Custom.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optLoadOpt3Custom.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optLoadOpt3Custom.Location = New System.Drawing.Point(12, 86)
		Me.optLoadOpt3Custom.Name = "optLoadOpt3Custom"
		Me.optLoadOpt3Custom.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optLoadOpt3Custom.Size = New System.Drawing.Size(103, 18)
		Me.optLoadOpt3Custom.TabIndex = 3
		Me.optLoadOpt3Custom.TabStop = True
		Me.optLoadOpt3Custom.Text = "Custom &amount: "
		Me.optLoadOpt3Custom.UseVisualStyleBackColor = False
		Me.txtCustomAmt.AcceptsReturn = True
		Me.txtCustomAmt.BackColor = System.Drawing.SystemColors.Window
		Me.txtCustomAmt.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCustomAmt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCustomAmt.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCustomAmt.Location = New System.Drawing.Point(116, 84)
		Me.txtCustomAmt.MaxLength = 0
		Me.txtCustomAmt.Name = "txtCustomAmt"
		Me.txtCustomAmt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCustomAmt.Size = New System.Drawing.Size(41, 20)
		Me.txtCustomAmt.TabIndex = 4
		Me.txtCustomAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.optLoadOpt4File.BackColor = System.Drawing.SystemColors.Control
		Me.optLoadOpt4File.Cursor = System.Windows.Forms.Cursors.Default
		Me.optLoadOpt4File.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optLoadOpt4File.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optLoadOpt4File.Location = New System.Drawing.Point(12, 108)
		Me.optLoadOpt4File.Name = "optLoadOpt4File"
		Me.optLoadOpt4File.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optLoadOpt4File.Size = New System.Drawing.Size(271, 18)
		Me.optLoadOpt4File.TabIndex = 5
		Me.optLoadOpt4File.TabStop = True
		Me.optLoadOpt4File.Text = "&Entire file (not recommended for files this large)"
		Me.optLoadOpt4File.UseVisualStyleBackColor = False
		Me.lblK.BackColor = System.Drawing.SystemColors.Control
		Me.lblK.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblK.Location = New System.Drawing.Point(160, 87)
		Me.lblK.Name = "lblK"
		Me.lblK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblK.Size = New System.Drawing.Size(17, 14)
		Me.lblK.TabIndex = 11
		Me.lblK.Text = "K"
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(236, 211)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(63, 23)
		Me.cmdCancel.TabIndex = 8
		Me.cmdCancel.Text = "&Cancel"
		Me.cmdCancel.UseVisualStyleBackColor = False
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(164, 211)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(63, 23)
		Me.cmdOK.TabIndex = 6
		Me.cmdOK.Text = "&OK"
		Me.cmdOK.UseVisualStyleBackColor = False
		Me.lblModified.BackColor = System.Drawing.SystemColors.Control
		Me.lblModified.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblModified.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblModified.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblModified.Location = New System.Drawing.Point(92, 31)
		Me.lblModified.Name = "lblModified"
		Me.lblModified.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblModified.Size = New System.Drawing.Size(189, 18)
		Me.lblModified.TabIndex = 13
		Me.lblModified.Text = "10/24/2005 11:20 AM"
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(17, 31)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(83, 18)
		Me.Label1.TabIndex = 12
		Me.Label1.Text = "Last modified:"
		Me.Shape1.BackColor = System.Drawing.Color.Transparent
		Me.Shape1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Shape1.Location = New System.Drawing.Point(8, 9)
		Me.Shape1.Name = "Shape1"
		Me.Shape1.Size = New System.Drawing.Size(289, 44)
		Me.Shape1.TabIndex = 14
		Me.lblFilename.BackColor = System.Drawing.SystemColors.Control
		Me.lblFilename.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblFilename.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFilename.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblFilename.Location = New System.Drawing.Point(46, 13)
		Me.lblFilename.Name = "lblFilename"
		Me.lblFilename.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblFilename.Size = New System.Drawing.Size(245, 18)
		Me.lblFilename.TabIndex = 9
		Me.lblFilename.Text = "Filename (nK)"
		Me.lblFileLabel.BackColor = System.Drawing.SystemColors.Control
		Me.lblFileLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblFileLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFileLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblFileLabel.Location = New System.Drawing.Point(17, 13)
		Me.lblFileLabel.Name = "lblFileLabel"
		Me.lblFileLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblFileLabel.Size = New System.Drawing.Size(30, 18)
		Me.lblFileLabel.TabIndex = 7
		Me.lblFileLabel.Text = "File:"
		Me.optLoadOption4File.BackColor = System.Drawing.SystemColors.Control
		Me.optLoadOption4File.Cursor = System.Windows.Forms.Cursors.Default
		Me.optLoadOption4File.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optLoadOption4File.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optLoadOption4File.Location = New System.Drawing.Point(12, 108)
		Me.optLoadOption4File.Name = "optLoadOption4File"
		Me.optLoadOption4File.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optLoadOption4File.Size = New System.Drawing.Size(271, 18)
		Me.optLoadOption4File.TabIndex = 5
		Me.optLoadOption4File.TabStop = True
		Me.optLoadOption4File.Text = "&Entire file (not recommended for files this large)"
		Me.optLoadOption4File.UseVisualStyleBackColor = False
		Me.AcceptButton = Me.cmdOK
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(305, 244)
		Me.ControlBox = False
		Me.Controls.Add(Frame1)
		Me.Controls.Add(cmdCancel)
		Me.Controls.Add(cmdOK)
		Me.Controls.Add(lblModified)
		Me.Controls.Add(Label1)
		Me.Controls.Add(lblFilename)
		Me.Controls.Add(lblFileLabel)
		Me.Controls.Add(Shape1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmLoadOptions"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Load options..."
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents optLoadOption4File As System.Windows.Forms.RadioButton
#End Region 
End Class
