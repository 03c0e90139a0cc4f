' Options dialog that copies the shared AllSettings values into its controls on load, lets the
' user edit them across tabbed pages, and writes them back when Apply or OK passes validation.
' Settings are then saved through Settings.SaveSettings. Validate_Screen must succeed before
' AllSettings_Populate runs, because Populate converts the numeric boxes with CShort and relies on
' them holding positive values in Short range. Event handlers enable dependent inputs only while
' the option governing them is chosen, and they show help text in a shared description label. A
' separate command registers a file type in the registry and, after the user confirms each one,
' associates each listed trace extension with it.
Option Strict Off
Option Explicit On
Imports Microsoft.Win32

Friend Class frmToolsOptions
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shell event meaning file associations have changed; it is sent to SHChangeNotify after an
    ''' extension is registered so that Explorer refreshes icons and open commands.
    ''' </summary>
    Private Const SHCNE_ASSOCCHANGED As Integer = &H8000000
    ''' <summary>
    ''' With an association-changed event both item arguments are unused, so this flag only
    ''' describes the zero values passed with it.
    ''' </summary>
    Private Const SHCNF_IDLIST As Integer = 0

    Private Declare Function SHChangeNotify Lib "Shell32.dll" (ByVal wEventID As Integer, ByVal uFlags As UInteger, ByRef dwItem1 As IntPtr, ByRef dwItem2 As IntPtr) As Long

    ''' <summary>
    ''' Any state other than Unchecked, including Indeterminate, enables the separator box and its
    ''' label.
    ''' </summary>
    Private Sub chkCommentInsert_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCommentInsert.CheckStateChanged
        If chkCommentInsert.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            txtCommentChar.Enabled = False
            lblCommentChar.Enabled = False
        Else
            txtCommentChar.Enabled = True
            lblCommentChar.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Help text shown when focus enters the check box; the hover handlers further down set and
    ''' clear the same label.
    ''' </summary>
    Private Sub chkCommentInsert_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCommentInsert.Enter
        lblDescription.Text = "Checking this option activates commenting SQL INSERT statements.  On the right of each value to be inserted, a comment indicating the column to be inserted into will be displayed.  Very useful for large insert statements."
    End Sub

    ''' <summary>
    ''' Closing without AllSettings_Populate leaves AllSettings as it was; only chkDurationBelow has
    ''' already been saved, by its own handler.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Stores and saves without closing the dialog; nothing is stored when validation fails.
    ''' </summary>
    Private Sub cmdApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdApply.Click
        Dim bProceed As Boolean

        bProceed = Validate_Screen()

        If bProceed Then
            AllSettings_Populate()

            ' Save settings
            Settings.SaveSettings()
        End If

    End Sub

    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first failure, since every later check
    ''' is guarded by bProceed. The user therefore sees one message at a time, with the failing tab
    ''' selected and its field focused. Start and length boxes are checked only when their custom
    ''' option is in use, which matches the cases in which AllSettings_Populate converts them.
    ''' </summary>
    Private Function Validate_Screen() As Boolean
        Dim bProceed As Boolean

        bProceed = True

        If _optIDOpt_1.Checked Then
            If bProceed Then bProceed = Validate_PosNumeric(txtIDStart, 4)
            If bProceed Then bProceed = Validate_PosNumeric(txtIDLen, 4)
        End If

        If chkShowDuration.Checked And _optDurationOption_1.Checked Then
            If bProceed Then bProceed = Validate_PosNumeric(txtDurationStart, 4)
            If bProceed Then bProceed = Validate_PosNumeric(txtDurationLen, 4)
        End If

        ' The error tolerance is read back through CShort, and a value it refuses resets every
        ' setting.
        If bProceed Then bProceed = Validate_PosNumeric(txtErrorLines, 4)
        ' Tab index 1 holds the large-file size and the read-end amount; index 4 holds the ID,
        ' duration and error fields.
        If bProceed Then bProceed = Validate_PosNumeric(txtLargeFileSize, 1)
        If bProceed Then bProceed = Validate_PosNumeric(txtReadEndAmt, 1)

        If bProceed Then
            ' Because of Trim, a prefix made only of spaces counts as empty.
            If chkPrefixReport.Checked And Trim$(txtPrefixRepChar.Text) = "" Then
                MsgBox("Comment using what character?  Please specify in the box below the option.", MsgBoxStyle.OkOnly, "Please fix this...")
                tbsOptions.SelectedIndex = 2
                txtPrefixRepChar.Focus()
                bProceed = False
            End If
        End If

        Validate_Screen = bProceed

    End Function

    ''' <summary>
    ''' Passes text that IsNumeric accepts, that is at most Short.MaxValue (32767), and that
    ''' converts through CShort to more than zero. CShort rounds, so "0.4" becomes 0 and is refused,
    ''' while "12.6" becomes 13 and passes. "40000" fails the range check before CShort is reached.
    ''' </summary>
    Private Function Validate_PosNumeric(ByRef Field As TextBox, ByRef iTab As Short) As Boolean
        Dim strError As String = ""
        Dim bIsOk As Boolean
        Dim val As String

        bIsOk = True

        val = Field.Text

        If Not IsNumeric(val) Then
            bIsOk = False
            strError = "Please enter only numbers for this field."
        ElseIf CDbl(val) > Short.MaxValue Then
            bIsOk = False
            strError = "Enter a number no greater than " & Short.MaxValue & "."
        ElseIf CShort(val) <= 0 Then
            bIsOk = False
            strError = "Enter a number greater than 0."
        End If

        If Not bIsOk Then
            ' The tab is selected before Focus so that the field is on the visible page when it
            ' takes focus.
            tbsOptions.SelectedIndex = iTab
            Field.Focus()
            MsgBox(strError, MsgBoxStyle.OkOnly, "Please fix this...")
        End If

        Validate_PosNumeric = bIsOk

    End Function

    ''' <summary>
    ''' Copies every control value into AllSettings; it is called only after Validate_Screen has
    ''' returned True.
    ''' </summary>
    Private Sub AllSettings_Populate()

        ' Inserts tab
        ' --------------
        If _optInsertDisplay_0.Checked Then
            ' The grid display (option 0) is stored as 1 and the text display as 0;
            ' AllSettings_ToScreen reads 1 back as grid and any other value as text.
            AllSettings.iInsertGrid = 1
        Else
            AllSettings.iInsertGrid = 0
        End If

        ' The CheckState is stored as its number: Unchecked is 0 and Checked is 1.
        AllSettings.iInsComment = chkCommentInsert.CheckState
        AllSettings.strInsChar = txtCommentChar.Text

        ' Files tab
        ' --------------
        If _optIDOpt_0.Checked Then
            ' If none of the three ID options is checked, the stored value is left unchanged.
            AllSettings.txtStatementIDOpt = OPT_AUTO_DETERMINE
        ElseIf _optIDOpt_1.Checked Then
            AllSettings.txtStatementIDOpt = OPT_CUSTOM
        ElseIf _optIDOpt_2.Checked Then
            AllSettings.txtStatementIDOpt = OPT_LINE_NUMBER
        End If

        If _optTraceDirOption_0.Checked Then
            AllSettings.txtTraceDirOption = 0
        ElseIf _optTraceDirOption_1.Checked Then
            AllSettings.txtTraceDirOption = 1
        End If

        If _optDurationOption_0.Checked Then
            AllSettings.txtDurationOpt = OPT_AUTO_DETERMINE
        ElseIf _optDurationOption_1.Checked Then
            AllSettings.txtDurationOpt = OPT_CUSTOM
        End If

        ' SQL Reports tab
        ' --------------
        AllSettings.txtRepFileType = txtRepFileType.Text
        AllSettings.txtPrefixReport = chkPrefixReport.CheckState
        AllSettings.txtPrefixRepChar = txtPrefixRepChar.Text
        ' Checked (1) times -1 gives -1, the numeric value of VB True, and Unchecked stays 0.
        ' AllSettings_ToScreen multiplies by -1 again to get the check state back.
        AllSettings.bRepCobolIdent = chkUseCobolIdent.CheckState * -1
        AllSettings.bRepSQLBeginOpt = chkUseSQLStart.CheckState * -1
        AllSettings.txtRepSQLBeginChar = txtSQLBegin.Text
        AllSettings.bRepSQLTermOpt = chkUseSQLTerm.CheckState * -1
        AllSettings.txtRepSQLTermChar = txtSQLTerminator.Text

        ' Advanced Tab
        ' --------------
        AllSettings.txtAskOpenTrace = chkAskOpenTrace.CheckState
        AllSettings.txtTraceDirSpecify = txtTraceDirSpecify.Text
        AllSettings.txtTraceFileTypes = txtTraceFileTypes.Text
        ' Both of these are stored as text; Validate_Screen has already confirmed that they hold
        ' positive numbers.
        AllSettings.txtLargeFileSize = txtLargeFileSize.Text
        AllSettings.txtReadEndAmt = txtReadEndAmt.Text
        AllSettings.txtNoPromptSmallFiles = chkNoPromptSmallFiles.CheckState

        ' Only the boxes that Validate_Screen checked are stored; the others keep their values.
        If _optIDOpt_1.Checked Then
            AllSettings.iStatementIDStart = CShort(txtIDStart.Text)
            AllSettings.iStatementIDLen = CShort(txtIDLen.Text)
        End If
        If chkShowDuration.Checked And _optDurationOption_1.Checked Then
            AllSettings.iDurationStart = CShort(txtDurationStart.Text)
            AllSettings.iDurationLen = CShort(txtDurationLen.Text)
        End If

        ' The show-duration state is stored whether or not the duration start and length were
        ' updated above.
        AllSettings.txtShowDuration = chkShowDuration.CheckState

        AllSettings.txtErrorLines = txtErrorLines.Text

        AllSettings.txtTextEditor = lblTextEditor.Text

        AllSettings.txtUseMouseWheel = chkUseMouseWheel.CheckState
        AllSettings.txtUsePageUpDown = chkUsePageUpDown.CheckState

        ' This setting is also written here, although chkDurationBelow_CheckedChanged has already
        ' saved it on every toggle.
        My.Settings.DurationBelow = chkDurationBelow.Checked


    End Sub

    ''' <summary>
    ''' Does the same as Apply but also closes; on failure the dialog stays open with the faulty
    ''' field focused.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim bProceed As Boolean

        bProceed = Validate_Screen()

        If bProceed Then
            AllSettings_Populate()

            ' Save settings
            Settings.SaveSettings()

            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The duration start and length boxes are usable only while the custom duration option is
    ''' selected.
    ''' </summary>
    Private Sub optDurationOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optDurationOption_0.CheckedChanged, _optDurationOption_1.CheckedChanged
        If _optDurationOption_1.Checked Then
            txtDurationStart.Enabled = True
            txtDurationLen.Enabled = True
        Else
            txtDurationStart.Enabled = False
            txtDurationLen.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Enables the ID start and length boxes only for the custom option. _optIDOpt_1_CheckedChanged
    ''' handles the same event and sets the same state, so both handlers run and agree.
    ''' </summary>
    Private Sub optIDOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optIDOpt_0.CheckedChanged, _optIDOpt_1.CheckedChanged, _optIDOpt_2.CheckedChanged
        If _optIDOpt_1.Checked Then
            txtIDStart.Enabled = True
            txtIDLen.Enabled = True
        Else
            txtIDStart.Enabled = False
            txtIDLen.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' eventSender tells the two option buttons apart, because one handler serves both.
    ''' </summary>
    Private Sub optInsertDisplay_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optInsertDisplay_0.Enter, _optInsertDisplay_1.Enter
        If eventSender Is _optInsertDisplay_0 Then
            lblDescription.Text = "This display provides a two-column grid, with the column name on the left, and the value to be inserted on the right.  This view will be provided for insert statements not involving subqueries."
        Else
            lblDescription.Text = "Formats all insert statements as text, just as other SQL statements in the file.  This provides the ability to directly execute the SQL statement against the database. "
        End If
    End Sub


    Private Sub txtCommentChar_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCommentChar.Enter
        lblDescription.Text = "Type the text to separate actual SQL text from the comment (the column name).  This text is only important if you intend to execute the SQL directly against the database.  The comment text is not limited to one character."
    End Sub

    ''' <summary>
    ''' Sizes the form so that the tab control and the Apply button fit, with margins of 10 and 40,
    ''' and then fills the controls from AllSettings.
    ''' </summary>
    Private Sub frmToolsOptions_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim mwidth As Short
        Dim mheight As Short

        ' Determine widths
        mwidth = tbsOptions.Left + tbsOptions.Width + 10
        mheight = cmdApply.Top + cmdApply.Height + 40

        ' Set form width
        Me.Width = mwidth
        Me.Height = mheight

        AllSettings_ToScreen()

        ' When the report options form is open, the dialog starts on tab index 2, the page that
        ' Validate_Screen uses for the report prefix character.
        If frmReportOptions.Visible = True Then
            tbsOptions.SelectedIndex = 2
        End If
        tbsOptions.Select()


    End Sub

    ''' <summary>
    ''' Copies AllSettings into the controls. Checking option buttons here fires their
    ''' CheckedChanged handlers, which enable or disable the start and length boxes as a side
    ''' effect.
    ''' </summary>
    Private Sub AllSettings_ToScreen()

        ' The text must be set before the checkbox. A non-blank comment string fires
        ' txtCommentChar_TextChanged and turns the box on, so the saved state is put after it.
        txtCommentChar.Text = AllSettings.strInsChar
        chkCommentInsert.CheckState = AllSettings.iInsComment

        If AllSettings.iInsertGrid = 1 Then
            _optInsertDisplay_0.Checked = True
        Else
            _optInsertDisplay_1.Checked = True
        End If

        If AllSettings.txtTraceDirOption = 1 Then
            _optTraceDirOption_1.Checked = True
        Else
            _optTraceDirOption_0.Checked = True
        End If


        ' A value that matches no case leaves all three ID options as the designer set them.
        Select Case AllSettings.txtStatementIDOpt
            Case OPT_AUTO_DETERMINE
                _optIDOpt_0.Checked = True
            Case OPT_CUSTOM
                _optIDOpt_1.Checked = True
            Case OPT_LINE_NUMBER
                _optIDOpt_2.Checked = True
        End Select

        ' Any value other than OPT_CUSTOM is shown as automatic.
        If AllSettings.txtDurationOpt = OPT_CUSTOM Then
            _optDurationOption_1.Checked = True
        Else
            _optDurationOption_0.Checked = True
        End If

        ' SQL Reports
        '--------------
        txtRepFileType.Text = AllSettings.txtRepFileType
        ' The same order applies here: non-blank prefix text checks chkPrefixReport.
        txtPrefixRepChar.Text = AllSettings.txtPrefixRepChar
        chkPrefixReport.CheckState = CShort(AllSettings.txtPrefixReport)
        ' This reverses the conversion in AllSettings_Populate: -1 times -1 gives 1, which is
        ' Checked, and 0 stays Unchecked.
        chkUseCobolIdent.CheckState = AllSettings.bRepCobolIdent * -1
        chkUseSQLStart.CheckState = AllSettings.bRepSQLBeginOpt * -1
        txtSQLBegin.Text = AllSettings.txtRepSQLBeginChar
        chkUseSQLTerm.CheckState = AllSettings.bRepSQLTermOpt * -1
        txtSQLTerminator.Text = AllSettings.txtRepSQLTermChar

        ' Advanced tab
        ' -------------
        chkAskOpenTrace.CheckState = CShort(AllSettings.txtAskOpenTrace)
        txtTraceDirSpecify.Text = AllSettings.txtTraceDirSpecify
        txtTraceFileTypes.Text = AllSettings.txtTraceFileTypes
        txtLargeFileSize.Text = AllSettings.txtLargeFileSize
        txtReadEndAmt.Text = AllSettings.txtReadEndAmt
        chkNoPromptSmallFiles.CheckState = CShort(AllSettings.txtNoPromptSmallFiles)

        ' The start and length boxes are filled even when their option is not custom, so switching
        ' to custom shows the last stored numbers.
        txtIDStart.Text = CStr(AllSettings.iStatementIDStart)
        txtIDLen.Text = CStr(AllSettings.iStatementIDLen)
        txtDurationStart.Text = CStr(AllSettings.iDurationStart)
        txtDurationLen.Text = CStr(AllSettings.iDurationLen)

        chkShowDuration.CheckState = CShort(AllSettings.txtShowDuration)

        txtErrorLines.Text = AllSettings.txtErrorLines

        lblTextEditor.Text = AllSettings.txtTextEditor

        ' Applied explicitly because chkShowDuration_CheckedChanged runs only when the state
        ' changes. Checking _optDurationOption_1 above will already have enabled the duration
        ' boxes, whatever chkShowDuration holds.
        If chkShowDuration.Checked = True Then
            _optDurationOption_0.Enabled = True
            _optDurationOption_1.Enabled = True
        Else
            _optDurationOption_0.Enabled = False
            _optDurationOption_1.Enabled = False
            txtDurationStart.Enabled = False
            txtDurationLen.Enabled = False
        End If

        chkUseMouseWheel.CheckState = CShort(AllSettings.txtUseMouseWheel)
        chkUsePageUpDown.CheckState = CShort(AllSettings.txtUsePageUpDown)

        ' When the value differs, this fires chkDurationBelow_CheckedChanged, which saves
        ' My.Settings at once.
        chkDurationBelow.Checked = My.Settings.DurationBelow


    End Sub

	''' <summary>
	''' Hover sets the description and MouseLeave clears it, so the label is blank whenever the
	''' pointer is off the control.
	''' </summary>
	Private Sub chkCommentInsert_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCommentInsert.MouseHover
		lblDescription.Text = "Type the text to separate actual SQL text from the comment (the column name).  This text is only important if you intend to execute the SQL directly against the database.  The comment text is not limited to one character."
	End Sub
	
	Private Sub chkCommentInsert_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCommentInsert.MouseLeave
		lblDescription.Text = ""
	End Sub
	
    Private Sub txtCommentChar_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCommentChar.MouseEnter
        lblDescription.Text = "Type the text to separate actual SQL text from the comment (the column name).  This text is only important if you intend to execute the SQL directly against the database.  The comment text is not limited to one character."
    End Sub

    Private Sub txtCommentChar_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCommentChar.MouseLeave
        lblDescription.Text = ""
    End Sub


    ''' <summary>
    ''' The same hover-and-clear pattern for the two display options, using the same text as their
    ''' Enter handler.
    ''' </summary>
    Private Sub _optInsertDisplay_0_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optInsertDisplay_0.MouseEnter
        lblDescription.Text = "This display provides a two-column grid, with the column name on the left, and the value to be inserted on the right.  This view will be provided for insert statements not involving subqueries."
    End Sub

    Private Sub _optInsertDisplay_0_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optInsertDisplay_0.MouseLeave
        lblDescription.Text = ""
    End Sub

    Private Sub _optInsertDisplay_1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optInsertDisplay_1.MouseEnter
        lblDescription.Text = "Formats all insert statements as text, just as other SQL statements in the file.  This provides the ability to directly execute the SQL statement against the database. "
    End Sub

    Private Sub _optInsertDisplay_1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optInsertDisplay_1.MouseLeave
        lblDescription.Text = ""
    End Sub


    ''' <summary>
    ''' Handles the same event as optIDOpt_CheckedChanged and sets the same enabled state.
    ''' </summary>
    Private Sub _optIDOpt_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optIDOpt_1.CheckedChanged
        If _optIDOpt_1.Checked Then
            txtIDStart.Enabled = True
            txtIDLen.Enabled = True
        Else
            txtIDStart.Enabled = False
            txtIDLen.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Handles the same event as optDurationOption_CheckedChanged and sets the same enabled state.
    ''' </summary>
    Private Sub _optDurationOption_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optDurationOption_1.CheckedChanged
        If _optDurationOption_1.Checked Then
            txtDurationStart.Enabled = True
            txtDurationLen.Enabled = True
        Else
            txtDurationStart.Enabled = False
            txtDurationLen.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Turning durations on re-enables both duration options, but it enables the start and length
    ''' boxes only when the custom option is selected; turning durations off disables all four.
    ''' </summary>
    Private Sub chkShowDuration_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowDuration.CheckedChanged
        If chkShowDuration.Checked Then
            _optDurationOption_0.Enabled = True
            _optDurationOption_1.Enabled = True
            If _optDurationOption_1.Checked Then
                txtDurationStart.Enabled = True
                txtDurationLen.Enabled = True
            End If
        Else
            _optDurationOption_0.Enabled = False
            _optDurationOption_1.Enabled = False
            txtDurationStart.Enabled = False
            txtDurationLen.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Writes a file type key under HKEY_CLASSES_ROOT with a display name, an Open verb that runs
    ''' the application with the file path, Open as the default verb, and an icon from the
    ''' application folder. CreateSubKey opens a key that already exists, so running this again
    ''' overwrites the values.
    ''' </summary>
    Private Sub CreateFileType(ByVal strFileType As String, ByVal strFileDescription As String, ByVal strIconFile As String)
        Dim regClassesRoot As RegistryKey
        Dim regTEMP As RegistryKey
        Dim strCommand As String

        ' The executable is expected in the application's own folder.
        strCommand = My.Application.Info.DirectoryPath & "\GartaFen.exe"

        regClassesRoot = Registry.ClassesRoot

        regTEMP = regClassesRoot.CreateSubKey(strFileType)
        regTEMP.SetValue("", "GartaFen File")
        regTEMP.Close()

        ' Bind to the GartaFen application
        regTEMP = regClassesRoot. _
                  OpenSubKey(strFileType, True). _
                  CreateSubKey("Shell"). _
                  CreateSubKey("Open"). _
                  CreateSubKey("command")
        ' Both the exe path and %1 are quoted so paths with spaces survive, e.g. "<app
        ' dir>\GartaFen.exe" "%1".
        regTEMP.SetValue("", """" & strCommand & """" & " ""%1""")
        regTEMP.Close()

        ' The default value of Shell names the verb that Explorer runs on a double-click.
        regTEMP = regClassesRoot.OpenSubKey(strFileType, True).OpenSubKey("Shell", True)
        regTEMP.SetValue("", "Open")
        regTEMP.Close()

        regTEMP = regClassesRoot.OpenSubKey(strFileType, True).CreateSubKey("DefaultIcon")
        ' The icon file is taken from the application folder, next to the executable.
        regTEMP.SetValue("", My.Application.Info.DirectoryPath & "\" & strIconFile)
        regTEMP.Close()

    End Sub

    ''' <summary>
    ''' Points an extension key such as ".trc" at the file type through its default value, then
    ''' tells the shell that associations changed.
    ''' </summary>
    Private Sub CreateFileAssociation(ByVal strExtension As String, ByVal strFileType As String)
        Dim regClassesRoot As RegistryKey
        Dim regTEMP As RegistryKey

        regClassesRoot = Registry.ClassesRoot
        regTEMP = regClassesRoot.CreateSubKey(strExtension)
        regTEMP.SetValue("", strFileType)
        regTEMP.Close()

        SHChangeNotify(SHCNE_ASSOCCHANGED, SHCNF_IDLIST, 0, 0)

    End Sub

    ''' <summary>
    ''' Removes the first semicolon-separated entry from strExtension, which is passed ByRef, and
    ''' returns it with a leading dot; the caller loops until "" comes back. For example, "*.trc;
    ''' *.log" gives iPos 6, the entry "*.trc" and the remainder " *.log", which is trimmed on the
    ''' next call. An entry with no characters that OnlyAlphabetics keeps returns just ".", which is
    ''' not empty.
    ''' </summary>
    Private Function GetNextExtension(ByRef strExtension As String) As String
        Dim iPos As Integer
        Dim strTemp As String


        strExtension = Trim(strExtension)
        If Len(strExtension) = 0 Then
            GetNextExtension = ""
            Exit Function
        End If

        iPos = InStr(strExtension, ";", CompareMethod.Text)
        If iPos = 0 Then
            strTemp = strExtension
            strExtension = ""
        Else
            strTemp = Mid$(strExtension, 1, iPos - 1)
            strExtension = Mid$(strExtension, iPos + 1)
        End If

        strTemp = Me.OnlyAlphabetics(strTemp)

        strTemp = "." & strTemp

        GetNextExtension = strTemp

    End Function

    ''' <summary>
    ''' Builds the result one character at a time, keeping only those that TraceParser.IsAlphabetic
    ''' accepts; empty input gives "".
    ''' </summary>
    Public Function OnlyAlphabetics(ByRef strInputString As String) As String
        Dim iCounter As Integer
        Dim strTemp As String
        Dim strOutput As String

        strOutput = ""
        For iCounter = 1 To Len(strInputString)
            strTemp = Mid$(strInputString, iCounter, 1)
            If TraceParser.IsAlphabetic(strTemp) Then
                strOutput = strOutput & strTemp
            End If
        Next iCounter

        OnlyAlphabetics = strOutput

    End Function

    ''' <summary>
    ''' Always registers the file type first, then asks about each extension in txtTraceFileTypes.
    ''' Yes registers and records the extension, No skips it, and Cancel stops the loop.
    ''' </summary>
    Private Sub cmdAssociate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAssociate.Click
        Dim response As Integer
        Dim iStartLen As Integer
        Dim strExtension As String
        Dim strExtHold As String
        Dim strExtensionFile As String
        Dim strFileType As String
        Dim strFileDescription As String
        Dim strIconFile As String
        Dim strTemp As String

        iStartLen = 0

        ' Create file type
        strFileType = "GartaFen.1"
        strFileDescription = "GartaFen File"
        strIconFile = "PTIcons.ico"

        CreateFileType(strFileType, strFileDescription, strIconFile)

        ' Create associations
        strExtension = txtTraceFileTypes.Text
        strTemp = GetNextExtension(strExtension)

        strExtHold = ""

        Do While Len(strTemp) > 0
            strExtensionFile = "Are you sure you want to associate all files with the extension " & _
                               strTemp & " to " & My.Application.Info.Title & "?"
            response = MsgBox(strExtensionFile, MsgBoxStyle.YesNoCancel, "Register " & strTemp & "?")
            If response = MsgBoxResult.Yes Then
                CreateFileAssociation(strTemp, strFileType)
                ' Accepted extensions are collected as "; *.ext" pieces, and the leading separator
                ' is stripped after the loop.
                strExtHold = strExtHold & "; *" & strTemp
                iStartLen = iStartLen + 1
            End If
            If response = MsgBoxResult.Cancel Then
                Exit Do
            End If
            strTemp = GetNextExtension(strExtension)
        Loop

        If Mid$(strExtHold, 1, 2) = "; " Then
            strExtHold = Mid$(strExtHold, 3)
        End If
        ' The box is replaced by the accepted extensions only, so declined entries and those after
        ' Cancel are dropped. For example, "*.trc; *.log" answered Yes then No leaves "*.trc", and
        ' accepting none leaves the box empty. AllSettings picks this up only on Apply or OK.
        txtTraceFileTypes.Text = strExtHold

        ' Show that all actions are completed
        If iStartLen > 0 Then
            strExtensionFile = "The following " & CStr(iStartLen) & _
                                " extension(s) have been associated with GartaFen: " & _
                                strExtHold
            MsgBox(strExtensionFile, MsgBoxStyle.OkOnly, "File types associated: " & CStr(iStartLen))
        End If

    End Sub

    ''' <summary>
    ''' Opens the file dialog in the folder of the current editor path and stores the chosen path in
    ''' lblTextEditor.
    ''' </summary>
    Private Sub cmdChooseEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChooseEditor.Click

        comdlgTextEditor.Filter = "Executable Files (*.exe)|*.exe|All Files (*.*)|*.*"
        comdlgTextEditor.InitialDirectory = TraceParser.FilePath_Get(lblTextEditor.Text)
        comdlgTextEditor.FilterIndex = 1
        comdlgTextEditor.Title = "Select program to view trace files..."
        comdlgTextEditor.FileName = ""
        Dim iReturnValue As Short = comdlgTextEditor.ShowDialog()
        ' Cancelling the dialog leaves the previous editor path in place.
        If iReturnValue = System.Windows.Forms.DialogResult.OK Then
            lblTextEditor.Text = comdlgTextEditor.FileName
        End If

    End Sub

    ''' <summary>
    ''' Typing non-blank text turns the prefix option on; clearing the text never turns it off.
    ''' </summary>
    Private Sub txtPrefixRepChar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrefixRepChar.TextChanged
        If Trim$(txtPrefixRepChar.Text) <> "" Then
            chkPrefixReport.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Non-blank comment text turns insert commenting on; blank text leaves the check box as it is.
    ''' </summary>
    Private Sub txtCommentChar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCommentChar.TextChanged
        If Trim$(txtCommentChar.Text) <> "" Then
            chkCommentInsert.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' This option is saved at once on each change, unlike the other options, so Cancel does not
    ''' undo it.
    ''' </summary>
    Private Sub chkDurationBelow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDurationBelow.CheckedChanged
        ' Save change
        My.Settings.DurationBelow = chkDurationBelow.Checked
        My.Settings.Save()
    End Sub
End Class
