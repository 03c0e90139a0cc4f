<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmToolsOptions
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
	Public WithEvents cmdApply As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._optInsertDisplay_0 = New System.Windows.Forms.RadioButton
        Me.cmdAssociate = New System.Windows.Forms.Button
        Me.cmdApply = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.tbsOptions = New System.Windows.Forms.TabControl
        Me.Inserts = New System.Windows.Forms.TabPage
        Me._picOptions_0 = New System.Windows.Forms.Panel
        Me.frmStatementDisplay = New System.Windows.Forms.GroupBox
        Me._optInsertDisplay_1 = New System.Windows.Forms.RadioButton
        Me.frmDescription = New System.Windows.Forms.GroupBox
        Me.lblDescription = New System.Windows.Forms.Label
        Me.frmCommenting = New System.Windows.Forms.GroupBox
        Me.chkCommentInsert = New System.Windows.Forms.CheckBox
        Me.txtCommentChar = New System.Windows.Forms.TextBox
        Me.lblCommentChar = New System.Windows.Forms.Label
        Me.Files = New System.Windows.Forms.TabPage
        Me._picOptions_1 = New System.Windows.Forms.Panel
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.txtReadEndAmt = New System.Windows.Forms.TextBox
        Me.txtLargeFileSize = New System.Windows.Forms.TextBox
        Me.chkNoPromptSmallFiles = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblLarge = New System.Windows.Forms.Label
        Me.frmDefaultTrace = New System.Windows.Forms.GroupBox
        Me._optTraceDirOption_1 = New System.Windows.Forms.RadioButton
        Me._optTraceDirOption_0 = New System.Windows.Forms.RadioButton
        Me.txtTraceDirSpecify = New System.Windows.Forms.TextBox
        Me.frmFileTypes = New System.Windows.Forms.GroupBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtTraceFileTypes = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.chkAskOpenTrace = New System.Windows.Forms.CheckBox
        Me.SQLReports = New System.Windows.Forms.TabPage
        Me._picOptions_2 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtSQLBegin = New System.Windows.Forms.TextBox
        Me.txtSQLTerminator = New System.Windows.Forms.TextBox
        Me.chkUseSQLStart = New System.Windows.Forms.CheckBox
        Me.chkUseSQLTerm = New System.Windows.Forms.CheckBox
        Me.chkUseCobolIdent = New System.Windows.Forms.CheckBox
        Me.txtPrefixRepChar = New System.Windows.Forms.TextBox
        Me.chkPrefixReport = New System.Windows.Forms.CheckBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtRepFileType = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Advanced = New System.Windows.Forms.TabPage
        Me._picOptions_3 = New System.Windows.Forms.Panel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.chkUseMouseWheel = New System.Windows.Forms.CheckBox
        Me.chkUsePageUpDown = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblTextEditor = New System.Windows.Forms.Label
        Me.cmdChooseEditor = New System.Windows.Forms.Button
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.chkDurationBelow = New System.Windows.Forms.CheckBox
        Me.txtDurationLen = New System.Windows.Forms.TextBox
        Me.txtDurationStart = New System.Windows.Forms.TextBox
        Me._optDurationOption_1 = New System.Windows.Forms.RadioButton
        Me._optDurationOption_0 = New System.Windows.Forms.RadioButton
        Me.chkShowDuration = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.frmErrorLines = New System.Windows.Forms.GroupBox
        Me.txtErrorLines = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.frmStatDetermination = New System.Windows.Forms.GroupBox
        Me.txtIDStart = New System.Windows.Forms.TextBox
        Me.txtIDLen = New System.Windows.Forms.TextBox
        Me._optIDOpt_2 = New System.Windows.Forms.RadioButton
        Me._optIDOpt_1 = New System.Windows.Forms.RadioButton
        Me._optIDOpt_0 = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.txtSQLTerminatorOLD = New System.Windows.Forms.TextBox
        Me.chkUseSQLTermOLD = New System.Windows.Forms.CheckBox
        Me.chkUseCobolIdentOLD = New System.Windows.Forms.CheckBox
        Me.txtPrefixRepCharOLD = New System.Windows.Forms.TextBox
        Me.chkPrefixReportOLD = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.frmReportTypes = New System.Windows.Forms.GroupBox
        Me.txtRepFileTypeOLD = New System.Windows.Forms.TextBox
        Me.lblDefaultFileType = New System.Windows.Forms.Label
        Me.lblInstructions = New System.Windows.Forms.Label
        Me.comdlgTextEditor = New System.Windows.Forms.OpenFileDialog
        Me.tbsOptions.SuspendLayout()
        Me.Inserts.SuspendLayout()
        Me._picOptions_0.SuspendLayout()
        Me.frmStatementDisplay.SuspendLayout()
        Me.frmDescription.SuspendLayout()
        Me.frmCommenting.SuspendLayout()
        Me.Files.SuspendLayout()
        Me._picOptions_1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.frmDefaultTrace.SuspendLayout()
        Me.frmFileTypes.SuspendLayout()
        Me.SQLReports.SuspendLayout()
        Me._picOptions_2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Advanced.SuspendLayout()
        Me._picOptions_3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.frmErrorLines.SuspendLayout()
        Me.frmStatDetermination.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.frmReportTypes.SuspendLayout()
        Me.SuspendLayout()
        '
        '_optInsertDisplay_0
        '
        Me._optInsertDisplay_0.BackColor = System.Drawing.Color.Transparent
        Me._optInsertDisplay_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optInsertDisplay_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optInsertDisplay_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optInsertDisplay_0.Location = New System.Drawing.Point(14, 17)
        Me._optInsertDisplay_0.Name = "_optInsertDisplay_0"
        Me._optInsertDisplay_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optInsertDisplay_0.Size = New System.Drawing.Size(237, 20)
        Me._optInsertDisplay_0.TabIndex = 33
        Me._optInsertDisplay_0.TabStop = True
        Me._optInsertDisplay_0.Text = "&Show SQL INSERT in grid where possible"
        Me.ToolTip1.SetToolTip(Me._optInsertDisplay_0, "View a detailed description of this option in the Description area, below")
        Me._optInsertDisplay_0.UseVisualStyleBackColor = False
        '
        'cmdAssociate
        '
        Me.cmdAssociate.Location = New System.Drawing.Point(6, 79)
        Me.cmdAssociate.Name = "cmdAssociate"
        Me.cmdAssociate.Size = New System.Drawing.Size(89, 23)
        Me.cmdAssociate.TabIndex = 46
        Me.cmdAssociate.Text = "Associate..."
        Me.ToolTip1.SetToolTip(Me.cmdAssociate, "Click to associate each file type listed above to GartaFen.")
        Me.cmdAssociate.UseVisualStyleBackColor = True
        '
        'cmdApply
        '
        Me.cmdApply.BackColor = System.Drawing.SystemColors.Control
        Me.cmdApply.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdApply.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdApply.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdApply.Location = New System.Drawing.Point(275, 440)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdApply.Size = New System.Drawing.Size(73, 25)
        Me.cmdApply.TabIndex = 3
        Me.cmdApply.Text = "Apply"
        Me.cmdApply.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(195, 440)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(73, 25)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(113, 440)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'tbsOptions
        '
        Me.tbsOptions.Controls.Add(Me.Inserts)
        Me.tbsOptions.Controls.Add(Me.Files)
        Me.tbsOptions.Controls.Add(Me.SQLReports)
        Me.tbsOptions.Controls.Add(Me.Advanced)
        Me.tbsOptions.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbsOptions.Location = New System.Drawing.Point(7, 7)
        Me.tbsOptions.Name = "tbsOptions"
        Me.tbsOptions.SelectedIndex = 0
        Me.tbsOptions.Size = New System.Drawing.Size(341, 427)
        Me.tbsOptions.TabIndex = 54
        '
        'Inserts
        '
        Me.Inserts.Controls.Add(Me._picOptions_0)
        Me.Inserts.Location = New System.Drawing.Point(4, 22)
        Me.Inserts.Name = "Inserts"
        Me.Inserts.Padding = New System.Windows.Forms.Padding(3)
        Me.Inserts.Size = New System.Drawing.Size(333, 401)
        Me.Inserts.TabIndex = 0
        Me.Inserts.Text = "Inserts"
        Me.Inserts.UseVisualStyleBackColor = True
        '
        '_picOptions_0
        '
        Me._picOptions_0.BackColor = System.Drawing.Color.Transparent
        Me._picOptions_0.Controls.Add(Me.frmStatementDisplay)
        Me._picOptions_0.Controls.Add(Me.frmDescription)
        Me._picOptions_0.Controls.Add(Me.frmCommenting)
        Me._picOptions_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picOptions_0.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me._picOptions_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picOptions_0.Location = New System.Drawing.Point(3, 3)
        Me._picOptions_0.Name = "_picOptions_0"
        Me._picOptions_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picOptions_0.Size = New System.Drawing.Size(314, 252)
        Me._picOptions_0.TabIndex = 5
        '
        'frmStatementDisplay
        '
        Me.frmStatementDisplay.BackColor = System.Drawing.Color.Transparent
        Me.frmStatementDisplay.Controls.Add(Me._optInsertDisplay_1)
        Me.frmStatementDisplay.Controls.Add(Me._optInsertDisplay_0)
        Me.frmStatementDisplay.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmStatementDisplay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmStatementDisplay.Location = New System.Drawing.Point(10, 8)
        Me.frmStatementDisplay.Name = "frmStatementDisplay"
        Me.frmStatementDisplay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmStatementDisplay.Size = New System.Drawing.Size(297, 64)
        Me.frmStatementDisplay.TabIndex = 32
        Me.frmStatementDisplay.TabStop = False
        Me.frmStatementDisplay.Text = "Insert Statement Display Options"
        '
        '_optInsertDisplay_1
        '
        Me._optInsertDisplay_1.BackColor = System.Drawing.Color.Transparent
        Me._optInsertDisplay_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optInsertDisplay_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optInsertDisplay_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optInsertDisplay_1.Location = New System.Drawing.Point(14, 37)
        Me._optInsertDisplay_1.Name = "_optInsertDisplay_1"
        Me._optInsertDisplay_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optInsertDisplay_1.Size = New System.Drawing.Size(214, 19)
        Me._optInsertDisplay_1.TabIndex = 34
        Me._optInsertDisplay_1.TabStop = True
        Me._optInsertDisplay_1.Text = "&Always display INSERT as text"
        Me._optInsertDisplay_1.UseVisualStyleBackColor = False
        '
        'frmDescription
        '
        Me.frmDescription.BackColor = System.Drawing.Color.Transparent
        Me.frmDescription.Controls.Add(Me.lblDescription)
        Me.frmDescription.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmDescription.Location = New System.Drawing.Point(8, 149)
        Me.frmDescription.Name = "frmDescription"
        Me.frmDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmDescription.Size = New System.Drawing.Size(297, 94)
        Me.frmDescription.TabIndex = 30
        Me.frmDescription.TabStop = False
        Me.frmDescription.Text = "Description for selected item..."
        '
        'lblDescription
        '
        Me.lblDescription.BackColor = System.Drawing.Color.Transparent
        Me.lblDescription.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDescription.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDescription.Location = New System.Drawing.Point(7, 17)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDescription.Size = New System.Drawing.Size(284, 67)
        Me.lblDescription.TabIndex = 31
        '
        'frmCommenting
        '
        Me.frmCommenting.BackColor = System.Drawing.Color.Transparent
        Me.frmCommenting.Controls.Add(Me.chkCommentInsert)
        Me.frmCommenting.Controls.Add(Me.txtCommentChar)
        Me.frmCommenting.Controls.Add(Me.lblCommentChar)
        Me.frmCommenting.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmCommenting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmCommenting.Location = New System.Drawing.Point(9, 80)
        Me.frmCommenting.Name = "frmCommenting"
        Me.frmCommenting.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmCommenting.Size = New System.Drawing.Size(297, 56)
        Me.frmCommenting.TabIndex = 26
        Me.frmCommenting.TabStop = False
        Me.frmCommenting.Text = "Commenting SQL Inserts..."
        '
        'chkCommentInsert
        '
        Me.chkCommentInsert.BackColor = System.Drawing.Color.Transparent
        Me.chkCommentInsert.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkCommentInsert.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCommentInsert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCommentInsert.Location = New System.Drawing.Point(12, 14)
        Me.chkCommentInsert.Name = "chkCommentInsert"
        Me.chkCommentInsert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCommentInsert.Size = New System.Drawing.Size(174, 19)
        Me.chkCommentInsert.TabIndex = 28
        Me.chkCommentInsert.Text = "&Comment Insert Statements"
        Me.chkCommentInsert.UseVisualStyleBackColor = False
        '
        'txtCommentChar
        '
        Me.txtCommentChar.AcceptsReturn = True
        Me.txtCommentChar.BackColor = System.Drawing.SystemColors.Window
        Me.txtCommentChar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCommentChar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCommentChar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCommentChar.Location = New System.Drawing.Point(212, 31)
        Me.txtCommentChar.MaxLength = 0
        Me.txtCommentChar.Name = "txtCommentChar"
        Me.txtCommentChar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCommentChar.Size = New System.Drawing.Size(33, 21)
        Me.txtCommentChar.TabIndex = 27
        '
        'lblCommentChar
        '
        Me.lblCommentChar.BackColor = System.Drawing.Color.Transparent
        Me.lblCommentChar.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCommentChar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentChar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCommentChar.Location = New System.Drawing.Point(31, 34)
        Me.lblCommentChar.Name = "lblCommentChar"
        Me.lblCommentChar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCommentChar.Size = New System.Drawing.Size(181, 18)
        Me.lblCommentChar.TabIndex = 29
        Me.lblCommentChar.Text = "S&pecify SQL comment character(s):"
        '
        'Files
        '
        Me.Files.Controls.Add(Me._picOptions_1)
        Me.Files.Location = New System.Drawing.Point(4, 22)
        Me.Files.Name = "Files"
        Me.Files.Padding = New System.Windows.Forms.Padding(3)
        Me.Files.Size = New System.Drawing.Size(333, 401)
        Me.Files.TabIndex = 1
        Me.Files.Text = "Files"
        Me.Files.UseVisualStyleBackColor = True
        '
        '_picOptions_1
        '
        Me._picOptions_1.BackColor = System.Drawing.Color.Transparent
        Me._picOptions_1.Controls.Add(Me.Frame1)
        Me._picOptions_1.Controls.Add(Me.frmDefaultTrace)
        Me._picOptions_1.Controls.Add(Me.frmFileTypes)
        Me._picOptions_1.Controls.Add(Me.chkAskOpenTrace)
        Me._picOptions_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picOptions_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picOptions_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picOptions_1.Location = New System.Drawing.Point(0, 0)
        Me._picOptions_1.Name = "_picOptions_1"
        Me._picOptions_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picOptions_1.Size = New System.Drawing.Size(333, 333)
        Me._picOptions_1.TabIndex = 22
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.txtReadEndAmt)
        Me.Frame1.Controls.Add(Me.txtLargeFileSize)
        Me.Frame1.Controls.Add(Me.chkNoPromptSmallFiles)
        Me.Frame1.Controls.Add(Me.Label14)
        Me.Frame1.Controls.Add(Me.Label13)
        Me.Frame1.Controls.Add(Me.Label9)
        Me.Frame1.Controls.Add(Me.lblLarge)
        Me.Frame1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(4, 223)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(313, 83)
        Me.Frame1.TabIndex = 62
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Large File Handling"
        '
        'txtReadEndAmt
        '
        Me.txtReadEndAmt.AcceptsReturn = True
        Me.txtReadEndAmt.BackColor = System.Drawing.SystemColors.Window
        Me.txtReadEndAmt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtReadEndAmt.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.txtReadEndAmt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReadEndAmt.Location = New System.Drawing.Point(181, 37)
        Me.txtReadEndAmt.MaxLength = 0
        Me.txtReadEndAmt.Name = "txtReadEndAmt"
        Me.txtReadEndAmt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtReadEndAmt.Size = New System.Drawing.Size(33, 21)
        Me.txtReadEndAmt.TabIndex = 65
        Me.txtReadEndAmt.Text = "20"
        '
        'txtLargeFileSize
        '
        Me.txtLargeFileSize.AcceptsReturn = True
        Me.txtLargeFileSize.BackColor = System.Drawing.SystemColors.Window
        Me.txtLargeFileSize.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLargeFileSize.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.txtLargeFileSize.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLargeFileSize.Location = New System.Drawing.Point(160, 15)
        Me.txtLargeFileSize.MaxLength = 0
        Me.txtLargeFileSize.Name = "txtLargeFileSize"
        Me.txtLargeFileSize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLargeFileSize.Size = New System.Drawing.Size(41, 21)
        Me.txtLargeFileSize.TabIndex = 64
        Me.txtLargeFileSize.Text = "800"
        '
        'chkNoPromptSmallFiles
        '
        Me.chkNoPromptSmallFiles.BackColor = System.Drawing.Color.Transparent
        Me.chkNoPromptSmallFiles.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkNoPromptSmallFiles.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkNoPromptSmallFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNoPromptSmallFiles.Location = New System.Drawing.Point(12, 60)
        Me.chkNoPromptSmallFiles.Name = "chkNoPromptSmallFiles"
        Me.chkNoPromptSmallFiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkNoPromptSmallFiles.Size = New System.Drawing.Size(295, 17)
        Me.chkNoPromptSmallFiles.TabIndex = 63
        Me.chkNoPromptSmallFiles.Text = "Automatically read small files in full (without prompt)"
        Me.chkNoPromptSmallFiles.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(214, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(51, 17)
        Me.Label14.TabIndex = 69
        Me.Label14.Text = "Kbytes"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(12, 40)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(169, 17)
        Me.Label13.TabIndex = 68
        Me.Label13.Text = "Reading the end means reading:"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(202, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 67
        Me.Label9.Text = "Kbytes"
        '
        'lblLarge
        '
        Me.lblLarge.BackColor = System.Drawing.Color.Transparent
        Me.lblLarge.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLarge.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblLarge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLarge.Location = New System.Drawing.Point(12, 18)
        Me.lblLarge.Name = "lblLarge"
        Me.lblLarge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLarge.Size = New System.Drawing.Size(145, 17)
        Me.lblLarge.TabIndex = 66
        Me.lblLarge.Text = "Large files are greater than:"
        '
        'frmDefaultTrace
        '
        Me.frmDefaultTrace.BackColor = System.Drawing.Color.Transparent
        Me.frmDefaultTrace.Controls.Add(Me._optTraceDirOption_1)
        Me.frmDefaultTrace.Controls.Add(Me._optTraceDirOption_0)
        Me.frmDefaultTrace.Controls.Add(Me.txtTraceDirSpecify)
        Me.frmDefaultTrace.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.frmDefaultTrace.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmDefaultTrace.Location = New System.Drawing.Point(4, 36)
        Me.frmDefaultTrace.Name = "frmDefaultTrace"
        Me.frmDefaultTrace.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmDefaultTrace.Size = New System.Drawing.Size(313, 59)
        Me.frmDefaultTrace.TabIndex = 35
        Me.frmDefaultTrace.TabStop = False
        Me.frmDefaultTrace.Text = "Default Trace Directory "
        '
        '_optTraceDirOption_1
        '
        Me._optTraceDirOption_1.BackColor = System.Drawing.Color.Transparent
        Me._optTraceDirOption_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optTraceDirOption_1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me._optTraceDirOption_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optTraceDirOption_1.Location = New System.Drawing.Point(6, 33)
        Me._optTraceDirOption_1.Name = "_optTraceDirOption_1"
        Me._optTraceDirOption_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optTraceDirOption_1.Size = New System.Drawing.Size(69, 17)
        Me._optTraceDirOption_1.TabIndex = 40
        Me._optTraceDirOption_1.TabStop = True
        Me._optTraceDirOption_1.Text = "Specify"
        Me._optTraceDirOption_1.UseVisualStyleBackColor = False
        '
        '_optTraceDirOption_0
        '
        Me._optTraceDirOption_0.BackColor = System.Drawing.Color.Transparent
        Me._optTraceDirOption_0.Checked = True
        Me._optTraceDirOption_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optTraceDirOption_0.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me._optTraceDirOption_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optTraceDirOption_0.Location = New System.Drawing.Point(6, 14)
        Me._optTraceDirOption_0.Name = "_optTraceDirOption_0"
        Me._optTraceDirOption_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optTraceDirOption_0.Size = New System.Drawing.Size(185, 17)
        Me._optTraceDirOption_0.TabIndex = 39
        Me._optTraceDirOption_0.TabStop = True
        Me._optTraceDirOption_0.Text = "Most recently used directory"
        Me._optTraceDirOption_0.UseVisualStyleBackColor = False
        '
        'txtTraceDirSpecify
        '
        Me.txtTraceDirSpecify.AcceptsReturn = True
        Me.txtTraceDirSpecify.BackColor = System.Drawing.SystemColors.Window
        Me.txtTraceDirSpecify.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTraceDirSpecify.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.txtTraceDirSpecify.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTraceDirSpecify.Location = New System.Drawing.Point(81, 31)
        Me.txtTraceDirSpecify.MaxLength = 0
        Me.txtTraceDirSpecify.Name = "txtTraceDirSpecify"
        Me.txtTraceDirSpecify.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTraceDirSpecify.Size = New System.Drawing.Size(196, 21)
        Me.txtTraceDirSpecify.TabIndex = 38
        '
        'frmFileTypes
        '
        Me.frmFileTypes.BackColor = System.Drawing.Color.Transparent
        Me.frmFileTypes.Controls.Add(Me.Label21)
        Me.frmFileTypes.Controls.Add(Me.Label20)
        Me.frmFileTypes.Controls.Add(Me.cmdAssociate)
        Me.frmFileTypes.Controls.Add(Me.txtTraceFileTypes)
        Me.frmFileTypes.Controls.Add(Me.Label2)
        Me.frmFileTypes.Controls.Add(Me.Label6)
        Me.frmFileTypes.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.frmFileTypes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmFileTypes.Location = New System.Drawing.Point(4, 102)
        Me.frmFileTypes.Name = "frmFileTypes"
        Me.frmFileTypes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmFileTypes.Size = New System.Drawing.Size(313, 115)
        Me.frmFileTypes.TabIndex = 23
        Me.frmFileTypes.TabStop = False
        Me.frmFileTypes.Text = "Trace File Types"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(9, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(298, 29)
        Me.Label21.TabIndex = 49
        Me.Label21.Text = "List each extension used for trace files in your environment.  Use a semicolan "";" & _
            """ between each one (e.g.*.trc;*.tmp)."
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(101, 83)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(206, 18)
        Me.Label20.TabIndex = 48
        Me.Label20.Text = "Associate these extensions to GartaFen"
        '
        'txtTraceFileTypes
        '
        Me.txtTraceFileTypes.AcceptsReturn = True
        Me.txtTraceFileTypes.BackColor = System.Drawing.SystemColors.Window
        Me.txtTraceFileTypes.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTraceFileTypes.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.txtTraceFileTypes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTraceFileTypes.Location = New System.Drawing.Point(70, 49)
        Me.txtTraceFileTypes.MaxLength = 0
        Me.txtTraceFileTypes.Name = "txtTraceFileTypes"
        Me.txtTraceFileTypes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTraceFileTypes.Size = New System.Drawing.Size(207, 21)
        Me.txtTraceFileTypes.TabIndex = 24
        Me.txtTraceFileTypes.Text = "*.tmp; *.tracesql"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(10, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(71, 17)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "File Types:"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(204, 58)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(103, 13)
        Me.Label6.TabIndex = 25
        '
        'chkAskOpenTrace
        '
        Me.chkAskOpenTrace.BackColor = System.Drawing.Color.Transparent
        Me.chkAskOpenTrace.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAskOpenTrace.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.chkAskOpenTrace.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAskOpenTrace.Location = New System.Drawing.Point(4, 16)
        Me.chkAskOpenTrace.Name = "chkAskOpenTrace"
        Me.chkAskOpenTrace.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAskOpenTrace.Size = New System.Drawing.Size(241, 17)
        Me.chkAskOpenTrace.TabIndex = 22
        Me.chkAskOpenTrace.Text = "Ask to open the last trace file when starting"
        Me.chkAskOpenTrace.UseVisualStyleBackColor = False
        '
        'SQLReports
        '
        Me.SQLReports.Controls.Add(Me._picOptions_2)
        Me.SQLReports.Location = New System.Drawing.Point(4, 22)
        Me.SQLReports.Name = "SQLReports"
        Me.SQLReports.Size = New System.Drawing.Size(333, 401)
        Me.SQLReports.TabIndex = 2
        Me.SQLReports.Text = "SQL Reports"
        Me.SQLReports.UseVisualStyleBackColor = True
        '
        '_picOptions_2
        '
        Me._picOptions_2.BackColor = System.Drawing.Color.Transparent
        Me._picOptions_2.Controls.Add(Me.GroupBox1)
        Me._picOptions_2.Controls.Add(Me.GroupBox2)
        Me._picOptions_2.Controls.Add(Me.Label19)
        Me._picOptions_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._picOptions_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picOptions_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picOptions_2.Location = New System.Drawing.Point(3, 3)
        Me._picOptions_2.Name = "_picOptions_2"
        Me._picOptions_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picOptions_2.Size = New System.Drawing.Size(314, 362)
        Me._picOptions_2.TabIndex = 54
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.txtSQLBegin)
        Me.GroupBox1.Controls.Add(Me.txtSQLTerminator)
        Me.GroupBox1.Controls.Add(Me.chkUseSQLStart)
        Me.GroupBox1.Controls.Add(Me.chkUseSQLTerm)
        Me.GroupBox1.Controls.Add(Me.chkUseCobolIdent)
        Me.GroupBox1.Controls.Add(Me.txtPrefixRepChar)
        Me.GroupBox1.Controls.Add(Me.chkPrefixReport)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(8, 44)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(289, 203)
        Me.GroupBox1.TabIndex = 53
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Report Options "
        '
        'txtSQLBegin
        '
        Me.txtSQLBegin.AcceptsReturn = True
        Me.txtSQLBegin.BackColor = System.Drawing.SystemColors.Window
        Me.txtSQLBegin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSQLBegin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSQLBegin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSQLBegin.Location = New System.Drawing.Point(28, 102)
        Me.txtSQLBegin.MaxLength = 0
        Me.txtSQLBegin.Name = "txtSQLBegin"
        Me.txtSQLBegin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSQLBegin.Size = New System.Drawing.Size(237, 21)
        Me.txtSQLBegin.TabIndex = 61
        Me.txtSQLBegin.Text = ";"
        '
        'txtSQLTerminator
        '
        Me.txtSQLTerminator.AcceptsReturn = True
        Me.txtSQLTerminator.BackColor = System.Drawing.SystemColors.Window
        Me.txtSQLTerminator.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSQLTerminator.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSQLTerminator.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSQLTerminator.Location = New System.Drawing.Point(28, 165)
        Me.txtSQLTerminator.MaxLength = 0
        Me.txtSQLTerminator.Name = "txtSQLTerminator"
        Me.txtSQLTerminator.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSQLTerminator.Size = New System.Drawing.Size(237, 21)
        Me.txtSQLTerminator.TabIndex = 61
        Me.txtSQLTerminator.Text = ";"
        '
        'chkUseSQLStart
        '
        Me.chkUseSQLStart.BackColor = System.Drawing.Color.Transparent
        Me.chkUseSQLStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkUseSQLStart.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUseSQLStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUseSQLStart.Location = New System.Drawing.Point(10, 79)
        Me.chkUseSQLStart.Name = "chkUseSQLStart"
        Me.chkUseSQLStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkUseSQLStart.Size = New System.Drawing.Size(173, 17)
        Me.chkUseSQLStart.TabIndex = 60
        Me.chkUseSQLStart.Text = "Start SQL statements with:"
        Me.chkUseSQLStart.UseVisualStyleBackColor = False
        '
        'chkUseSQLTerm
        '
        Me.chkUseSQLTerm.BackColor = System.Drawing.Color.Transparent
        Me.chkUseSQLTerm.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkUseSQLTerm.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUseSQLTerm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUseSQLTerm.Location = New System.Drawing.Point(10, 146)
        Me.chkUseSQLTerm.Name = "chkUseSQLTerm"
        Me.chkUseSQLTerm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkUseSQLTerm.Size = New System.Drawing.Size(173, 17)
        Me.chkUseSQLTerm.TabIndex = 60
        Me.chkUseSQLTerm.Text = "End SQL statements with:"
        Me.chkUseSQLTerm.UseVisualStyleBackColor = False
        '
        'chkUseCobolIdent
        '
        Me.chkUseCobolIdent.BackColor = System.Drawing.Color.Transparent
        Me.chkUseCobolIdent.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkUseCobolIdent.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUseCobolIdent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUseCobolIdent.Location = New System.Drawing.Point(10, 56)
        Me.chkUseCobolIdent.Name = "chkUseCobolIdent"
        Me.chkUseCobolIdent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkUseCobolIdent.Size = New System.Drawing.Size(242, 17)
        Me.chkUseCobolIdent.TabIndex = 57
        Me.chkUseCobolIdent.Text = "Include COBOL identifier (when applicable)"
        Me.chkUseCobolIdent.UseVisualStyleBackColor = False
        '
        'txtPrefixRepChar
        '
        Me.txtPrefixRepChar.AcceptsReturn = True
        Me.txtPrefixRepChar.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrefixRepChar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPrefixRepChar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrefixRepChar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrefixRepChar.Location = New System.Drawing.Point(172, 30)
        Me.txtPrefixRepChar.MaxLength = 0
        Me.txtPrefixRepChar.Name = "txtPrefixRepChar"
        Me.txtPrefixRepChar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPrefixRepChar.Size = New System.Drawing.Size(23, 21)
        Me.txtPrefixRepChar.TabIndex = 54
        Me.txtPrefixRepChar.Text = "--"
        '
        'chkPrefixReport
        '
        Me.chkPrefixReport.BackColor = System.Drawing.Color.Transparent
        Me.chkPrefixReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPrefixReport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrefixReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPrefixReport.Location = New System.Drawing.Point(10, 15)
        Me.chkPrefixReport.Name = "chkPrefixReport"
        Me.chkPrefixReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPrefixReport.Size = New System.Drawing.Size(273, 19)
        Me.chkPrefixReport.TabIndex = 55
        Me.chkPrefixReport.Text = "Comment non-SQL statements"
        Me.chkPrefixReport.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(28, 33)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(155, 18)
        Me.Label17.TabIndex = 56
        Me.Label17.Text = "SQL comment character(s):"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.txtRepFileType)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(8, 300)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox2.Size = New System.Drawing.Size(289, 48)
        Me.GroupBox2.TabIndex = 48
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Report File Type"
        '
        'txtRepFileType
        '
        Me.txtRepFileType.AcceptsReturn = True
        Me.txtRepFileType.BackColor = System.Drawing.SystemColors.Window
        Me.txtRepFileType.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRepFileType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRepFileType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRepFileType.Location = New System.Drawing.Point(240, 20)
        Me.txtRepFileType.MaxLength = 0
        Me.txtRepFileType.Name = "txtRepFileType"
        Me.txtRepFileType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRepFileType.Size = New System.Drawing.Size(32, 21)
        Me.txtRepFileType.TabIndex = 49
        Me.txtRepFileType.Text = "DDD"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(10, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(233, 19)
        Me.Label18.TabIndex = 50
        Me.Label18.Text = "Default file type when creating SQL reports:"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(8, 12)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(265, 29)
        Me.Label19.TabIndex = 51
        Me.Label19.Text = "Specify options to be used when creating formatted SQL reports."
        '
        'Advanced
        '
        Me.Advanced.Controls.Add(Me._picOptions_3)
        Me.Advanced.Location = New System.Drawing.Point(4, 22)
        Me.Advanced.Name = "Advanced"
        Me.Advanced.Size = New System.Drawing.Size(333, 401)
        Me.Advanced.TabIndex = 3
        Me.Advanced.Text = "Advanced"
        Me.Advanced.UseVisualStyleBackColor = True
        '
        '_picOptions_3
        '
        Me._picOptions_3.BackColor = System.Drawing.Color.Transparent
        Me._picOptions_3.Controls.Add(Me.GroupBox4)
        Me._picOptions_3.Controls.Add(Me.GroupBox3)
        Me._picOptions_3.Controls.Add(Me.Frame3)
        Me._picOptions_3.Controls.Add(Me.frmErrorLines)
        Me._picOptions_3.Controls.Add(Me.frmStatDetermination)
        Me._picOptions_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._picOptions_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picOptions_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._picOptions_3.Location = New System.Drawing.Point(3, 3)
        Me._picOptions_3.Name = "_picOptions_3"
        Me._picOptions_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picOptions_3.Size = New System.Drawing.Size(320, 395)
        Me._picOptions_3.TabIndex = 6
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chkUseMouseWheel)
        Me.GroupBox4.Controls.Add(Me.chkUsePageUpDown)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox4.Location = New System.Drawing.Point(12, 335)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(299, 57)
        Me.GroupBox4.TabIndex = 72
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Supported shortcuts in SQL detail view"
        '
        'chkUseMouseWheel
        '
        Me.chkUseMouseWheel.AutoSize = True
        Me.chkUseMouseWheel.Location = New System.Drawing.Point(11, 38)
        Me.chkUseMouseWheel.Name = "chkUseMouseWheel"
        Me.chkUseMouseWheel.Size = New System.Drawing.Size(280, 17)
        Me.chkUseMouseWheel.TabIndex = 1
        Me.chkUseMouseWheel.Text = "Ctrl + Mouse Wheel (to cycle through all statements)"
        Me.chkUseMouseWheel.UseVisualStyleBackColor = True
        '
        'chkUsePageUpDown
        '
        Me.chkUsePageUpDown.AutoSize = True
        Me.chkUsePageUpDown.Location = New System.Drawing.Point(11, 18)
        Me.chkUsePageUpDown.Name = "chkUsePageUpDown"
        Me.chkUsePageUpDown.Size = New System.Drawing.Size(241, 17)
        Me.chkUsePageUpDown.TabIndex = 0
        Me.chkUsePageUpDown.Text = "Ctrl+PageDn/Ctrl+PageUp for next/previous"
        Me.chkUsePageUpDown.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.lblTextEditor)
        Me.GroupBox3.Controls.Add(Me.cmdChooseEditor)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(13, 281)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox3.Size = New System.Drawing.Size(301, 48)
        Me.GroupBox3.TabIndex = 71
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Text Editor (used to view trace files, reports)"
        '
        'lblTextEditor
        '
        Me.lblTextEditor.Location = New System.Drawing.Point(8, 15)
        Me.lblTextEditor.Name = "lblTextEditor"
        Me.lblTextEditor.Size = New System.Drawing.Size(206, 30)
        Me.lblTextEditor.TabIndex = 46
        Me.lblTextEditor.Text = "Notepad.exe"
        '
        'cmdChooseEditor
        '
        Me.cmdChooseEditor.Location = New System.Drawing.Point(220, 14)
        Me.cmdChooseEditor.Name = "cmdChooseEditor"
        Me.cmdChooseEditor.Size = New System.Drawing.Size(75, 23)
        Me.cmdChooseEditor.TabIndex = 44
        Me.cmdChooseEditor.Text = "Change..."
        Me.cmdChooseEditor.UseVisualStyleBackColor = True
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.Color.Transparent
        Me.Frame3.Controls.Add(Me.chkDurationBelow)
        Me.Frame3.Controls.Add(Me.txtDurationLen)
        Me.Frame3.Controls.Add(Me.txtDurationStart)
        Me.Frame3.Controls.Add(Me._optDurationOption_1)
        Me.Frame3.Controls.Add(Me._optDurationOption_0)
        Me.Frame3.Controls.Add(Me.chkShowDuration)
        Me.Frame3.Controls.Add(Me.Label16)
        Me.Frame3.Controls.Add(Me.Label15)
        Me.Frame3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(12, 108)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(301, 116)
        Me.Frame3.TabIndex = 70
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Duration "
        '
        'chkDurationBelow
        '
        Me.chkDurationBelow.BackColor = System.Drawing.Color.Transparent
        Me.chkDurationBelow.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDurationBelow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDurationBelow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDurationBelow.Location = New System.Drawing.Point(38, 91)
        Me.chkDurationBelow.Name = "chkDurationBelow"
        Me.chkDurationBelow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDurationBelow.Size = New System.Drawing.Size(257, 19)
        Me.chkDurationBelow.TabIndex = 78
        Me.chkDurationBelow.Text = "Line duration applies to previous statement"
        Me.ToolTip1.SetToolTip(Me.chkDurationBelow, "In the trace file, the duration listed on a line actually applies to the previous" & _
                " SQL statement")
        Me.chkDurationBelow.UseVisualStyleBackColor = False
        '
        'txtDurationLen
        '
        Me.txtDurationLen.AcceptsReturn = True
        Me.txtDurationLen.BackColor = System.Drawing.SystemColors.Window
        Me.txtDurationLen.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDurationLen.Enabled = False
        Me.txtDurationLen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDurationLen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDurationLen.Location = New System.Drawing.Point(226, 68)
        Me.txtDurationLen.MaxLength = 0
        Me.txtDurationLen.Name = "txtDurationLen"
        Me.txtDurationLen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDurationLen.Size = New System.Drawing.Size(24, 21)
        Me.txtDurationLen.TabIndex = 75
        '
        'txtDurationStart
        '
        Me.txtDurationStart.AcceptsReturn = True
        Me.txtDurationStart.BackColor = System.Drawing.SystemColors.Window
        Me.txtDurationStart.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDurationStart.Enabled = False
        Me.txtDurationStart.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDurationStart.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDurationStart.Location = New System.Drawing.Point(152, 68)
        Me.txtDurationStart.MaxLength = 0
        Me.txtDurationStart.Name = "txtDurationStart"
        Me.txtDurationStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDurationStart.Size = New System.Drawing.Size(24, 21)
        Me.txtDurationStart.TabIndex = 74
        '
        '_optDurationOption_1
        '
        Me._optDurationOption_1.BackColor = System.Drawing.Color.Transparent
        Me._optDurationOption_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optDurationOption_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optDurationOption_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optDurationOption_1.Location = New System.Drawing.Point(36, 52)
        Me._optDurationOption_1.Name = "_optDurationOption_1"
        Me._optDurationOption_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optDurationOption_1.Size = New System.Drawing.Size(193, 17)
        Me._optDurationOption_1.TabIndex = 73
        Me._optDurationOption_1.TabStop = True
        Me._optDurationOption_1.Text = "Specify location of duration"
        Me._optDurationOption_1.UseVisualStyleBackColor = False
        '
        '_optDurationOption_0
        '
        Me._optDurationOption_0.BackColor = System.Drawing.Color.Transparent
        Me._optDurationOption_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optDurationOption_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optDurationOption_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optDurationOption_0.Location = New System.Drawing.Point(36, 34)
        Me._optDurationOption_0.Name = "_optDurationOption_0"
        Me._optDurationOption_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optDurationOption_0.Size = New System.Drawing.Size(193, 17)
        Me._optDurationOption_0.TabIndex = 72
        Me._optDurationOption_0.TabStop = True
        Me._optDurationOption_0.Text = "Auto-Determine duration in line"
        Me._optDurationOption_0.UseVisualStyleBackColor = False
        '
        'chkShowDuration
        '
        Me.chkShowDuration.BackColor = System.Drawing.Color.Transparent
        Me.chkShowDuration.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkShowDuration.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowDuration.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkShowDuration.Location = New System.Drawing.Point(12, 16)
        Me.chkShowDuration.Name = "chkShowDuration"
        Me.chkShowDuration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkShowDuration.Size = New System.Drawing.Size(205, 20)
        Me.chkShowDuration.TabIndex = 71
        Me.chkShowDuration.Text = "Display duration"
        Me.chkShowDuration.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(180, 72)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(45, 17)
        Me.Label16.TabIndex = 77
        Me.Label16.Text = "Length:"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(56, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(94, 16)
        Me.Label15.TabIndex = 76
        Me.Label15.Text = "Begins at column:"
        '
        'frmErrorLines
        '
        Me.frmErrorLines.BackColor = System.Drawing.Color.Transparent
        Me.frmErrorLines.Controls.Add(Me.txtErrorLines)
        Me.frmErrorLines.Controls.Add(Me.Label11)
        Me.frmErrorLines.Controls.Add(Me.Label1)
        Me.frmErrorLines.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmErrorLines.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmErrorLines.Location = New System.Drawing.Point(13, 230)
        Me.frmErrorLines.Name = "frmErrorLines"
        Me.frmErrorLines.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmErrorLines.Size = New System.Drawing.Size(301, 45)
        Me.frmErrorLines.TabIndex = 41
        Me.frmErrorLines.TabStop = False
        Me.frmErrorLines.Text = "Error Tolerance "
        '
        'txtErrorLines
        '
        Me.txtErrorLines.AcceptsReturn = True
        Me.txtErrorLines.BackColor = System.Drawing.SystemColors.Window
        Me.txtErrorLines.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtErrorLines.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErrorLines.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtErrorLines.Location = New System.Drawing.Point(152, 16)
        Me.txtErrorLines.MaxLength = 0
        Me.txtErrorLines.Name = "txtErrorLines"
        Me.txtErrorLines.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtErrorLines.Size = New System.Drawing.Size(41, 21)
        Me.txtErrorLines.TabIndex = 42
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(197, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(98, 21)
        Me.Label11.TabIndex = 46
        Me.Label11.Text = "lines of the file."
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(153, 21)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "SQL must be identified within"
        '
        'frmStatDetermination
        '
        Me.frmStatDetermination.BackColor = System.Drawing.Color.Transparent
        Me.frmStatDetermination.Controls.Add(Me.txtIDStart)
        Me.frmStatDetermination.Controls.Add(Me.txtIDLen)
        Me.frmStatDetermination.Controls.Add(Me._optIDOpt_2)
        Me.frmStatDetermination.Controls.Add(Me._optIDOpt_1)
        Me.frmStatDetermination.Controls.Add(Me._optIDOpt_0)
        Me.frmStatDetermination.Controls.Add(Me.Label8)
        Me.frmStatDetermination.Controls.Add(Me.Label7)
        Me.frmStatDetermination.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmStatDetermination.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmStatDetermination.Location = New System.Drawing.Point(12, 8)
        Me.frmStatDetermination.Name = "frmStatDetermination"
        Me.frmStatDetermination.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmStatDetermination.Size = New System.Drawing.Size(302, 95)
        Me.frmStatDetermination.TabIndex = 6
        Me.frmStatDetermination.TabStop = False
        Me.frmStatDetermination.Text = "Statement ID Determination "
        '
        'txtIDStart
        '
        Me.txtIDStart.AcceptsReturn = True
        Me.txtIDStart.BackColor = System.Drawing.SystemColors.Window
        Me.txtIDStart.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtIDStart.Enabled = False
        Me.txtIDStart.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDStart.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDStart.Location = New System.Drawing.Point(126, 52)
        Me.txtIDStart.MaxLength = 0
        Me.txtIDStart.Name = "txtIDStart"
        Me.txtIDStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtIDStart.Size = New System.Drawing.Size(24, 21)
        Me.txtIDStart.TabIndex = 59
        '
        'txtIDLen
        '
        Me.txtIDLen.AcceptsReturn = True
        Me.txtIDLen.BackColor = System.Drawing.SystemColors.Window
        Me.txtIDLen.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtIDLen.Enabled = False
        Me.txtIDLen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDLen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIDLen.Location = New System.Drawing.Point(201, 52)
        Me.txtIDLen.MaxLength = 0
        Me.txtIDLen.Name = "txtIDLen"
        Me.txtIDLen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtIDLen.Size = New System.Drawing.Size(24, 21)
        Me.txtIDLen.TabIndex = 58
        '
        '_optIDOpt_2
        '
        Me._optIDOpt_2.BackColor = System.Drawing.Color.Transparent
        Me._optIDOpt_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optIDOpt_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optIDOpt_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optIDOpt_2.Location = New System.Drawing.Point(12, 72)
        Me._optIDOpt_2.Name = "_optIDOpt_2"
        Me._optIDOpt_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optIDOpt_2.Size = New System.Drawing.Size(265, 17)
        Me._optIDOpt_2.TabIndex = 52
        Me._optIDOpt_2.TabStop = True
        Me._optIDOpt_2.Text = "Use line number in file as Statement ID"
        Me._optIDOpt_2.UseVisualStyleBackColor = False
        '
        '_optIDOpt_1
        '
        Me._optIDOpt_1.BackColor = System.Drawing.Color.Transparent
        Me._optIDOpt_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optIDOpt_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optIDOpt_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optIDOpt_1.Location = New System.Drawing.Point(12, 36)
        Me._optIDOpt_1.Name = "_optIDOpt_1"
        Me._optIDOpt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optIDOpt_1.Size = New System.Drawing.Size(217, 17)
        Me._optIDOpt_1.TabIndex = 40
        Me._optIDOpt_1.TabStop = True
        Me._optIDOpt_1.Text = "Use specific positions in the line"
        Me._optIDOpt_1.UseVisualStyleBackColor = False
        '
        '_optIDOpt_0
        '
        Me._optIDOpt_0.BackColor = System.Drawing.Color.Transparent
        Me._optIDOpt_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optIDOpt_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optIDOpt_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optIDOpt_0.Location = New System.Drawing.Point(12, 16)
        Me._optIDOpt_0.Name = "_optIDOpt_0"
        Me._optIDOpt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optIDOpt_0.Size = New System.Drawing.Size(185, 17)
        Me._optIDOpt_0.TabIndex = 39
        Me._optIDOpt_0.TabStop = True
        Me._optIDOpt_0.Text = "Auto-Determine Statement ID"
        Me._optIDOpt_0.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(156, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(45, 17)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Length:"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(32, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(97, 17)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Begins at column:"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.txtSQLTerminatorOLD)
        Me.Frame2.Controls.Add(Me.chkUseSQLTermOLD)
        Me.Frame2.Controls.Add(Me.chkUseCobolIdentOLD)
        Me.Frame2.Controls.Add(Me.txtPrefixRepCharOLD)
        Me.Frame2.Controls.Add(Me.chkPrefixReportOLD)
        Me.Frame2.Controls.Add(Me.Label12)
        Me.Frame2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 44)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(289, 111)
        Me.Frame2.TabIndex = 53
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Report Options "
        '
        'txtSQLTerminatorOLD
        '
        Me.txtSQLTerminatorOLD.AcceptsReturn = True
        Me.txtSQLTerminatorOLD.BackColor = System.Drawing.SystemColors.Window
        Me.txtSQLTerminatorOLD.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSQLTerminatorOLD.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSQLTerminatorOLD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSQLTerminatorOLD.Location = New System.Drawing.Point(167, 77)
        Me.txtSQLTerminatorOLD.MaxLength = 0
        Me.txtSQLTerminatorOLD.Name = "txtSQLTerminatorOLD"
        Me.txtSQLTerminatorOLD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSQLTerminatorOLD.Size = New System.Drawing.Size(25, 21)
        Me.txtSQLTerminatorOLD.TabIndex = 61
        Me.txtSQLTerminatorOLD.Text = ";"
        '
        'chkUseSQLTermOLD
        '
        Me.chkUseSQLTermOLD.BackColor = System.Drawing.SystemColors.Control
        Me.chkUseSQLTermOLD.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkUseSQLTermOLD.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUseSQLTermOLD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUseSQLTermOLD.Location = New System.Drawing.Point(10, 80)
        Me.chkUseSQLTermOLD.Name = "chkUseSQLTermOLD"
        Me.chkUseSQLTermOLD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkUseSQLTermOLD.Size = New System.Drawing.Size(173, 17)
        Me.chkUseSQLTermOLD.TabIndex = 60
        Me.chkUseSQLTermOLD.Text = "End a SQL statement with:"
        Me.chkUseSQLTermOLD.UseVisualStyleBackColor = False
        '
        'chkUseCobolIdentOLD
        '
        Me.chkUseCobolIdentOLD.BackColor = System.Drawing.SystemColors.Control
        Me.chkUseCobolIdentOLD.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkUseCobolIdentOLD.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUseCobolIdentOLD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUseCobolIdentOLD.Location = New System.Drawing.Point(10, 56)
        Me.chkUseCobolIdentOLD.Name = "chkUseCobolIdentOLD"
        Me.chkUseCobolIdentOLD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkUseCobolIdentOLD.Size = New System.Drawing.Size(242, 17)
        Me.chkUseCobolIdentOLD.TabIndex = 57
        Me.chkUseCobolIdentOLD.Text = "Include COBOL identifier (when applicable)"
        Me.chkUseCobolIdentOLD.UseVisualStyleBackColor = False
        '
        'txtPrefixRepCharOLD
        '
        Me.txtPrefixRepCharOLD.AcceptsReturn = True
        Me.txtPrefixRepCharOLD.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrefixRepCharOLD.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPrefixRepCharOLD.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrefixRepCharOLD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrefixRepCharOLD.Location = New System.Drawing.Point(172, 30)
        Me.txtPrefixRepCharOLD.MaxLength = 0
        Me.txtPrefixRepCharOLD.Name = "txtPrefixRepCharOLD"
        Me.txtPrefixRepCharOLD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPrefixRepCharOLD.Size = New System.Drawing.Size(23, 21)
        Me.txtPrefixRepCharOLD.TabIndex = 54
        Me.txtPrefixRepCharOLD.Text = "--"
        '
        'chkPrefixReportOLD
        '
        Me.chkPrefixReportOLD.BackColor = System.Drawing.SystemColors.Control
        Me.chkPrefixReportOLD.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPrefixReportOLD.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrefixReportOLD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPrefixReportOLD.Location = New System.Drawing.Point(10, 15)
        Me.chkPrefixReportOLD.Name = "chkPrefixReportOLD"
        Me.chkPrefixReportOLD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPrefixReportOLD.Size = New System.Drawing.Size(273, 19)
        Me.chkPrefixReportOLD.TabIndex = 55
        Me.chkPrefixReportOLD.Text = "Comment non-SQL statements"
        Me.chkPrefixReportOLD.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(28, 33)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(155, 18)
        Me.Label12.TabIndex = 56
        Me.Label12.Text = "SQL comment character(s):"
        '
        'frmReportTypes
        '
        Me.frmReportTypes.BackColor = System.Drawing.SystemColors.Control
        Me.frmReportTypes.Controls.Add(Me.txtRepFileTypeOLD)
        Me.frmReportTypes.Controls.Add(Me.lblDefaultFileType)
        Me.frmReportTypes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmReportTypes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmReportTypes.Location = New System.Drawing.Point(8, 168)
        Me.frmReportTypes.Name = "frmReportTypes"
        Me.frmReportTypes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmReportTypes.Size = New System.Drawing.Size(289, 48)
        Me.frmReportTypes.TabIndex = 48
        Me.frmReportTypes.TabStop = False
        Me.frmReportTypes.Text = "Report File Type"
        '
        'txtRepFileTypeOLD
        '
        Me.txtRepFileTypeOLD.AcceptsReturn = True
        Me.txtRepFileTypeOLD.BackColor = System.Drawing.SystemColors.Window
        Me.txtRepFileTypeOLD.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRepFileTypeOLD.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRepFileTypeOLD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRepFileTypeOLD.Location = New System.Drawing.Point(10, 10)
        Me.txtRepFileTypeOLD.MaxLength = 0
        Me.txtRepFileTypeOLD.Name = "txtRepFileTypeOLD"
        Me.txtRepFileTypeOLD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRepFileTypeOLD.Size = New System.Drawing.Size(999, 50)
        Me.txtRepFileTypeOLD.TabIndex = 49
        Me.txtRepFileTypeOLD.Text = "HIDDEN"
        Me.txtRepFileTypeOLD.Visible = False
        '
        'lblDefaultFileType
        '
        Me.lblDefaultFileType.BackColor = System.Drawing.SystemColors.Control
        Me.lblDefaultFileType.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDefaultFileType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefaultFileType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDefaultFileType.Location = New System.Drawing.Point(10, 22)
        Me.lblDefaultFileType.Name = "lblDefaultFileType"
        Me.lblDefaultFileType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDefaultFileType.Size = New System.Drawing.Size(222, 17)
        Me.lblDefaultFileType.TabIndex = 50
        Me.lblDefaultFileType.Text = "Default file type when creating SQL reports:"
        '
        'lblInstructions
        '
        Me.lblInstructions.BackColor = System.Drawing.SystemColors.Control
        Me.lblInstructions.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInstructions.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstructions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInstructions.Location = New System.Drawing.Point(8, 12)
        Me.lblInstructions.Name = "lblInstructions"
        Me.lblInstructions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInstructions.Size = New System.Drawing.Size(265, 29)
        Me.lblInstructions.TabIndex = 51
        Me.lblInstructions.Text = "Specify options to be used when creating formatted SQL reports."
        '
        'comdlgTextEditor
        '
        Me.comdlgTextEditor.FileName = "OpenFileDialog1"
        '
        'frmToolsOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(359, 477)
        Me.Controls.Add(Me.tbsOptions)
        Me.Controls.Add(Me.cmdApply)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 11)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmToolsOptions"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.tbsOptions.ResumeLayout(False)
        Me.Inserts.ResumeLayout(False)
        Me._picOptions_0.ResumeLayout(False)
        Me.frmStatementDisplay.ResumeLayout(False)
        Me.frmDescription.ResumeLayout(False)
        Me.frmCommenting.ResumeLayout(False)
        Me.frmCommenting.PerformLayout()
        Me.Files.ResumeLayout(False)
        Me._picOptions_1.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.frmDefaultTrace.ResumeLayout(False)
        Me.frmDefaultTrace.PerformLayout()
        Me.frmFileTypes.ResumeLayout(False)
        Me.frmFileTypes.PerformLayout()
        Me.SQLReports.ResumeLayout(False)
        Me._picOptions_2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Advanced.ResumeLayout(False)
        Me._picOptions_3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.frmErrorLines.ResumeLayout(False)
        Me.frmErrorLines.PerformLayout()
        Me.frmStatDetermination.ResumeLayout(False)
        Me.frmStatDetermination.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.frmReportTypes.ResumeLayout(False)
        Me.frmReportTypes.PerformLayout()
        Me.ResumeLayout(False)

	End Sub
    Friend WithEvents tbsOptions As TabControl
    Friend WithEvents Inserts As TabPage
    Friend WithEvents Files As TabPage
    Friend WithEvents SQLReports As TabPage
    Friend WithEvents Advanced As TabPage
    Public WithEvents _picOptions_0 As Panel
    Public WithEvents frmDescription As GroupBox
    Public WithEvents lblDescription As Label
    Public WithEvents frmCommenting As GroupBox
    Public WithEvents chkCommentInsert As CheckBox
    Public WithEvents txtCommentChar As TextBox
    Public WithEvents lblCommentChar As Label
    Public WithEvents _picOptions_1 As Panel
    Public WithEvents Frame1 As GroupBox
    Public WithEvents txtReadEndAmt As TextBox
    Public WithEvents txtLargeFileSize As TextBox
    Public WithEvents chkNoPromptSmallFiles As CheckBox
    Public WithEvents Label14 As Label
    Public WithEvents Label13 As Label
    Public WithEvents Label9 As Label
    Public WithEvents lblLarge As Label
    Public WithEvents frmDefaultTrace As GroupBox
    Public WithEvents txtTraceDirSpecify As TextBox
    Public WithEvents frmFileTypes As GroupBox
    Public WithEvents txtTraceFileTypes As TextBox
    Public WithEvents Label2 As Label
    Public WithEvents Label6 As Label
    Public WithEvents chkAskOpenTrace As CheckBox
    Public WithEvents _picOptions_2 As Panel
    Public WithEvents GroupBox1 As GroupBox
    Public WithEvents txtSQLTerminator As TextBox
    Public WithEvents chkUseSQLTerm As CheckBox
    Public WithEvents chkUseCobolIdent As CheckBox
    Public WithEvents txtPrefixRepChar As TextBox
    Public WithEvents chkPrefixReport As CheckBox
    Public WithEvents Label17 As Label
    Public WithEvents GroupBox2 As GroupBox
    Public WithEvents txtRepFileType As TextBox
    Public WithEvents Label18 As Label
    Public WithEvents Label19 As Label
    Public WithEvents _picOptions_3 As Panel
    Public WithEvents Frame3 As GroupBox
    Public WithEvents txtDurationLen As TextBox
    Public WithEvents txtDurationStart As TextBox
    Public WithEvents _optDurationOption_1 As RadioButton
    Public WithEvents _optDurationOption_0 As RadioButton
    Public WithEvents chkShowDuration As CheckBox
    Public WithEvents Label16 As Label
    Public WithEvents Label15 As Label
    Public WithEvents frmErrorLines As GroupBox
    Public WithEvents txtErrorLines As TextBox
    Public WithEvents Label11 As Label
    Public WithEvents Label1 As Label
    Public WithEvents frmStatDetermination As GroupBox
    Public WithEvents txtIDStart As TextBox
    Public WithEvents txtIDLen As TextBox
    Public WithEvents _optIDOpt_2 As RadioButton
    Public WithEvents _optIDOpt_1 As RadioButton
    Public WithEvents _optIDOpt_0 As RadioButton
    Public WithEvents Label8 As Label
    Public WithEvents Label7 As Label
    Public WithEvents Frame2 As GroupBox
    Public WithEvents txtSQLTerminatorOLD As TextBox
    Public WithEvents chkUseSQLTermOLD As CheckBox
    Public WithEvents chkUseCobolIdentOLD As CheckBox
    Public WithEvents txtPrefixRepCharOLD As TextBox
    Public WithEvents chkPrefixReportOLD As CheckBox
    Public WithEvents Label12 As Label
    Public WithEvents frmReportTypes As GroupBox
    Public WithEvents txtRepFileTypeOLD As TextBox
    Public WithEvents lblDefaultFileType As Label
    Public WithEvents lblInstructions As Label
    Public WithEvents _optTraceDirOption_1 As RadioButton
    Public WithEvents _optTraceDirOption_0 As RadioButton
    Public WithEvents frmStatementDisplay As GroupBox
    Public WithEvents _optInsertDisplay_1 As RadioButton
    Public WithEvents _optInsertDisplay_0 As RadioButton
    Friend WithEvents cmdAssociate As Button
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Public WithEvents GroupBox3 As GroupBox
    Friend WithEvents cmdChooseEditor As Button
    Friend WithEvents lblTextEditor As Label
    Friend WithEvents comdlgTextEditor As OpenFileDialog
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents chkUsePageUpDown As CheckBox
    Friend WithEvents chkUseMouseWheel As CheckBox
    Public WithEvents chkUseSQLStart As CheckBox
    Public WithEvents txtSQLBegin As TextBox
    Public WithEvents chkDurationBelow As CheckBox
#End Region 
End Class
