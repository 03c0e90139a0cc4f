Option Strict Off
Option Explicit On

Public Class frmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Stays False until Load finishes, so the CheckedChanged events fired while saved settings are
    ''' put on the checkboxes do not save settings or fill the grid before a file is open.
    ''' </summary>
    Private bFormLoaded As Boolean
    ' Turns False if data file throws an exception
    Private bTraceFileValid As Boolean
    Private iFilterCheck As Short
    Private strFilterText As String
    Private strLastGoodFilename As String
    Public HiddenTables As Collection
    Private clickedCell As DataGridViewCell
    Private clickedHeader As Boolean
    Public StatusBar As TraceStatus

    ''' <summary>
    ''' Maps 1 to 8 onto the checkboxes: 1 to 4 are INSERT, UPDATE, SELECT and DELETE for system
    ''' tables, and 5 to 8 are the same for application tables. Any other index returns box 1.
    ''' </summary>
    Public Function chkSQLViews(ByRef Index As Integer) As CheckBox
        Dim functionReturnValue As CheckBox = _chkSQLViews_1

        Select Case Index
            Case 1
                functionReturnValue = _chkSQLViews_1
            Case 2
                functionReturnValue = _chkSQLViews_2
            Case 3
                functionReturnValue = _chkSQLViews_3
            Case 4
                functionReturnValue = _chkSQLViews_4
            Case 5
                functionReturnValue = _chkSQLViews_5
            Case 6
                functionReturnValue = _chkSQLViews_6
            Case 7
                functionReturnValue = _chkSQLViews_7
            Case 8
                functionReturnValue = _chkSQLViews_8
        End Select
        Return functionReturnValue
    End Function

    Private Sub Reset_Trace_File()

        ' Any failure in either branch lands on bummer and shows the delete message, even for
        ' option 1. In that case SaveSettings is skipped.
        On Error GoTo bummer

        frmResetOptions.ShowDialog()

        Select Case giAnswer

            Case 0  ' Delete trace file
                Kill(AllSettings.strTraceFilename)

                ' Create new file
                Dim iFile As Short
                ' Opening for Output creates a zero-length file at the same path, and closing it
                ' at once leaves an empty trace for LoadTraceFile to read.
                iFile = FreeFile()
                FileOpen(iFile, AllSettings.strTraceFilename, OpenMode.Output, OpenAccess.Default, OpenShare.Shared)
                FileClose(iFile)

                ' Update based on file
                CurrentFile.LoadTraceFile(TraceFile.LoadAction.LoadNew)


            Case 1  ' Reset registry settings, but don't delete the file
                ' Could possibly be launched on a read only file, or on a file from offsite.
                ' This option will allow the user to essentially lose the old trace info but keep the file.
                ' Effectively, it resets last save pointer to end of file, which means that no lines will be marked as NEW.
                AllSettings.lLastSavePos = AllSettings.lFileEnd

                ' RecentFiles holds four slots, 0 to 3. Names are compared without regard to case,
                ' so paths that differ only in case match.
                For x As Short = 0 To 3
                    If UCase(AllSettings.strTraceFilename) = UCase(RecentFiles(x).strFileName) Then
                        RecentFiles(x).lLastSavePos = AllSettings.lLastSavePos
                    End If
                Next

                Settings.RecentFiles_Add(AllSettings.strTraceFilename, AllSettings.lLastSavePos)

            Case Else

                ' Do nothing - cancelled

        End Select

        ' ---------------------------------------------------------------------------------
        '                                   FILE MAINTENANCE

        Settings.SaveSettings()

        Exit Sub

