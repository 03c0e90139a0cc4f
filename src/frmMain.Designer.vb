<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
	Public cmdlgChooseTraceOpen As System.Windows.Forms.OpenFileDialog
	Public cmdlgChooseTraceSave As System.Windows.Forms.SaveFileDialog
    Public WithEvents cmdApplyFilter As System.Windows.Forms.Button
    Public WithEvents chkUseFilter As System.Windows.Forms.CheckBox
	Public WithEvents lblText As System.Windows.Forms.Label
	Public WithEvents frmCustomFilt As System.Windows.Forms.GroupBox
    Public WithEvents _chkSQLViews_4 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSQLViews_3 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSQLViews_2 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSQLViews_1 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSQLViews_8 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSQLViews_7 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSQLViews_6 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSQLViews_5 As System.Windows.Forms.CheckBox
    Public WithEvents _Label2_1 As System.Windows.Forms.Label
	Public WithEvents _Label2_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _optViewOptions_0 As System.Windows.Forms.GroupBox
    Public WithEvents cmdLineDetail As System.Windows.Forms.Button
    Public WithEvents cmdLoadTrace As System.Windows.Forms.Button
    Public WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSpaceFile1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuDelete As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSpace1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSpace5 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuLast1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuLast2 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuLast3 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuLast4 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFileSpace As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFile_1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuCreateFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuDash As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuViewTraceFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuDash2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuToolsOptions As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFile_2 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuAddToFavorites As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuDeleteFavorite As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuDash3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _mnuFavoriteItem_1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_2 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_3 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_4 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_5 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_6 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_7 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_8 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_9 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_10 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_11 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_12 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_13 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_14 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_15 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_16 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_17 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_18 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_19 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_20 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_21 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_22 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_23 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_24 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_25 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_26 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_27 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_28 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_29 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFavoriteItem_30 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFavorites As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuContents As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuQuickGuide As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSpace2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
