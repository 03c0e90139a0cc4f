<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSQLDetail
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
    Public WithEvents cmdPrevious As System.Windows.Forms.Button
    Public WithEvents cmdNext As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdGrid As System.Windows.Forms.Button
    Public WithEvents txtSQLStatement As System.Windows.Forms.TextBox
    Public WithEvents lblSQLText As System.Windows.Forms.Label
    ' NOTE: The following procedure is required by the Windows Form Designer
	' It can be modified using the Windows Form Designer.  
	' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSQLDetail))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdPrevious = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.cmdGrid = New System.Windows.Forms.Button
        Me.cmdSQL = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.txtSQLStatement = New System.Windows.Forms.TextBox
        Me.lblSQLText = New System.Windows.Forms.Label
        Me.cmdCopy = New System.Windows.Forms.Button
        Me.lblInsertHeading = New System.Windows.Forms.Label
        Me.lblTableName = New System.Windows.Forms.Label
        Me.lblCopyInst = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblStatementCount = New System.Windows.Forms.Label
        Me.dgInsertGrid = New System.Windows.Forms.DataGridView
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgInsertGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdPrevious
        '
        Me.cmdPrevious.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrevious.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrevious.Font = New System.Drawing.Font("Wingdings 3", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.cmdPrevious.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrevious.Location = New System.Drawing.Point(90, 8)
        Me.cmdPrevious.Name = "cmdPrevious"
        Me.cmdPrevious.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrevious.Size = New System.Drawing.Size(21, 21)
        Me.cmdPrevious.TabIndex = 6
        Me.cmdPrevious.Text = "Ç"
        Me.cmdPrevious.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdPrevious, "Previous SQL Statement [PageUp]")
        Me.cmdPrevious.UseVisualStyleBackColor = False
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNext.Font = New System.Drawing.Font("Wingdings 3", 8.25!)
        Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNext.Location = New System.Drawing.Point(112, 8)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNext.Size = New System.Drawing.Size(21, 21)
        Me.cmdNext.TabIndex = 5
        Me.cmdNext.Text = "È"
        Me.cmdNext.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdNext, "Next SQL Statement [PageDown]")
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        'cmdGrid
        '
        Me.cmdGrid.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGrid.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGrid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGrid.Image = CType(resources.GetObject("cmdGrid.Image"), System.Drawing.Image)
        Me.cmdGrid.Location = New System.Drawing.Point(252, 6)
        Me.cmdGrid.Name = "cmdGrid"
        Me.cmdGrid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGrid.Size = New System.Drawing.Size(45, 23)
        Me.cmdGrid.TabIndex = 2
        Me.cmdGrid.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdGrid, "Display this SQL statement in a grid - like a spreadsheet.")
        Me.cmdGrid.UseVisualStyleBackColor = False
        '
        'cmdSQL
        '
        Me.cmdSQL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSQL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSQL.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSQL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSQL.Location = New System.Drawing.Point(252, 6)
        Me.cmdSQL.Name = "cmdSQL"
        Me.cmdSQL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSQL.Size = New System.Drawing.Size(45, 23)
        Me.cmdSQL.TabIndex = 11
        Me.cmdSQL.Text = "SQL"
        Me.ToolTip1.SetToolTip(Me.cmdSQL, "Display the actual SQL behind this insert statement.")
        Me.cmdSQL.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(152, 416)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(69, 25)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'txtSQLStatement
        '
        Me.txtSQLStatement.AcceptsReturn = True
        Me.txtSQLStatement.BackColor = System.Drawing.SystemColors.Window
        Me.txtSQLStatement.CausesValidation = False
        Me.txtSQLStatement.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSQLStatement.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSQLStatement.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSQLStatement.Location = New System.Drawing.Point(17, 58)
        Me.txtSQLStatement.MaxLength = 0
        Me.txtSQLStatement.Multiline = True
        Me.txtSQLStatement.Name = "txtSQLStatement"
        Me.txtSQLStatement.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSQLStatement.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtSQLStatement.Size = New System.Drawing.Size(282, 343)
        Me.txtSQLStatement.TabIndex = 0
        Me.txtSQLStatement.Text = "Text1"
        Me.txtSQLStatement.WordWrap = False
        '
        'lblSQLText
        '
        Me.lblSQLText.BackColor = System.Drawing.SystemColors.Control
        Me.lblSQLText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSQLText.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSQLText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSQLText.Location = New System.Drawing.Point(15, 42)
        Me.lblSQLText.Name = "lblSQLText"
        Me.lblSQLText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSQLText.Size = New System.Drawing.Size(90, 15)
        Me.lblSQLText.TabIndex = 1
        Me.lblSQLText.Text = "SQL Statement:"
        '
        'cmdCopy
        '
        Me.cmdCopy.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCopy.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCopy.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCopy.Image = CType(resources.GetObject("cmdCopy.Image"), System.Drawing.Image)
        Me.cmdCopy.Location = New System.Drawing.Point(19, 58)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCopy.Size = New System.Drawing.Size(30, 24)
        Me.cmdCopy.TabIndex = 8
        Me.cmdCopy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCopy.UseVisualStyleBackColor = False
        '
        'lblInsertHeading
        '
        Me.lblInsertHeading.BackColor = System.Drawing.SystemColors.Control
        Me.lblInsertHeading.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInsertHeading.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInsertHeading.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInsertHeading.Location = New System.Drawing.Point(12, 39)
        Me.lblInsertHeading.Name = "lblInsertHeading"
        Me.lblInsertHeading.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInsertHeading.Size = New System.Drawing.Size(77, 13)
        Me.lblInsertHeading.TabIndex = 9
        Me.lblInsertHeading.Text = "INSERT into:"
        '
        'lblTableName
        '
        Me.lblTableName.BackColor = System.Drawing.SystemColors.Control
        Me.lblTableName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTableName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTableName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTableName.Location = New System.Drawing.Point(90, 37)
        Me.lblTableName.Name = "lblTableName"
        Me.lblTableName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTableName.Size = New System.Drawing.Size(207, 20)
        Me.lblTableName.TabIndex = 10
        '
        'lblCopyInst
        '
        Me.lblCopyInst.AutoSize = True
        Me.lblCopyInst.Location = New System.Drawing.Point(52, 64)
        Me.lblCopyInst.Name = "lblCopyInst"
        Me.lblCopyInst.Size = New System.Drawing.Size(83, 14)
        Me.lblCopyInst.TabIndex = 14
        Me.lblCopyInst.Text = "Copy entire grid"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblStatementCount)
        Me.GroupBox1.Controls.Add(Me.cmdPrevious)
        Me.GroupBox1.Controls.Add(Me.cmdNext)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(141, 32)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SQL Statement"
        '
        'lblStatementCount
        '
        Me.lblStatementCount.AutoSize = True
        Me.lblStatementCount.Location = New System.Drawing.Point(6, 13)
        Me.lblStatementCount.Name = "lblStatementCount"
        Me.lblStatementCount.Size = New System.Drawing.Size(53, 14)
        Me.lblStatementCount.TabIndex = 16
        Me.lblStatementCount.Text = "12 of 122"
        '
        'dgInsertGrid
        '
        Me.dgInsertGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgInsertGrid.Location = New System.Drawing.Point(12, 88)
        Me.dgInsertGrid.Name = "dgInsertGrid"
        Me.dgInsertGrid.Size = New System.Drawing.Size(285, 313)
        Me.dgInsertGrid.TabIndex = 17
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(224, 416)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(75, 25)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'frmSQLDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(312, 448)
        Me.Controls.Add(Me.dgInsertGrid)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblCopyInst)
        Me.Controls.Add(Me.cmdSQL)
        Me.Controls.Add(Me.lblTableName)
        Me.Controls.Add(Me.lblInsertHeading)
        Me.Controls.Add(Me.cmdCopy)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdGrid)
        Me.Controls.Add(Me.txtSQLStatement)
        Me.Controls.Add(Me.lblSQLText)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(101, 113)
        Me.MinimizeBox = False
        Me.Name = "frmSQLDetail"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SQL Line Detail"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgInsertGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents cmdCopy As System.Windows.Forms.Button
    Public WithEvents lblInsertHeading As System.Windows.Forms.Label
    Public WithEvents lblTableName As System.Windows.Forms.Label
    Public WithEvents cmdSQL As System.Windows.Forms.Button
    Friend WithEvents lblCopyInst As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblStatementCount As System.Windows.Forms.Label
    Friend WithEvents dgInsertGrid As System.Windows.Forms.DataGridView
    Public WithEvents cmdCancel As System.Windows.Forms.Button
#End Region 
End Class