bummer:

        MsgBox("Error Deleting File..." & Chr(13) & "Error: " & Err.Description)

    End Sub

    Private Sub chkUseFilter_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkUseFilter.CheckStateChanged
        ' Any state other than Unchecked enables the filter. Checking only enables the controls;
        ' the filter applies on Apply. Unchecking drops it and refills at once.
        If chkUseFilter.CheckState Then
            cmdApplyFilter.Enabled = True
            txtFilterText.Enabled = True
            txtFilterText.Focus()
            txtFilterText.SelectionStart = 0
            txtFilterText.SelectionLength = Len(txtFilterText.Text)
            lblText.Enabled = True
        Else
            cmdApplyFilter.Enabled = False
            txtFilterText.Enabled = False
            lblText.Enabled = False
            AllSettings.Filtered = False
            grdTraceData.PopulateTraceGrid()
        End If
    End Sub

    Private Sub cmdApplyFilter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdApplyFilter.Click
        AllSettings.Filtered = True
        AllSettings.FilterText = txtFilterText.Text
        ' Each distinct text, empty text included, goes into the drop-down history once, matched
        ' exactly.
        If Not txtFilterText.Items.Contains(txtFilterText.Text) Then
            txtFilterText.Items.Add(txtFilterText.Text)
        End If
        grdTraceData.PopulateTraceGrid()
    End Sub

    Private Sub GetFilename()

        Dim frmDialogForm As New FileDialog(FileDialog.Action.OpenTraceFile, "Choose a valid online or batch trace file...")

        ' Settings are saved below even when the dialog is cancelled.
        If frmDialogForm.bGotFile Then
            AllSettings.strTraceFilename = frmDialogForm.FileName
            CurrentFile.LoadTraceFile(TraceFile.LoadAction.LoadNew)
        End If

        Settings.SaveSettings()

    End Sub

    Private Sub cmdLineDetail_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLineDetail.Click
        ShowSQLDetail()

    End Sub

    Private Sub cmdLoadTrace_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLoadTrace.Click
        CurrentFile.LoadTraceFile(TraceFile.LoadAction.Refresh)

    End Sub

    Private Sub frmMain_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' Re-shows the waiting form only when it is already up. A hidden one stays hidden.
        If frmWaiting.Visible Then
            frmWaiting.Show()
        End If
    End Sub

    Private Sub frmMain_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        ' Modifier bits sit above the key code: Shift &H10000, Control &H20000 and Alt &H40000
        ' divide down to 1, 2 and 4. Ctrl+R therefore gives KeyCode R with Shift = 2, while
        ' Ctrl+Shift+R gives 3 and is ignored.
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Dim iAnswer As Short

        If KeyCode = System.Windows.Forms.Keys.Home Then
            grdTraceData.CurrentRow = 0
        End If

        If KeyCode = System.Windows.Forms.Keys.End Then
            grdTraceData.CurrentRow = grdTraceData.Rows - 1
        End If

        If KeyCode = System.Windows.Forms.Keys.Escape Then
            Me.WindowState = FormWindowState.Minimized
        End If

        If KeyCode = System.Windows.Forms.Keys.F5 Then
            ' cmdLoadTrace is disabled until a file is shown, so F5 does nothing before then.
            If cmdLoadTrace.Enabled = True Then
                cmdLoadTrace_Click(cmdLoadTrace, New System.EventArgs())
            End If
        End If

        ' Detail / Filter
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            ' Stops the Enter from also reaching the focused control.
            eventArgs.SuppressKeyPress = True
            If txtFilterText.Focused Then
                cmdApplyFilter_Click(eventSender, eventArgs)
            Else
                cmdLineDetail_Click(eventSender, eventArgs)
            End If
        End If

        ' Reset to Defaults
        If KeyCode = System.Windows.Forms.Keys.R And Shift = 2 Then   ' <-- Ctrl+R
            ' End below stops the process at once, so nothing after this line runs.
            iAnswer = MsgBox("Reset registry?", MsgBoxStyle.YesNo, "Clear GartaFen Registry")
            If iAnswer = vbYes Then
                Settings.CreateDefaults()
                MsgBox("Registry entries deleted and reset to defaults.  You must exit to complete this.  Restart GartaFen after clicking OK.", , "Done!")
                End
            End If
        End If

    End Sub

    Private Sub frmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim tmpFileName As String
        Dim strCommandLineFile As String = ""

        ' ---------------------------------------------------------------------------------
        '                                   GRAB COMMAND LINE AND SAVED FILE NAME
        '
        ' Assume user clicked on the exe to create a new instance on GartaFen.
        '
        CurrentFile = New TraceFile
        Dim strFileTitle As String

        ' Initialize new objects
        ' Instantiate all of the required objects before actually doing anything
        ' to instantiate the various collections and interface classes.  Need
        ' to do this because different objects have events that are watched by
        ' other objects that must be instantiated already but will not be if
        ' this is not done.
        '
        ' For example, the Tools, Options dialog can change the selected customer
        ' which results in a customer change event that must be watched by the
        ' grid so columns get rebuilt.  If this occurs on startup, it messes up
        ' the default width.  By instantiating everything up front, the grid is
        ' already built and ready to rock and roll so the user's selection does
        ' no harm.  Ss a side issue, this also fixed the annoying repeating
        ' message that was seen earlier on in the startup - the message that
        ' would pop saying "Retrieving Tables from Database" each and every time.
        '
        grdTraceData = New TraceGridMain(dgTraceGrid)
        CurrentFileData = New TraceData


        StatusBar = New TraceStatus(ssStatusBar)


        ' Load the form here to make sure the records read aren't impacted by a misprint of a control - a reset occurred
        ' to all controls during debug which effected this.  Was reading the trace records before dealing with the
        ' form controls.  Now starting to read after all controls are instantiated.

        bFormLoaded = False

        ' ---------------------------------------------------------------------------------
        '                                   SHOW SPLASH FORM
        gbLockSplashOpen = True
        TraceLicense = New License()

        If TraceLicense.IsTrialLicense Then
            frmSplash.Show()
            ' Spins the message loop until gbLockSplashOpen turns False. Something run from the
            ' splash has to clear it, or Load never goes on. The flag is set True above even when
            ' no splash is shown.
            Do While gbLockSplashOpen
                Application.DoEvents()
            Loop
        End If


        ' ---------------------------------------------------------------------------------
        '                                   LOAD SAVED INFO FROM REGISTRY
        '
        Settings = New TraceSettings()

        ' ---------------------------------------------------------------------------------
        '                                   SHOW DEFAULT SETTINGS ON SCREEN
        ' 
        ' Need to do this before opening the file.  Prevents annoying redraw with
        ' default columns after opening.
        MainElements_DefineDisplay()
        ViewAdvancedBasic(False)

        ' Shows the form before a file is loaded, so it is on screen during a long load.
        Me.Show()

        ' ---------------------------------------------------------------------------------
        '                             CHECK FOR WHAT WAS LOADED OR PASSED ON COMMAND LINE
        '                             Set last open path after that
        '
        strLastGoodFilename = ""
        ' Only a file passed on the command line is loaded here. With none, the saved name is only
        ' trimmed for a title and is then cleared below, because nothing has been loaded.
        tmpFileName = GetCommandLine()

        If tmpFileName <> "" Then
            AllSettings.strTraceFilename = tmpFileName
        End If

        If AllSettings.strTraceFilename <> "" Then

            ' Set filename on graphic header - don't do filter stuff
            ' If came in on lineinput, get path now
            If (tmpFileName = "") Then
                strFileTitle = TraceParser.FilePath_Lose(AllSettings.strTraceFilename)
            Else
                ' Check for a call with a specific /reset command
                If tmpFileName = "/reset" Then
                    Settings.CreateDefaults()
                    MsgBox("Registry entries deleted and reset to defaults.", , "Done!")
                    End
                End If

                ' Set last used path - Also formats the SQL text in the grid
                strCommandLineFile = AllSettings.strTraceFilename
                CurrentFile.LoadTraceFile(TraceFile.LoadAction.LoadNew)

            End If

        End If

        ' Set focus back - otherwise it gets impacted by the stuff above
        If Not CurrentFile.IsLoaded Then
            AllSettings.strTraceFilename = ""
            Me.Text = TraceLicense.sCaptionPrefix
        Else
            AllSettings.strTraceFilename = strCommandLineFile
            AllSettings.strLastOpenDir = TraceParser.FilePath_Get(AllSettings.strTraceFilename)
            Me.Text = TraceLicense.sCaptionPrefix & ": " & TraceParser.FilePath_Lose(AllSettings.strTraceFilename)
        End If

        ' ---------------------------------------------------------------------------------
        '                                   DONE
        bFormLoaded = True
        Settings.SaveSettings()

    End Sub

    Private Sub frmMain_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        UnloadAll()
    End Sub


    Private Sub dgTraceGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgTraceGrid.Click

    End Sub

    Private Sub grdTraceData_DblClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dgTraceGrid.DoubleClick
        ShowSQLDetail()
    End Sub


    ' ----------------------------------------------------------------------------------------------------------
    '                                           Menu Handlers
    '
    Public Sub mnuAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAbout.Click
        frmAbout.ShowDialog()
    End Sub

    Public Sub mnuAddToFavorites_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAddToFavorites.Click

        ' FAVORITES_MAX is the number of favorite menu items in the designer. Raising it needs more
        ' _mnuFavoriteItem_ items and more Handles entries.
        If AllSettings.iFavoriteCount >= FAVORITES_MAX Then
            If MsgBox("Sorry, no more than " & FAVORITES_MAX & " items can be added to the Favorites menu.  Please select ""Edit Favorites"" from the Favorites menu and delete some of your current items first.", MsgBoxStyle.OkOnly, "Too many favorites...") Then
                ' Handled....
            End If
        Else
            frmAddFavorite.Action = "ADD"
            frmAddFavorite.ShowDialog()
            Favorites_Update()
            Settings.SaveSettings()
        End If

    End Sub

    Public Sub mnuCreateFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCreateFile.Click
        frmReportOptions.ShowDialog()
    End Sub

    Public Sub mnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDelete.Click
        Reset_Trace_File()
    End Sub

    Public Sub mnuDeleteFavorite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDeleteFavorite.Click
        frmEditFavorites.ShowDialog()
    End Sub

    Public Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
        UnloadAll()
    End Sub

    Public Sub UnloadAll()

        ' If any forms are open, unload them. A closed form leaves OpenForms, so a copy is walked.
        Dim loadedForm As System.Windows.Forms.Form

        For Each loadedForm In New ArrayList(My.Application.OpenForms)
            loadedForm.Close()
        Next loadedForm

        End

    End Sub

    Public Sub mnuLast1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLast1.Click
        ' Recent menu items 1 to 4 read RecentFiles slots 0 to 3, and the 1-based menu position is
        ' passed on.
        AllSettings.strTraceFilename = RecentFiles(0).strFileName
        AllSettings.lLastSavePos = RecentFiles(0).lLastSavePos
        CurrentFile.LoadTraceFile(TraceFile.LoadAction.LoadRecent, 1)
    End Sub

    Public Sub mnuLast2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLast2.Click
        AllSettings.strTraceFilename = RecentFiles(1).strFileName
        AllSettings.lLastSavePos = RecentFiles(1).lLastSavePos
        CurrentFile.LoadTraceFile(TraceFile.LoadAction.LoadRecent, 2)
    End Sub

    Public Sub mnuLast3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLast3.Click
        AllSettings.strTraceFilename = RecentFiles(2).strFileName
        AllSettings.lLastSavePos = RecentFiles(2).lLastSavePos
        CurrentFile.LoadTraceFile(TraceFile.LoadAction.LoadRecent, 3)
    End Sub

    Public Sub mnuLast4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLast4.Click
        AllSettings.strTraceFilename = RecentFiles(3).strFileName
        AllSettings.lLastSavePos = RecentFiles(3).lLastSavePos
        CurrentFile.LoadTraceFile(TraceFile.LoadAction.LoadRecent, 4)
    End Sub


    Public Sub mnuOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOpen.Click
        GetFilename()
    End Sub

    Public Sub mnuViewTraceFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuViewTraceFile.Click
        Dim bIsSaveOK As Boolean
        Dim dRetVal As Double
        Dim strFileToView As String
        Dim nToMB As Integer = 5
        Dim nAns As MsgBoxResult = MsgBoxResult.Yes

        ' Open External Text Editor to View Trace
        If AllSettings.bPartialOpen Then
            ' A partly opened trace is first written to a fixed temp file, which is overwritten on
            ' every view.
            strFileToView = My.Computer.FileSystem.SpecialDirectories.Temp & "\" & "temp_trace.tmp"
            bIsSaveOK = SaveTraceFile(strFileToView)
            ' SaveTraceFile has shown its error, and a stale copy is not opened.
            If Not bIsSaveOK Then Exit Sub
        Else
            strFileToView = AllSettings.strTraceFilename
        End If

        ' 1024 * 1024 * 5 = 5242880 bytes. The warning is shown only when the editor path contains
        ' NOTEPAD.EXE in any case.
        If My.Computer.FileSystem.GetFileInfo(strFileToView).Length > 1024 * 1024 * nToMB AndAlso _
           AllSettings.txtTextEditor.ToUpper.Contains("NOTEPAD.EXE") Then
            nAns = MsgBox("Do you really want to open this file in Notepad?  This file is over " & nToMB & " MB.  It is recommended to use a more powerful text editor to open such large files." & vbLf & vbLf & "Define your default text editor by selecting Options from the Tools menu, and then selecting the Advanced tab.", MsgBoxStyle.YesNoCancel, "Are you sure?")
        End If

        ' nAns starts as Yes, so other editors and smaller files open without a prompt. No and
        ' Cancel both open nothing.
        If nAns = MsgBoxResult.Yes Then
            ' The file path is quoted so spaces in it survive the command line. An editor that is
            ' not there throws rather than returning 0.
            Try
                dRetVal = Shell(AllSettings.txtTextEditor & " """ & strFileToView & """", vbNormalFocus)
            Catch ex As IO.FileNotFoundException
                dRetVal = 0
            End Try
            If dRetVal = 0.0# Then MsgBox("Error opening your trace file in the specified viewer.")
        End If

    End Sub


    Public Sub mnuQuickGuide_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuQuickGuide.Click
        ExecuteLink("http://www.sqltools.example/support/doc/quick/")
    End Sub

    Public Sub mnuContents_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuContents.Click
        ExecuteLink("http://www.sqltools.example/support/")
    End Sub

    Public Sub mnuSaveAs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSaveAs.Click
        Dim strNewFileName As String = ""
        Dim frmTempForm As FileDialog
        Dim bSuccess As Boolean
        Dim iSavedKB As Integer


        frmTempForm = New FileDialog(FileDialog.Action.SaveTraceFile, "Save a copy of this trace file as...")

        strNewFileName = frmTempForm.FileName

        If frmTempForm.Response = DialogResult.OK Then
            bSuccess = SaveTraceFile(strNewFileName)
            If bSuccess Then
                ' A begin position of 1 means the whole file was loaded, since Seek positions
                ' start at 1. Otherwise only the loaded tail was copied.
                If Not AllSettings.lFileBegin = 1 Then
                    ' For example, lFileBegin 1048577 and lFileEnd 3145729 give 2097152 / 1024 =
                    ' 2048, shown as "2048K".
                    iSavedKB = (AllSettings.lFileEnd - AllSettings.lFileBegin) / 1024
                    MsgBox("Saved the last " & iSavedKB & "K of " & AllSettings.strTraceFilename & " as " & strNewFileName & ".")
                Else
                    MsgBox("A copy of your active trace file has been saved as " & strNewFileName & ".")
                End If

                AllSettings.strLastSaveDir = TraceParser.FilePath_Get(strNewFileName)
                ' The copy counts as saved, so the lines up to the end are no longer new. Slot 0
                ' of RecentFiles is taken to be the current file.
                AllSettings.lLastSavePos = AllSettings.lFileEnd
                RecentFiles(0).lLastSavePos = AllSettings.lFileEnd

                Settings.SaveSettings()
                Settings.RecentFiles_Add(strNewFileName, -1)
            End If
        End If

    End Sub


    Public Sub mnuSortTable_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Public Sub MainElements_DefineDisplay()

        chkSQLViews(1).CheckState = AllSettings.iSQLSystemInsert
        chkSQLViews(2).CheckState = AllSettings.iSQLSystemUpdate
        chkSQLViews(3).CheckState = AllSettings.iSQLSystemSelect
        chkSQLViews(4).CheckState = AllSettings.iSQLSystemDelete
        chkSQLViews(5).CheckState = AllSettings.iSQLAppInsert
        chkSQLViews(6).CheckState = AllSettings.iSQLAppUpdate
        chkSQLViews(7).CheckState = AllSettings.iSQLAppSelect
        chkSQLViews(8).CheckState = AllSettings.iSQLAppDelete

        DisableControls()

        txtFilterText.Enabled = False
        cmdApplyFilter.Enabled = False
        lblText.Enabled = False

        RecentFiles_UpdateMenu()
        Favorites_Update()
    End Sub

    Public Sub mnuToolsOptions_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuToolsOptions.Click
        Dim lastSettings As AppSettings = AllSettings
        frmToolsOptions.ShowDialog()
        ' Affects only how durations are shown, so refilling the grid is enough.
        If AllSettings.txtShowDuration <> lastSettings.txtShowDuration Then
            ' Change made to display duration in seconds or the full duration in microseconds
            grdTraceData.PopulateTraceGrid()
        End If
        ' These settings change how trace lines are parsed, so the file is reloaded rather than
        ' the grid only repainted. Nothing happens when no file is set.
        If AllSettings.iStatementIDStart <> lastSettings.iStatementIDStart _
        Or AllSettings.iStatementIDLen <> lastSettings.iStatementIDLen _
        Or AllSettings.iDurationStart <> lastSettings.iDurationStart _
        Or AllSettings.iDurationLen <> lastSettings.iDurationLen _
        Or AllSettings.txtDurationOpt <> lastSettings.txtDurationOpt _
        Or AllSettings.txtStatementIDOpt <> lastSettings.txtStatementIDOpt _
        Then
            ' Change made to trace file specifics.  If there's a trace file, then reload it.
            If AllSettings.strTraceFilename <> "" Then
                cmdLoadTrace_Click(cmdLoadTrace, New System.EventArgs)
            End If
        End If
    End Sub

    Private Sub txtFilterText_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        AcceptButton = cmdApplyFilter
    End Sub

    Public Sub RecentFiles_UpdateMenu()
        If RecentFiles(0).strFileName <> "" Then
            mnuLast1.Text = "&1 " & RecentFiles_TrimName(RecentFiles(0).strFileName)
            mnuLast1.Visible = True
        Else
            mnuLast1.Visible = False
        End If
        If RecentFiles(1).strFileName <> "" Then
            mnuLast2.Text = "&2 " & RecentFiles_TrimName(RecentFiles(1).strFileName)
            mnuLast2.Visible = True
        Else
            mnuLast2.Visible = False
        End If
        If RecentFiles(2).strFileName <> "" Then
            mnuLast3.Text = "&3 " & RecentFiles_TrimName(RecentFiles(2).strFileName)
            mnuLast3.Visible = True
        Else
            mnuLast3.Visible = False
        End If
        If RecentFiles(3).strFileName <> "" Then
            mnuLast4.Text = "&4 " & RecentFiles_TrimName(RecentFiles(3).strFileName)
            mnuLast4.Visible = True
        Else
            mnuLast4.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Paths over 35 characters become the first 3 characters, "...", and the last 32. For a
    ''' 50-character path, iStart = 19, and Mid takes characters 19 to 50, giving 38 characters in
    ''' all. Shorter names come back unchanged.
    ''' </summary>
    Public Function RecentFiles_TrimName(ByRef strFileName As String)

        Dim iStart, iLen As Short

        iLen = Len(strFileName)
        If iLen > PT_MAX_MNU_LEN Then
            iStart = iLen - 31
            iLen = 32
            RecentFiles_TrimName = Mid(strFileName, 1, 3) & "..." & Mid(strFileName, iStart, iLen)
        Else
            RecentFiles_TrimName = strFileName
        End If
    End Function

    Public Function mnuFavoriteItem(ByRef Index As Integer) As System.Windows.Forms.ToolStripMenuItem
        ' "##" gives "1" to "30" with no leading zero, which matches the designer names
        ' _mnuFavoriteItem_1 to _30. A name with no match yields Nothing.
        Dim itemName As String = "_mnuFavoriteItem_" & Trim(Index.ToString("##"))
        mnuFavoriteItem = Me.mnuFavorites.DropDownItems(itemName)
    End Function

    Public Sub Favorites_Update()
        Dim strOptName As String
        Dim strOptTypeAndNameValue As String
        Dim x As Integer
        Dim iCounter As Short
        Dim ff, fn, shorthand As String

        ' first add the numbers to the beginning of items 1-9.
        iCounter = 1

        ' Only the first 9 entries that are not "-" get the access keys &1 to &9. A "-" entry
        ' takes no number.
        For x = 1 To FAVORITES_MAX
            With Favorites(x)
                If x <= AllSettings.iFavoriteCount Then
                    If iCounter < 10 And Not .strDisplayAs = "-" Then
                        shorthand = "&" & iCounter & " "
                        mnuFavoriteItem(x).Text = shorthand & .strDisplayAs
                        iCounter = iCounter + 1
                    Else
                        mnuFavoriteItem(x).Text = .strDisplayAs

                    End If

                    mnuFavoriteItem(x).Enabled = .strDisplayAs <> "-"
                    mnuFavoriteItem(x).Visible = True

                    ' Save to registry.  Don't bother checking for any
                    ' with more than 30 - they get thrown away when loaded.
                    ' Only care about the type and name;  on loading, the saved
                    ' location is re-substituted to reflect the actual DB.
                    '
                    ff = ("F" & x.ToString("00"))
                    fn = ff & "TypeAndName"
                    strOptTypeAndNameValue = .iFavoriteType & "-" & .strDisplayAs
                    strOptName = ff & "Location"

                    SaveSetting("PSTrace", "Favorites", fn, strOptTypeAndNameValue)
                    SaveSetting("PSTrace", "Favorites", strOptName, .strLocation)
                Else
                    ' Anything getting turned off beyond the total number 
                    ' can be set as not visible.
                    mnuFavoriteItem(x).Visible = False
                End If
            End With
        Next

        SaveSetting("PSTrace", "General", "FavoriteCount", CStr(AllSettings.iFavoriteCount))

        If AllSettings.iFavoriteCount < 1 Then
            Me.mnuDeleteFavorite.Enabled = False
            Me.mnuDash3.Visible = False

        Else
            Me.mnuDeleteFavorite.Enabled = True
            Me.mnuDash3.Visible = True
        End If

    End Sub


    Public Function GetCommandLine() As String
        Dim strParam As String
        Dim bFirstTime As Boolean
        Dim strCL As String = ""
        Dim iStrLen As Short

        bFirstTime = True
        ' Argument 0 is the program path and is skipped. The rest are rejoined with single spaces,
        ' so an unquoted path split at its spaces comes back whole.
        For Each strParam In System.Environment.GetCommandLineArgs()
            If bFirstTime = True Then  ' Skip the first one
                bFirstTime = False
            Else
                strCL = strCL & Trim(strParam) & " "
            End If
        Next strParam

        strCL = Trim(strCL)
        iStrLen = Len(strCL)

        ' - Check that strCL is actually present and the wild thing it identified as something doesn't just 
        '   have a & in it.
        If iStrLen > 2 Then
            If Mid(strCL, 1, 1) = Chr(34) And Mid(strCL, Len(strCL), 1) = Chr(34) Then
                strCL = Mid(strCL, 2, Len(strCL) - 2)
            End If
            GetCommandLine = strCL
        Else
            GetCommandLine = ""
        End If


    End Function

    Private Function SaveTraceFile(ByRef strNewFileName As String) As Boolean
        Dim strLineA As String
        Dim iHandleA As Integer
        Dim iHandleB As Short

        On Error GoTo traperror

        iHandleB = FreeFile()
        ' The target is opened first and is therefore created or emptied even when the source then
        ' fails to open.
        FileOpen(iHandleB, strNewFileName, OpenMode.Output, OpenAccess.Default)
        iHandleA = FreeFile()
        FileOpen(iHandleA, AllSettings.strTraceFilename, OpenMode.Input, OpenAccess.Default, OpenShare.Shared)
        ' Starts at the loaded begin position, given in bytes from 1, so a partly opened trace
        ' copies only the loaded part.
        Seek(iHandleA, AllSettings.lFileBegin)
        Do While Not (EOF(iHandleA))
            strLineA = LineInput(iHandleA)
            ' Lines are rewritten one at a time, so the copy uses CRLF line ends whatever the
            ' source used.
            PrintLine(iHandleB, strLineA)
        Loop

        FileClose(iHandleB)
        FileClose(iHandleA)

        Return True

traperror:
        ' Returns False only after showing the error. Callers need not report it again.
        SaveTraceFile = False
        FileClose(iHandleB, iHandleA)
        MsgBox("Encountered an error saving the trace file. " & vbCr & "Error: " & Err.Description, MsgBoxStyle.OkOnly, "Error saving trace file")

    End Function

    Public Sub ShowSQLDetail()

        If SelectedIsSQL() Then frmSQLDetail.ShowDialog()

    End Sub

    Public Function SelectedIsSQL() As Boolean
        ' An empty Action marks a line that is not a SQL statement. Such lines open no detail
        ' dialog.
        If CurrentFileData.CurrentTraceLine.Action = "" Then
            SelectedIsSQL = False
        Else
            SelectedIsSQL = True
        End If
    End Function

    Private Sub frmMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ResizeForm()
    End Sub

    Private Function RemovePlus(ByVal strText As String) As String
        Return strText.TrimEnd("+"c)
    End Function

    Private Sub dgTraceGrid_SortCompare(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewSortCompareEventArgs) Handles dgTraceGrid.SortCompare

        ' Try to sort based on the cells in the current column.
        e.SortResult = System.String.Compare(
            e.CellValue1.ToString(), e.CellValue2.ToString())

        '  If the cells are equal, sort based on the line number.
        If e.SortResult = 0 AndAlso e.Column.Name <> "LineNo" Then
            '  ONLY sort based on line number if they did not sort by the of the
            '  "line number" column. Otherwise we get crazy results
            '  - Oct 10, 2008

            If CInt(dgTraceGrid.Rows(e.RowIndex1).Cells("LineNo").Value()) < _
                   CInt(dgTraceGrid.Rows(e.RowIndex2).Cells("LineNo").Value().ToString()) Then
                e.SortResult = -1
            Else
                e.SortResult = 1
            End If

            e.Handled = True
        End If
    End Sub


    Private Sub btnTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTest.Click
        My.Settings.Reload()
        MsgBox("License String: " & My.Settings.LicenseString)
    End Sub

    Private Sub mnuReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReload.Click
        cmdLoadTrace_Click(sender, e)
    End Sub

    Private Sub dgTraceGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgTraceGrid.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            cmdLineDetail_Click(sender, e)
        End If
    End Sub

    Private Sub cmdAdvanceBasic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAdvanceBasic.Click
        ViewAdvancedBasic()
    End Sub

    ''' <summary>
    ''' Paired with ShowControls. A control added to one list belongs in the other.
    ''' </summary>
    Public Sub DisableControls()
        grdTraceData.Hide()
        chkSQLViews(1).Enabled = False
        chkSQLViews(2).Enabled = False
        chkSQLViews(3).Enabled = False
        chkSQLViews(4).Enabled = False
        chkSQLViews(5).Enabled = False
        chkSQLViews(6).Enabled = False
        chkSQLViews(7).Enabled = False
        chkSQLViews(8).Enabled = False

        chkUseFilter.Enabled = False
        chkRegEx.Enabled = False

        cmdLineDetail.Enabled = False
        cmdLoadTrace.Enabled = False

        mnuDelete.Enabled = False
        mnuSaveAs.Enabled = False
        mnuViewTraceFile.Enabled = False
        mnuCreateFile.Enabled = False

        mnuAddToFavorites.Enabled = False

    End Sub
    Public Sub ShowControls()

        grdTraceData.Reformat()

        chkSQLViews(1).Enabled = True
        chkSQLViews(2).Enabled = True
        chkSQLViews(3).Enabled = True
        chkSQLViews(4).Enabled = True
        chkSQLViews(5).Enabled = True
        chkSQLViews(6).Enabled = True
        chkSQLViews(7).Enabled = True
        chkSQLViews(8).Enabled = True

        chkUseFilter.Enabled = True
        chkRegEx.Enabled = True

        cmdLineDetail.Enabled = True
        cmdLoadTrace.Enabled = True

        mnuDelete.Enabled = True
        mnuSaveAs.Enabled = True
        mnuViewTraceFile.Enabled = True
        mnuCreateFile.Enabled = True

        mnuAddToFavorites.Enabled = True
    End Sub

    Public Sub ResizeForm()
        Dim x As Integer
        Dim y As Integer
        Dim iVScrollBarWidth As Integer
        Dim iWidthLeft As Integer
        Dim iMenuHeight As Integer = 20

        ' Give factor for status line at the bottom

        With Me.cmdLineDetail
            ' Leave 65 for the label - same as for the statement displayed
            ' at the top left.
            .Top = Me.Height - 65 - iMenuHeight
        End With

        With Me.cmdLoadTrace
            ' Leave 65 for the label - same as for the statement displayed
            ' at the top left.
            .Top = cmdLineDetail.Top
        End With

        With Me.dgTraceGrid
            If .Visible Then
                ' get the lowest container that the grid could go under
                y = frmCustomFilt.Bottom
                If _optViewOptions_0.Bottom > y Then
                    y = _optViewOptions_0.Bottom
                End If
                y = y + 10


                .Top = y
                .Height = cmdLineDetail.Top - y - 10
                .Width = Me.Width - 30

                ' Expand the SQLText column to fill up the rest of the open space
                If dgTraceGrid.Columns("SQLText").Visible Then

                    x = 0
                    For y = 0 To .ColumnCount - 1
                        If .Columns(y).Visible Then
                            x = x + .Columns(y).Width()
                        End If
                    Next
                    iVScrollBarWidth = 18
                    ' SQLText takes what the other visible columns and an 18-pixel scroll bar
                    ' leave. For example, width 691, visible total 600 and SQLText 200 give 691 -
                    ' 600 + 200 - 18 = 273. Widths of 10 or less are not applied.
                    iWidthLeft = .Width - x + .Columns("SQLText").Width - iVScrollBarWidth
                    If iWidthLeft > 10 Then
                        .Columns("SQLText").Width = iWidthLeft
                    End If
                End If
            End If
        End With
    End Sub


    Public Sub ViewAdvancedBasic(Optional ByVal bFlipSetting As Boolean = True)
        ' Switch between Advanced and Basic options for SQL View
        ' First, set the new view option if asked to do so.
        If bFlipSetting Then
            ' The stored view is flipped and saved at once. Passing False only applies the stored
            ' view.
            My.Settings.AdvancedView = Not My.Settings.AdvancedView
            My.Settings.Save()
        End If

        If My.Settings.AdvancedView Then
            ' Advanced view is on - show it now
            cmdAdvanceBasic.Text = "<< Basic"
            grdTraceData.ShowColumn("SQLText")

            Select Case CurrentFile.FileType
                Case TraceFile.TraceFileType.AET
                    grdTraceData.ShowColumn("StepName")
                    grdTraceData.ShowColumn("RowsUpd")
                Case TraceFile.TraceFileType.COBOL
                    grdTraceData.ShowColumn("StepName")
            End Select

            With frmCustomFilt
                .Location = New System.Drawing.Point(350, 33)
                .Height = 60
            End With

            frmCustomFilt.Hide()
            Me.grpUpdRows.Hide()

            chkRegEx.Visible = True
            chkRegEx.Location = New System.Drawing.Point(112, 38)

            Me.MinimumSize = New System.Drawing.Size(700, 437)
            Me.MaximumSize = New System.Drawing.Size(4000, 2000)

        Else
            ' Advanced is currently off - make it so.

            ' Turn off other options
            cmdAdvanceBasic.Text = "Advanced >>"
            grdTraceData.HideColumn("SQLText")

            Select Case CurrentFile.FileType
                Case TraceFile.TraceFileType.AET
                    grdTraceData.HideColumn("StepName")
                    grdTraceData.HideColumn("RowsUpd")
                Case TraceFile.TraceFileType.COBOL
                    grdTraceData.HideColumn("StepName")
            End Select

            With frmCustomFilt
                .Location = New System.Drawing.Point(5, 155)
                .Height = 40
            End With

            chkRegEx.Visible = False

            Me.MinimumSize = New System.Drawing.Size(354, 437)
            ' Basic view pins the width at 354 by giving it equal minimum and maximum.
            Me.MaximumSize = New System.Drawing.Size(354, 2000)

        End If

        grdTraceData.SetColWidths()

        Me.Refresh()

        frmCustomFilt.Show()

        ' The updated-rows filter applies only to AET traces, so its group is shown only for them.
        If CurrentFile.FileType = TraceFile.TraceFileType.AET Then
            Me.grpUpdRows.Show()
        End If

    End Sub

    ' ----------------------------

    Private Sub mnuFormatSQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormatSQL.Click
        frmFormatter.ShowDialog()
    End Sub

    ''' <summary>
    ''' All eight view checkboxes share this handler.
    ''' </summary>
    Private Sub _chkSQLViews_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _chkSQLViews_1.CheckedChanged, _chkSQLViews_2.CheckedChanged, _chkSQLViews_3.CheckedChanged, _chkSQLViews_4.CheckedChanged, _chkSQLViews_5.CheckedChanged, _chkSQLViews_6.CheckedChanged, _chkSQLViews_7.CheckedChanged, _chkSQLViews_8.CheckedChanged
        ViewSelectionChanged()
    End Sub



    ''' <summary>
    ''' Does nothing until bFormLoaded is True. This covers the CheckState assignments in
    ''' MainElements_DefineDisplay during Load.
    ''' </summary>
    Private Sub ViewSelectionChanged()
        If bFormLoaded Then
            Settings.SaveSettings()
            grdTraceData.PopulateTraceGrid()
        End If
    End Sub


    Private Sub _cmdClose_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub mnuFavoriteItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _mnuFavoriteItem_21.Click, _mnuFavoriteItem_20.Click, _mnuFavoriteItem_2.Click, _mnuFavoriteItem_19.Click, _mnuFavoriteItem_18.Click, _mnuFavoriteItem_17.Click, _mnuFavoriteItem_16.Click, _mnuFavoriteItem_15.Click, _mnuFavoriteItem_14.Click, _mnuFavoriteItem_13.Click, _mnuFavoriteItem_12.Click, _mnuFavoriteItem_11.Click, _mnuFavoriteItem_10.Click, _mnuFavoriteItem_1.Click, _mnuFavoriteItem_9.Click, _mnuFavoriteItem_8.Click, _mnuFavoriteItem_7.Click, _mnuFavoriteItem_6.Click, _mnuFavoriteItem_5.Click, _mnuFavoriteItem_4.Click, _mnuFavoriteItem_30.Click, _mnuFavoriteItem_3.Click, _mnuFavoriteItem_29.Click, _mnuFavoriteItem_28.Click, _mnuFavoriteItem_27.Click, _mnuFavoriteItem_26.Click, _mnuFavoriteItem_25.Click, _mnuFavoriteItem_24.Click, _mnuFavoriteItem_23.Click, _mnuFavoriteItem_22.Click
        'Process clicks on results of execute clicks on the Favorites menu items
        Dim mnuFav As System.Windows.Forms.ToolStripMenuItem
        Dim Index As Short
        Dim Name As String
        mnuFav = sender

        Name = mnuFav.Name
        ' Reads the number after the prefix, so "_mnuFavoriteItem_12" gives Favorites(12). This
        ' depends on the designer item names.
        Index = CInt(Name.Substring(Len("_mnuFavoriteItem_")))

        AllSettings.strTraceFilename = Favorites(Index).strLocation
        AllSettings.lLastSavePos = Favorites(Index).lLastSavePos

        CurrentFile.LoadTraceFile(TraceFile.LoadAction.LoadRecent, 1)

    End Sub


    Private Sub chkUpdatedRows_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUpdatedRows.CheckedChanged
        ViewSelectionChanged()
    End Sub

    Private Sub CopyEntireGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        grdTraceData.SetClipboard(TraceGrid.ClipType.All)
    End Sub

    Private Sub CopyDistTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        grdTraceData.SetClipboard(TraceGrid.ClipType.Distinct)
    End Sub


    Private Sub ColumnChooser_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ColumnChooser.ItemClicked
        Dim Key As String
        Dim TName As String
        Dim ctlItem As System.Windows.Forms.ToolStripMenuItem
        ctlItem = ColumnChooser.Items(e.ClickedItem.Name)


        If ctlItem.Name.StartsWith("HIDET-") Then
            TName = ctlItem.Name.Substring(6)
            If IsNothing(HiddenTables) Then
                HiddenTables = New Collection
            End If
            Key = TName
            ' The table name is both item and key. Hiding a table already in the collection raises
            ' an error, because the key exists.
            HiddenTables.Add(Key, Key)
            ViewSelectionChanged()


        End If
        If ctlItem.Name.StartsWith("HIDEC-") Then
            TName = ctlItem.Name.Substring(6)
            ' The column list has no automatic check on click, so the check mark is toggled here
            ' to match the column's visibility.
            If ctlItem.Checked Then
                grdTraceData.HideColumn(TName)
                ctlItem.Checked = False
            Else
                grdTraceData.ShowColumn(TName)
                ctlItem.Checked = True
            End If
        End If
        If ctlItem.Name.StartsWith("SHOWT-") Then
            TName = ctlItem.Name.Substring(6)

        End If
        If ctlItem.Name = "COPYGRID" Then
            CopyEntireGrid_Click(sender, e)
        End If
        If ctlItem.Name = "COPYDISTINCT" Then
            CopyDistTable_Click(sender, e)

        End If
    End Sub

    Private Sub HideTable(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Key As String
        Dim ctlItem As System.Windows.Forms.ToolStripMenuItem
        ctlItem = ColumnChooser.Items.Item(sender.Name)
        If IsNothing(HiddenTables) Then
            HiddenTables = New Collection
        End If
        Key = ctlItem.Name
        HiddenTables.Add(Key)


    End Sub

    Private Sub ShowTable(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Key As String
        Dim ctlItem As System.Windows.Forms.ToolStripMenuItem
        ctlItem = sender
        Key = ctlItem.Name
        If Not IsNothing(HiddenTables) AndAlso _
           HiddenTables.Contains(Key) Then
            HiddenTables.Remove(Key)
        End If
        ' Refills the grid so rows for the shown table come back.
        ViewSelectionChanged()

    End Sub
    Private Sub ContextMainOptions()
        Dim cchooser As ToolStripMenuItem
        Dim con As ToolStripMenuItem
        Dim TName As String
        Dim Tno As String
        ColumnChooser.ShowImageMargin = 0
        If IsNothing(clickedCell) Then
            clickedCell = dgTraceGrid.FirstDisplayedCell
            ' Mono leaves FirstDisplayedCell Nothing until it is set.
            If IsNothing(clickedCell) Then clickedCell = dgTraceGrid.CurrentCell
        End If
        ' The row's Table cell is taken as the table name, without its trailing "+". With no
        ' right-clicked, displayed or current cell there is no table to hide.
        If Not IsNothing(clickedCell) Then
            With clickedCell.OwningRow.Cells(TraceGridMain.Cols.Table).Value
                Tno = .TrimEnd("+")

            End With
            TName = "Hide table " + Tno
            cchooser = ColumnChooser.Items().Add(TName)
            cchooser.Name = "HIDET-" & Tno
        End If
        If Not IsNothing(HiddenTables) AndAlso HiddenTables.Count > 0 Then
            ColumnChooser.Items.Add("-")
            cchooser = ColumnChooser.Items.Add("Show Hidden Table...")
            cchooser.Name = "SHOWHIDDEN"
            For Each Tname In HiddenTables
                ' Each entry is named after the hidden table, so ShowTable can remove it from
                ' HiddenTables by that key.
                con = cchooser.DropDownItems.Add(Tname, Nothing, AddressOf ShowTable)
                con.Name = Tname
                con.DisplayStyle = ToolStripItemDisplayStyle.Text

            Next
        End If
        ColumnChooser.Items.Add("-")
        cchooser = ColumnChooser.Items.Add("Copy Entire Grid")
        cchooser.Name = "COPYGRID"
        cchooser = ColumnChooser.Items.Add("Copy Distinct Table Names")
        cchooser.Name = "COPYDISTINCT"

    End Sub
    Private Sub ContextListColumns()
        Dim newItem As ToolStripMenuItem
        ColumnChooser.ShowImageMargin = True
        For Each column As DataGridViewColumn In dgTraceGrid.Columns
            Dim VisOk As Boolean = False
            Dim mName As String = column.Name
            Dim det As TraceColumn = New TraceColumn(mName)
            ' Only user columns can be hidden from the header menu.
            If det.IsUserColumn Then
                Dim txt As String
                If column.HeaderText = "" Then
                    txt = mName
                Else
                    txt = column.HeaderText
                End If
                newItem = ColumnChooser.Items.Add(txt)
                newItem.Name = "HIDEC-" & mName
                If column.Visible Then
                    newItem.Checked = True
                End If

            End If
        Next column

    End Sub
    Private Sub ColumnChooser_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ColumnChooser.Opening

    End Sub
    Private Sub dgTraceGrid_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgTraceGrid.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then ' user clicked on right-mouse button
            Dim hti As DataGridView.HitTestInfo = dgTraceGrid.HitTest(e.X, e.Y)
            clickedHeader = False
            ' A right-click outside the cells falls back to a displayed cell, not the last one
            ' clicked, whose row may be gone.
            clickedCell = Nothing

            If hti.Type = DataGridViewHitTestType.ColumnHeader Then
                clickedHeader = True
            End If

            If hti.Type = DataGridViewHitTestType.Cell Then
                clickedCell = dgTraceGrid.Rows(hti.RowIndex).Cells(hti.ColumnIndex)
            End If
        End If

        ' The menu is rebuilt on every mouse down, before the grid opens ColumnChooser. The header
        ' list needs the image margin for its check marks.
        ColumnChooser.Items.Clear()
        If clickedHeader Then
            ContextListColumns()
        Else ' Put up main context menu

            ContextMainOptions()
        End If


    End Sub

    Private Sub dgTraceGrid_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgTraceGrid.CurrentCellChanged
        ' Keeps the status bar in step with the selected cell.
        StatusBar.Update()
    End Sub
End Class