#End Region
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.cmdApplyFilter = New System.Windows.Forms.Button
        Me.chkUseFilter = New System.Windows.Forms.CheckBox
        Me.cmdLineDetail = New System.Windows.Forms.Button
        Me.cmdLoadTrace = New System.Windows.Forms.Button
        Me.cmdlgChooseTraceOpen = New System.Windows.Forms.OpenFileDialog
        Me.cmdlgChooseTraceSave = New System.Windows.Forms.SaveFileDialog
        Me.frmCustomFilt = New System.Windows.Forms.GroupBox
        Me.txtFilterText = New System.Windows.Forms.ComboBox
        Me.lblText = New System.Windows.Forms.Label
        Me.chkRegEx = New System.Windows.Forms.CheckBox
        Me._optViewOptions_0 = New System.Windows.Forms.GroupBox
        Me.cmdAdvanceBasic = New System.Windows.Forms.Button
        Me._chkSQLViews_4 = New System.Windows.Forms.CheckBox
        Me._chkSQLViews_3 = New System.Windows.Forms.CheckBox
        Me.btnTest = New System.Windows.Forms.Button
        Me._chkSQLViews_2 = New System.Windows.Forms.CheckBox
        Me._chkSQLViews_1 = New System.Windows.Forms.CheckBox
        Me._chkSQLViews_8 = New System.Windows.Forms.CheckBox
        Me._chkSQLViews_7 = New System.Windows.Forms.CheckBox
        Me._chkSQLViews_6 = New System.Windows.Forms.CheckBox
        Me._chkSQLViews_5 = New System.Windows.Forms.CheckBox
        Me._Label2_1 = New System.Windows.Forms.Label
        Me._Label2_2 = New System.Windows.Forms.Label
        Me._Label1_1 = New System.Windows.Forms.Label
        Me.cmnuCopyGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuCopyDistTable = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_1 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_2 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_3 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_4 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_5 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_6 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_7 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_8 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_9 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_10 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_11 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_12 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_13 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_14 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_15 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_16 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_17 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_18 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_19 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_20 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_21 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_22 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_23 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_24 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_25 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_26 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_27 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_28 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_29 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFavoriteItem_30 = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFile_1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpaceFile1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuReload = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpace1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpace5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuLast1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLast2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLast3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLast4 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileSpace = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuFile_2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCreateFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDash = New System.Windows.Forms.ToolStripSeparator
        Me.mnuViewTraceFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFormatSQL = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDash2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuToolsOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnuFavorites = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAddToFavorites = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeleteFavorite = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDash3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuContents = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuQuickGuide = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpace2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.dgTraceGrid = New System.Windows.Forms.DataGridView
        Me.ColumnChooser = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.chkUpdatedRows = New System.Windows.Forms.CheckBox
        Me.grpUpdRows = New System.Windows.Forms.GroupBox
        Me.ssStatusBar = New System.Windows.Forms.StatusStrip
        Me.frmCustomFilt.SuspendLayout()
        Me._optViewOptions_0.SuspendLayout()
        Me.MainMenu1.SuspendLayout()
        CType(Me.dgTraceGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUpdRows.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdApplyFilter
        '
        Me.cmdApplyFilter.BackColor = System.Drawing.SystemColors.Control
        Me.cmdApplyFilter.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdApplyFilter.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdApplyFilter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdApplyFilter.Location = New System.Drawing.Point(249, 13)
        Me.cmdApplyFilter.Name = "cmdApplyFilter"
        Me.cmdApplyFilter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdApplyFilter.Size = New System.Drawing.Size(69, 24)
        Me.cmdApplyFilter.TabIndex = 10
        Me.cmdApplyFilter.Text = "&Apply Filter"
        Me.cmdApplyFilter.UseVisualStyleBackColor = False
        '
        'chkUseFilter
        '
        Me.chkUseFilter.BackColor = System.Drawing.SystemColors.Control
        Me.chkUseFilter.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkUseFilter.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUseFilter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUseFilter.Location = New System.Drawing.Point(9, 17)
        Me.chkUseFilter.Name = "chkUseFilter"
        Me.chkUseFilter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkUseFilter.Size = New System.Drawing.Size(74, 15)
        Me.chkUseFilter.TabIndex = 8
        Me.chkUseFilter.Text = "Use Filte&r"
        Me.chkUseFilter.UseVisualStyleBackColor = False
        '
        'cmdLineDetail
        '
        Me.cmdLineDetail.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLineDetail.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLineDetail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLineDetail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLineDetail.Location = New System.Drawing.Point(216, 392)
        Me.cmdLineDetail.Name = "cmdLineDetail"
        Me.cmdLineDetail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLineDetail.Size = New System.Drawing.Size(105, 22)
        Me.cmdLineDetail.TabIndex = 12
        Me.cmdLineDetail.Text = "&View Detail"
        Me.cmdLineDetail.UseVisualStyleBackColor = False
        '
        'cmdLoadTrace
        '
        Me.cmdLoadTrace.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLoadTrace.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLoadTrace.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLoadTrace.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLoadTrace.Location = New System.Drawing.Point(106, 392)
        Me.cmdLoadTrace.Name = "cmdLoadTrace"
        Me.cmdLoadTrace.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLoadTrace.Size = New System.Drawing.Size(104, 22)
        Me.cmdLoadTrace.TabIndex = 13
        Me.cmdLoadTrace.Text = "Reload (F5)"
        Me.cmdLoadTrace.UseVisualStyleBackColor = False
        '
        'frmCustomFilt
        '
        Me.frmCustomFilt.BackColor = System.Drawing.SystemColors.Control
        Me.frmCustomFilt.Controls.Add(Me.txtFilterText)
        Me.frmCustomFilt.Controls.Add(Me.cmdApplyFilter)
        Me.frmCustomFilt.Controls.Add(Me.chkUseFilter)
        Me.frmCustomFilt.Controls.Add(Me.lblText)
        Me.frmCustomFilt.Controls.Add(Me.chkRegEx)
        Me.frmCustomFilt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmCustomFilt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmCustomFilt.Location = New System.Drawing.Point(5, 155)
        Me.frmCustomFilt.Name = "frmCustomFilt"
        Me.frmCustomFilt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmCustomFilt.Size = New System.Drawing.Size(322, 40)
        Me.frmCustomFilt.TabIndex = 22
        Me.frmCustomFilt.TabStop = False
        Me.frmCustomFilt.Text = "Custom Filter Options"
        '
        'txtFilterText
        '
        Me.txtFilterText.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtFilterText.FormattingEnabled = True
        Me.txtFilterText.ItemHeight = 14
        Me.txtFilterText.Location = New System.Drawing.Point(117, 15)
        Me.txtFilterText.Name = "txtFilterText"
        Me.txtFilterText.Size = New System.Drawing.Size(121, 22)
        Me.txtFilterText.TabIndex = 35
        '
        'lblText
        '
        Me.lblText.BackColor = System.Drawing.SystemColors.Control
        Me.lblText.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblText.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblText.Location = New System.Drawing.Point(80, 18)
        Me.lblText.Name = "lblText"
        Me.lblText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblText.Size = New System.Drawing.Size(31, 15)
        Me.lblText.TabIndex = 23
        Me.lblText.Text = "Text:"
        '
        'chkRegEx
        '
        Me.chkRegEx.AutoSize = True
        Me.chkRegEx.Location = New System.Drawing.Point(89, 15)
        Me.chkRegEx.Name = "chkRegEx"
        Me.chkRegEx.Size = New System.Drawing.Size(154, 17)
        Me.chkRegEx.TabIndex = 24
        Me.chkRegEx.Text = "Regular Expression Search"
        Me.chkRegEx.UseVisualStyleBackColor = True
        '
        '_optViewOptions_0
        '
        Me._optViewOptions_0.BackColor = System.Drawing.SystemColors.Control
        Me._optViewOptions_0.Controls.Add(Me.cmdAdvanceBasic)
        Me._optViewOptions_0.Controls.Add(Me._chkSQLViews_4)
        Me._optViewOptions_0.Controls.Add(Me._chkSQLViews_3)
        Me._optViewOptions_0.Controls.Add(Me.btnTest)
        Me._optViewOptions_0.Controls.Add(Me._chkSQLViews_2)
        Me._optViewOptions_0.Controls.Add(Me._chkSQLViews_1)
        Me._optViewOptions_0.Controls.Add(Me._chkSQLViews_8)
        Me._optViewOptions_0.Controls.Add(Me._chkSQLViews_7)
        Me._optViewOptions_0.Controls.Add(Me._chkSQLViews_6)
        Me._optViewOptions_0.Controls.Add(Me._chkSQLViews_5)
        Me._optViewOptions_0.Controls.Add(Me._Label2_1)
        Me._optViewOptions_0.Controls.Add(Me._Label2_2)
        Me._optViewOptions_0.Controls.Add(Me._Label1_1)
        Me._optViewOptions_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optViewOptions_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optViewOptions_0.Location = New System.Drawing.Point(5, 33)
        Me._optViewOptions_0.Name = "_optViewOptions_0"
        Me._optViewOptions_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optViewOptions_0.Size = New System.Drawing.Size(322, 116)
        Me._optViewOptions_0.TabIndex = 18
        Me._optViewOptions_0.TabStop = False
        Me._optViewOptions_0.Text = "SQL View Options"
        '
        'cmdAdvanceBasic
        '
        Me.cmdAdvanceBasic.Location = New System.Drawing.Point(229, 11)
        Me.cmdAdvanceBasic.Name = "cmdAdvanceBasic"
        Me.cmdAdvanceBasic.Size = New System.Drawing.Size(87, 23)
        Me.cmdAdvanceBasic.TabIndex = 33
        Me.cmdAdvanceBasic.Text = "Advanced >>"
        Me.cmdAdvanceBasic.UseVisualStyleBackColor = True
        '
        '_chkSQLViews_4
        '
        Me._chkSQLViews_4.BackColor = System.Drawing.SystemColors.Control
        Me._chkSQLViews_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSQLViews_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSQLViews_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSQLViews_4.Location = New System.Drawing.Point(229, 54)
        Me._chkSQLViews_4.Name = "_chkSQLViews_4"
        Me._chkSQLViews_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSQLViews_4.Size = New System.Drawing.Size(87, 17)
        Me._chkSQLViews_4.TabIndex = 3
        Me._chkSQLViews_4.Text = "&DELETE"
        Me._chkSQLViews_4.UseVisualStyleBackColor = False
        '
        '_chkSQLViews_3
        '
        Me._chkSQLViews_3.BackColor = System.Drawing.SystemColors.Control
        Me._chkSQLViews_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSQLViews_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSQLViews_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSQLViews_3.Location = New System.Drawing.Point(157, 55)
        Me._chkSQLViews_3.Name = "_chkSQLViews_3"
        Me._chkSQLViews_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSQLViews_3.Size = New System.Drawing.Size(71, 17)
        Me._chkSQLViews_3.TabIndex = 2
        Me._chkSQLViews_3.Text = "&SELECT"
        Me._chkSQLViews_3.UseVisualStyleBackColor = False
        '
        'btnTest
        '
        Me.btnTest.Location = New System.Drawing.Point(180, 0)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Size = New System.Drawing.Size(45, 16)
        Me.btnTest.TabIndex = 32
        Me.btnTest.Text = "Test"
        Me.btnTest.UseVisualStyleBackColor = True
        Me.btnTest.Visible = False
        '
        '_chkSQLViews_2
        '
        Me._chkSQLViews_2.BackColor = System.Drawing.SystemColors.Control
        Me._chkSQLViews_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSQLViews_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSQLViews_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSQLViews_2.Location = New System.Drawing.Point(82, 54)
        Me._chkSQLViews_2.Name = "_chkSQLViews_2"
        Me._chkSQLViews_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSQLViews_2.Size = New System.Drawing.Size(69, 18)
        Me._chkSQLViews_2.TabIndex = 1
        Me._chkSQLViews_2.Text = "&UPDATE"
        Me._chkSQLViews_2.UseVisualStyleBackColor = False
        '
        '_chkSQLViews_1
        '
        Me._chkSQLViews_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkSQLViews_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSQLViews_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSQLViews_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSQLViews_1.Location = New System.Drawing.Point(10, 54)
        Me._chkSQLViews_1.Name = "_chkSQLViews_1"
        Me._chkSQLViews_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSQLViews_1.Size = New System.Drawing.Size(63, 17)
        Me._chkSQLViews_1.TabIndex = 0
        Me._chkSQLViews_1.Text = "&INSERT"
        Me._chkSQLViews_1.UseVisualStyleBackColor = False
        '
        '_chkSQLViews_8
        '
        Me._chkSQLViews_8.BackColor = System.Drawing.SystemColors.Control
        Me._chkSQLViews_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSQLViews_8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSQLViews_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSQLViews_8.Location = New System.Drawing.Point(229, 93)
        Me._chkSQLViews_8.Name = "_chkSQLViews_8"
        Me._chkSQLViews_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSQLViews_8.Size = New System.Drawing.Size(87, 17)
        Me._chkSQLViews_8.TabIndex = 7
        Me._chkSQLViews_8.Text = "DE&LETE"
        Me._chkSQLViews_8.UseVisualStyleBackColor = False
        '
        '_chkSQLViews_7
        '
        Me._chkSQLViews_7.BackColor = System.Drawing.SystemColors.Control
        Me._chkSQLViews_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSQLViews_7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSQLViews_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSQLViews_7.Location = New System.Drawing.Point(157, 94)
        Me._chkSQLViews_7.Name = "_chkSQLViews_7"
        Me._chkSQLViews_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSQLViews_7.Size = New System.Drawing.Size(68, 17)
        Me._chkSQLViews_7.TabIndex = 6
        Me._chkSQLViews_7.Text = "S&ELECT"
        Me._chkSQLViews_7.UseVisualStyleBackColor = False
        '
        '_chkSQLViews_6
        '
        Me._chkSQLViews_6.BackColor = System.Drawing.SystemColors.Control
        Me._chkSQLViews_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSQLViews_6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSQLViews_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSQLViews_6.Location = New System.Drawing.Point(82, 94)
        Me._chkSQLViews_6.Name = "_chkSQLViews_6"
        Me._chkSQLViews_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSQLViews_6.Size = New System.Drawing.Size(69, 17)
        Me._chkSQLViews_6.TabIndex = 5
        Me._chkSQLViews_6.Text = "U&PDATE"
        Me._chkSQLViews_6.UseVisualStyleBackColor = False
        '
        '_chkSQLViews_5
        '
        Me._chkSQLViews_5.BackColor = System.Drawing.SystemColors.Control
        Me._chkSQLViews_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSQLViews_5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkSQLViews_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSQLViews_5.Location = New System.Drawing.Point(10, 93)
        Me._chkSQLViews_5.Name = "_chkSQLViews_5"
        Me._chkSQLViews_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSQLViews_5.Size = New System.Drawing.Size(63, 17)
        Me._chkSQLViews_5.TabIndex = 4
        Me._chkSQLViews_5.Text = "I&NSERT"
        Me._chkSQLViews_5.UseVisualStyleBackColor = False
        '
        '_Label2_1
        '
        Me._Label2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1.Location = New System.Drawing.Point(11, 77)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(124, 18)
        Me._Label2_1.TabIndex = 21
        Me._Label2_1.Text = "Application Tables"
        '
        '_Label2_2
        '
        Me._Label2_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_2.Location = New System.Drawing.Point(10, 37)
        Me._Label2_2.Name = "_Label2_2"
        Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_2.Size = New System.Drawing.Size(102, 22)
        Me._Label2_2.TabIndex = 20
        Me._Label2_2.Text = "System Tables"
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(11, 16)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(214, 18)
        Me._Label1_1.TabIndex = 19
        Me._Label1_1.Text = "Choose SQL operations to be displayed."
        '
        'cmnuCopyGrid
        '
        Me.cmnuCopyGrid.Name = "cmnuCopyGrid"
        Me.cmnuCopyGrid.Size = New System.Drawing.Size(217, 22)
        Me.cmnuCopyGrid.Text = "Copy Entire Grid"
        '
        'cmnuCopyDistTable
        '
        Me.cmnuCopyDistTable.Name = "cmnuCopyDistTable"
        Me.cmnuCopyDistTable.Size = New System.Drawing.Size(217, 22)
        Me.cmnuCopyDistTable.Text = "Copy Distinct Table Names"
        '
        '_mnuFavoriteItem_1
        '
        Me._mnuFavoriteItem_1.Name = "_mnuFavoriteItem_1"
        Me._mnuFavoriteItem_1.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_1.Text = "&1  Favorite 1"
        '
        '_mnuFavoriteItem_2
        '
        Me._mnuFavoriteItem_2.Name = "_mnuFavoriteItem_2"
        Me._mnuFavoriteItem_2.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_2.Text = "&2  Favorite 2"
        '
        '_mnuFavoriteItem_3
        '
        Me._mnuFavoriteItem_3.Name = "_mnuFavoriteItem_3"
        Me._mnuFavoriteItem_3.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_3.Text = "<favorite>"
        '
        '_mnuFavoriteItem_4
        '
        Me._mnuFavoriteItem_4.Name = "_mnuFavoriteItem_4"
        Me._mnuFavoriteItem_4.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_4.Text = "<favorite>"
        '
        '_mnuFavoriteItem_5
        '
        Me._mnuFavoriteItem_5.Name = "_mnuFavoriteItem_5"
        Me._mnuFavoriteItem_5.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_5.Text = "<favorite>"
        '
        '_mnuFavoriteItem_6
        '
        Me._mnuFavoriteItem_6.Name = "_mnuFavoriteItem_6"
        Me._mnuFavoriteItem_6.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_6.Text = "<favorite>"
        '
        '_mnuFavoriteItem_7
        '
        Me._mnuFavoriteItem_7.Name = "_mnuFavoriteItem_7"
        Me._mnuFavoriteItem_7.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_7.Text = "<favorite>"
        '
        '_mnuFavoriteItem_8
        '
        Me._mnuFavoriteItem_8.Name = "_mnuFavoriteItem_8"
        Me._mnuFavoriteItem_8.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_8.Text = "<favorite>"
        '
        '_mnuFavoriteItem_9
        '
        Me._mnuFavoriteItem_9.Name = "_mnuFavoriteItem_9"
        Me._mnuFavoriteItem_9.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_9.Text = "<favorite>"
        '
        '_mnuFavoriteItem_10
        '
        Me._mnuFavoriteItem_10.Name = "_mnuFavoriteItem_10"
        Me._mnuFavoriteItem_10.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_10.Text = "<favorite>"
        '
        '_mnuFavoriteItem_11
        '
        Me._mnuFavoriteItem_11.Name = "_mnuFavoriteItem_11"
        Me._mnuFavoriteItem_11.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_11.Text = "<favorite>"
        '
        '_mnuFavoriteItem_12
        '
        Me._mnuFavoriteItem_12.Name = "_mnuFavoriteItem_12"
        Me._mnuFavoriteItem_12.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_12.Text = "<favorite>"
        '
        '_mnuFavoriteItem_13
        '
        Me._mnuFavoriteItem_13.Name = "_mnuFavoriteItem_13"
        Me._mnuFavoriteItem_13.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_13.Text = "<favorite>"
        '
        '_mnuFavoriteItem_14
        '
        Me._mnuFavoriteItem_14.Name = "_mnuFavoriteItem_14"
        Me._mnuFavoriteItem_14.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_14.Text = "<favorite>"
        '
        '_mnuFavoriteItem_15
        '
        Me._mnuFavoriteItem_15.Name = "_mnuFavoriteItem_15"
        Me._mnuFavoriteItem_15.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_15.Text = "<favorite>"
        '
        '_mnuFavoriteItem_16
        '
        Me._mnuFavoriteItem_16.Name = "_mnuFavoriteItem_16"
        Me._mnuFavoriteItem_16.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_16.Text = "<favorite>"
        '
        '_mnuFavoriteItem_17
        '
        Me._mnuFavoriteItem_17.Name = "_mnuFavoriteItem_17"
        Me._mnuFavoriteItem_17.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_17.Text = "<favorite>"
        '
        '_mnuFavoriteItem_18
        '
        Me._mnuFavoriteItem_18.Name = "_mnuFavoriteItem_18"
        Me._mnuFavoriteItem_18.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_18.Text = "<favorite>"
        '
        '_mnuFavoriteItem_19
        '
        Me._mnuFavoriteItem_19.Name = "_mnuFavoriteItem_19"
        Me._mnuFavoriteItem_19.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_19.Text = "<favorite>"
        '
        '_mnuFavoriteItem_20
        '
        Me._mnuFavoriteItem_20.Name = "_mnuFavoriteItem_20"
        Me._mnuFavoriteItem_20.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_20.Text = "<favorite>"
        '
        '_mnuFavoriteItem_21
        '
        Me._mnuFavoriteItem_21.Name = "_mnuFavoriteItem_21"
        Me._mnuFavoriteItem_21.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_21.Text = "<favorite>"
        '
        '_mnuFavoriteItem_22
        '
        Me._mnuFavoriteItem_22.Name = "_mnuFavoriteItem_22"
        Me._mnuFavoriteItem_22.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_22.Text = "<favorite>"
        '
        '_mnuFavoriteItem_23
        '
        Me._mnuFavoriteItem_23.Name = "_mnuFavoriteItem_23"
        Me._mnuFavoriteItem_23.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_23.Text = "<favorite>"
        '
        '_mnuFavoriteItem_24
        '
        Me._mnuFavoriteItem_24.Name = "_mnuFavoriteItem_24"
        Me._mnuFavoriteItem_24.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_24.Text = "<favorite>"
        '
        '_mnuFavoriteItem_25
        '
        Me._mnuFavoriteItem_25.Name = "_mnuFavoriteItem_25"
        Me._mnuFavoriteItem_25.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_25.Text = "<favorite>"
        '
        '_mnuFavoriteItem_26
        '
        Me._mnuFavoriteItem_26.Name = "_mnuFavoriteItem_26"
        Me._mnuFavoriteItem_26.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_26.Text = "<favorite>"
        '
        '_mnuFavoriteItem_27
        '
        Me._mnuFavoriteItem_27.Name = "_mnuFavoriteItem_27"
        Me._mnuFavoriteItem_27.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_27.Text = "<favorite>"
        '
        '_mnuFavoriteItem_28
        '
        Me._mnuFavoriteItem_28.Name = "_mnuFavoriteItem_28"
        Me._mnuFavoriteItem_28.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_28.Text = "<favorite>"
        '
        '_mnuFavoriteItem_29
        '
        Me._mnuFavoriteItem_29.Name = "_mnuFavoriteItem_29"
        Me._mnuFavoriteItem_29.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_29.Text = "<favorite>"
        '
        '_mnuFavoriteItem_30
        '
        Me._mnuFavoriteItem_30.Name = "_mnuFavoriteItem_30"
        Me._mnuFavoriteItem_30.Size = New System.Drawing.Size(167, 22)
        Me._mnuFavoriteItem_30.Text = "<favorite>"
        '
        '_mnuFile_1
        '
        Me._mnuFile_1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpen, Me.mnuSpaceFile1, Me.mnuReload, Me.mnuDelete, Me.mnuSpace1, Me.mnuSaveAs, Me.mnuSpace5, Me.mnuLast1, Me.mnuLast2, Me.mnuLast3, Me.mnuLast4, Me.mnuFileSpace, Me.mnuExit})
        Me._mnuFile_1.Name = "_mnuFile_1"
        Me._mnuFile_1.Size = New System.Drawing.Size(37, 20)
        Me._mnuFile_1.Text = "&File"
        '
        'mnuOpen
        '
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOpen.Size = New System.Drawing.Size(245, 22)
        Me.mnuOpen.Text = "&Open Trace File..."
        '
        'mnuSpaceFile1
        '
        Me.mnuSpaceFile1.Name = "mnuSpaceFile1"
        Me.mnuSpaceFile1.Size = New System.Drawing.Size(242, 6)
        '
        'mnuReload
        '
        Me.mnuReload.Name = "mnuReload"
        Me.mnuReload.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnuReload.Size = New System.Drawing.Size(245, 22)
        Me.mnuReload.Text = "Re&load This Trace File"
        Me.mnuReload.ToolTipText = "Click to load any updates to the trace file since it was last loaded."
        '
        'mnuDelete
        '
        Me.mnuDelete.Name = "mnuDelete"
        Me.mnuDelete.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.mnuDelete.Size = New System.Drawing.Size(245, 22)
        Me.mnuDelete.Text = "&Reset This Trace File..."
        '
        'mnuSpace1
        '
        Me.mnuSpace1.Name = "mnuSpace1"
        Me.mnuSpace1.Size = New System.Drawing.Size(242, 6)
        '
        'mnuSaveAs
        '
        Me.mnuSaveAs.Name = "mnuSaveAs"
        Me.mnuSaveAs.Size = New System.Drawing.Size(245, 22)
        Me.mnuSaveAs.Text = "Save &As..."
        '
        'mnuSpace5
        '
        Me.mnuSpace5.Name = "mnuSpace5"
        Me.mnuSpace5.Size = New System.Drawing.Size(242, 6)
        '
        'mnuLast1
        '
        Me.mnuLast1.Name = "mnuLast1"
        Me.mnuLast1.Size = New System.Drawing.Size(245, 22)
        Me.mnuLast1.Visible = False
        '
        'mnuLast2
        '
        Me.mnuLast2.Name = "mnuLast2"
        Me.mnuLast2.Size = New System.Drawing.Size(245, 22)
        Me.mnuLast2.Visible = False
        '
        'mnuLast3
        '
        Me.mnuLast3.Name = "mnuLast3"
        Me.mnuLast3.Size = New System.Drawing.Size(245, 22)
        Me.mnuLast3.Visible = False
        '
        'mnuLast4
        '
        Me.mnuLast4.Name = "mnuLast4"
        Me.mnuLast4.Size = New System.Drawing.Size(245, 22)
        Me.mnuLast4.Visible = False
        '
        'mnuFileSpace
        '
        Me.mnuFileSpace.Name = "mnuFileSpace"
        Me.mnuFileSpace.Size = New System.Drawing.Size(242, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(245, 22)
        Me.mnuExit.Text = "E&xit"
        '
        '_mnuFile_2
        '
        Me._mnuFile_2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCreateFile, Me.mnuDash, Me.mnuViewTraceFile, Me.mnuFormatSQL, Me.mnuDash2, Me.mnuToolsOptions})
        Me._mnuFile_2.Name = "_mnuFile_2"
        Me._mnuFile_2.Size = New System.Drawing.Size(48, 20)
        Me._mnuFile_2.Text = "&Tools"
        '
        'mnuCreateFile
        '
        Me.mnuCreateFile.Name = "mnuCreateFile"
        Me.mnuCreateFile.Size = New System.Drawing.Size(233, 22)
        Me.mnuCreateFile.Text = "&Create Formatted SQL File..."
        Me.mnuCreateFile.ToolTipText = "Convert the active trace file to a formatted SQL File"
        '
        'mnuDash
        '
        Me.mnuDash.Name = "mnuDash"
        Me.mnuDash.Size = New System.Drawing.Size(230, 6)
        '
        'mnuViewTraceFile
        '
        Me.mnuViewTraceFile.Name = "mnuViewTraceFile"
        Me.mnuViewTraceFile.Size = New System.Drawing.Size(233, 22)
        Me.mnuViewTraceFile.Text = "&View Trace File in Text Editor..."
        '
        'mnuFormatSQL
        '
        Me.mnuFormatSQL.Name = "mnuFormatSQL"
        Me.mnuFormatSQL.Size = New System.Drawing.Size(233, 22)
        Me.mnuFormatSQL.Text = "SQL &Formatter"
        Me.mnuFormatSQL.ToolTipText = "Paste in unformatted SQL and make it pretty"
        '
        'mnuDash2
        '
        Me.mnuDash2.Name = "mnuDash2"
        Me.mnuDash2.Size = New System.Drawing.Size(230, 6)
        '
        'mnuToolsOptions
        '
        Me.mnuToolsOptions.Name = "mnuToolsOptions"
        Me.mnuToolsOptions.Size = New System.Drawing.Size(233, 22)
        Me.mnuToolsOptions.Text = "&Options..."
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._mnuFile_1, Me._mnuFile_2, Me.mnuFavorites, Me.mnuHelp})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(721, 24)
        Me.MainMenu1.TabIndex = 28
        '
        'mnuFavorites
        '
        Me.mnuFavorites.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAddToFavorites, Me.mnuDeleteFavorite, Me.mnuDash3, Me._mnuFavoriteItem_1, Me._mnuFavoriteItem_2, Me._mnuFavoriteItem_3, Me._mnuFavoriteItem_4, Me._mnuFavoriteItem_5, Me._mnuFavoriteItem_6, Me._mnuFavoriteItem_7, Me._mnuFavoriteItem_8, Me._mnuFavoriteItem_9, Me._mnuFavoriteItem_10, Me._mnuFavoriteItem_11, Me._mnuFavoriteItem_12, Me._mnuFavoriteItem_13, Me._mnuFavoriteItem_14, Me._mnuFavoriteItem_15, Me._mnuFavoriteItem_16, Me._mnuFavoriteItem_17, Me._mnuFavoriteItem_18, Me._mnuFavoriteItem_19, Me._mnuFavoriteItem_20, Me._mnuFavoriteItem_21, Me._mnuFavoriteItem_22, Me._mnuFavoriteItem_23, Me._mnuFavoriteItem_24, Me._mnuFavoriteItem_25, Me._mnuFavoriteItem_26, Me._mnuFavoriteItem_27, Me._mnuFavoriteItem_28, Me._mnuFavoriteItem_29, Me._mnuFavoriteItem_30})
        Me.mnuFavorites.Name = "mnuFavorites"
        Me.mnuFavorites.Size = New System.Drawing.Size(66, 20)
        Me.mnuFavorites.Text = "F&avorites"
        '
        'mnuAddToFavorites
        '
        Me.mnuAddToFavorites.Name = "mnuAddToFavorites"
        Me.mnuAddToFavorites.Size = New System.Drawing.Size(167, 22)
        Me.mnuAddToFavorites.Text = "&Add to favorites..."
        '
        'mnuDeleteFavorite
        '
        Me.mnuDeleteFavorite.Name = "mnuDeleteFavorite"
        Me.mnuDeleteFavorite.Size = New System.Drawing.Size(167, 22)
        Me.mnuDeleteFavorite.Text = "&Edit Favorites..."
        '
        'mnuDash3
        '
        Me.mnuDash3.Name = "mnuDash3"
        Me.mnuDash3.Size = New System.Drawing.Size(164, 6)
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuContents, Me.mnuQuickGuide, Me.mnuSpace2, Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuContents
        '
        Me.mnuContents.Name = "mnuContents"
        Me.mnuContents.Size = New System.Drawing.Size(220, 22)
        Me.mnuContents.Text = "&Online Documentation"
        '
        'mnuQuickGuide
        '
        Me.mnuQuickGuide.Name = "mnuQuickGuide"
        Me.mnuQuickGuide.Size = New System.Drawing.Size(220, 22)
        Me.mnuQuickGuide.Text = "&Quick Guide to Tracing SQL"
        '
        'mnuSpace2
        '
        Me.mnuSpace2.Name = "mnuSpace2"
        Me.mnuSpace2.Size = New System.Drawing.Size(217, 6)
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(220, 22)
        Me.mnuAbout.Text = "&About"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'dgTraceGrid
        '
        Me.dgTraceGrid.AllowUserToOrderColumns = True
        Me.dgTraceGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTraceGrid.ContextMenuStrip = Me.ColumnChooser
        Me.dgTraceGrid.Location = New System.Drawing.Point(5, 201)
        Me.dgTraceGrid.MultiSelect = False
        Me.dgTraceGrid.Name = "dgTraceGrid"
        Me.dgTraceGrid.ReadOnly = True
        Me.dgTraceGrid.Size = New System.Drawing.Size(316, 185)
        Me.dgTraceGrid.TabIndex = 31
        Me.dgTraceGrid.Visible = False
        '
        'ColumnChooser
        '
        Me.ColumnChooser.Name = "ColumnChooser"
        Me.ColumnChooser.Size = New System.Drawing.Size(61, 4)
        '
        'chkUpdatedRows
        '
        Me.chkUpdatedRows.AutoSize = True
        Me.chkUpdatedRows.Location = New System.Drawing.Point(13, 18)
        Me.chkUpdatedRows.Name = "chkUpdatedRows"
        Me.chkUpdatedRows.Size = New System.Drawing.Size(210, 18)
        Me.chkUpdatedRows.TabIndex = 32
        Me.chkUpdatedRows.Text = "Only show when rows were updated"
        Me.chkUpdatedRows.UseVisualStyleBackColor = True
        '
        'grpUpdRows
        '
        Me.grpUpdRows.Controls.Add(Me.chkUpdatedRows)
        Me.grpUpdRows.Location = New System.Drawing.Point(350, 103)
        Me.grpUpdRows.Name = "grpUpdRows"
        Me.grpUpdRows.Size = New System.Drawing.Size(322, 46)
        Me.grpUpdRows.TabIndex = 33
        Me.grpUpdRows.TabStop = False
        Me.grpUpdRows.Text = "Special App Engine Filters"
        '
        'ssStatusBar
        '
        Me.ssStatusBar.Location = New System.Drawing.Point(0, 420)
        Me.ssStatusBar.Name = "ssStatusBar"
        Me.ssStatusBar.Size = New System.Drawing.Size(721, 22)
        Me.ssStatusBar.TabIndex = 34
        Me.ssStatusBar.Text = "StatusStrip1"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(721, 442)
        Me.Controls.Add(Me.ssStatusBar)
        Me.Controls.Add(Me.dgTraceGrid)
        Me.Controls.Add(Me.grpUpdRows)
        Me.Controls.Add(Me.frmCustomFilt)
        Me.Controls.Add(Me._optViewOptions_0)
        Me.Controls.Add(Me.cmdLineDetail)
        Me.Controls.Add(Me.cmdLoadTrace)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(344, 208)
        Me.MaximumSize = New System.Drawing.Size(4000, 1200)
        Me.MinimumSize = New System.Drawing.Size(344, 437)
        Me.Name = "frmMain"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "GartaFen"
        Me.frmCustomFilt.ResumeLayout(False)
        Me.frmCustomFilt.PerformLayout()
        Me._optViewOptions_0.ResumeLayout(False)
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.dgTraceGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUpdRows.ResumeLayout(False)
        Me.grpUpdRows.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents cmnuCopyGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuCopyDistTable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dgTraceGrid As System.Windows.Forms.DataGridView
    Friend WithEvents btnTest As System.Windows.Forms.Button
    Friend WithEvents mnuReload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkRegEx As System.Windows.Forms.CheckBox
    Friend WithEvents cmdAdvanceBasic As System.Windows.Forms.Button
    Friend WithEvents mnuFormatSQL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnChooser As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents chkUpdatedRows As System.Windows.Forms.CheckBox
    Friend WithEvents grpUpdRows As System.Windows.Forms.GroupBox
    Friend WithEvents ssStatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents txtFilterText As System.Windows.Forms.ComboBox
End Class
