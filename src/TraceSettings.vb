' Keeps the application's options in per-user registry settings through VB's GetSetting family,
' with option values in the General section and favorites in a separate Favorites section.
' Construction runs GetSettings, which copies every stored value into the shared AllSettings,
' RecentFiles and Favorites stores. It rewrites the whole General section through CreateDefaults
' when that section is missing, too short, unparseable, lacks the UsePageUpDown key, or carries
' another major.minor version. SaveSettings first pulls the SQL view checkboxes from frmMain into
' AllSettings and then writes the values back, leaving the stored Version as CreateDefaults wrote
' it. RecentFiles_Add maintains a four-slot recent-file list, and UpdateFileInfo records where a
' file load begins and ends.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class TraceSettings
    ''' <summary>
    ''' Application and section names passed to every GetAllSettings, SaveSetting and DeleteSetting
    ''' call. Options and favorites live in separate sections, and CreateDefaults deletes both.
    ''' </summary>
    Private strApp As String = "PSTrace"
    Private strSection As String = "General"
    Private strFavSection As String = "Favorites"
    Public ReadOnly Property ErrorLines() As Integer
        Get
            ' GetSettings stores this value as text after a round trip through CShort, so it is
            ' always a whole number within Short range by the time it is read here. Option Strict
            ' Off lets the string convert to Integer on return.
            ErrorLines = AllSettings.txtErrorLines
        End Get
    End Property
    ''' <summary>
    ''' Loading happens in the constructor, so creating an instance can show the disclaimer dialog
    ''' and rewrite the stored settings before any caller sees it.
    ''' </summary>
    Public Sub New()
        Call GetSettings()
    End Sub
    Public Sub GetSettings()
        Dim s As String
        Dim sDefaults(,) As String
        Dim iNumDefaults As Integer
        Dim DoneOptions As Boolean
        Dim x As Short
        Dim VersionNumber As String
        Dim bCreateDefaults As Boolean
        '
        ' Get the Version of the app so we can determine if the user
        ' should be notified that options are missing.
        '
        VersionNumber = ""
        ' UBound of the first dimension is zero-based, so any section with fewer than 36 stored
        ' entries counts as incomplete. CreateDefaults writes more entries than that.
        iNumDefaults = 35
        ' GetAllSettings returns rows of name and value pairs, with the name in column 0 and the
        ' value in column 1. It returns Nothing when the section does not exist, and IsArray then
        ' reports False.
        sDefaults = GetAllSettings(strApp, strSection)
        '
        bCreateDefaults = False
        If IsArray(sDefaults) Then
            If UBound(sDefaults, 1) < iNumDefaults Then
                bCreateDefaults = True
            End If
        Else
            bCreateDefaults = True
        End If

        If bCreateDefaults = True Then
            ' The disclaimer appears only on this first-run or short-section path, before defaults
            ' are written. Later resets inside the loop for a version mismatch or a parse failure
            ' do not show it.
            frmDisclaimer.ShowDialog()
            CreateDefaults()
            sDefaults = GetAllSettings(strApp, strSection)
        End If

        DoneOptions = False
        ' The loop ends only after a pass reads UsePageUpDown, finds a stored Version, and that
        ' version matches. Every other outcome rewrites the defaults and parses them again.
        Do While DoneOptions = False
            Try
                ' Any conversion that fails on a row, such as CShort on non-numeric text, jumps to
                ' the Catch, which resets everything. No single bad value is skipped on its own.
                For x = LBound(sDefaults, 1) To UBound(sDefaults, 1)
                    s = sDefaults(x, 0)
                    Select Case s
                        Case "RepFileType"
                            AllSettings.txtRepFileType = sDefaults(x, 1)
                        Case "PrefixReport"
                            AllSettings.txtPrefixReport = sDefaults(x, 1)
                        Case "PrefixRepChar"
                            AllSettings.txtPrefixRepChar = sDefaults(x, 1)
                        Case "RepCobolIdent"
                            ' Stored flags are "1" or "0". CShort("1") * -1 gives -1, which CBool
                            ' turns into True, and "0" gives False. Any other non-zero number also
                            ' reads as True.
                            AllSettings.bRepCobolIdent = CBool(CShort(sDefaults(x, 1)) * -1)
                        Case "RepSQLBeginOpt"
                            AllSettings.bRepSQLBeginOpt = CBool(CShort(sDefaults(x, 1)) * -1)
                        Case "RepSQLBeginChar"
                            AllSettings.txtRepSQLBeginChar = sDefaults(x, 1)
                        Case "RepSQLTermOpt"
                            AllSettings.bRepSQLTermOpt = CBool(CShort(sDefaults(x, 1)) * -1)
                        Case "RepSQLTermChar"
                            AllSettings.txtRepSQLTermChar = sDefaults(x, 1)
                        Case "AskOpenTrace"
                            AllSettings.txtAskOpenTrace = sDefaults(x, 1)
                        Case "TraceDirOption"
                            AllSettings.txtTraceDirOption = sDefaults(x, 1)
                        Case "TraceDirSpecify"
                            AllSettings.txtTraceDirSpecify = sDefaults(x, 1)
                        Case "TraceFileTypes"
                            AllSettings.txtTraceFileTypes = sDefaults(x, 1)
                        Case "LargeFileSize"
                            AllSettings.txtLargeFileSize = sDefaults(x, 1)
                        Case "ReadEndAmt"
                            AllSettings.txtReadEndAmt = sDefaults(x, 1)
                        Case "LargeFileSkip2End"
                            AllSettings.txtNoPromptSmallFiles = sDefaults(x, 1)
                        Case "UseTabCategories"
                            AllSettings.txtUseTabCategories = sDefaults(x, 1)
                        Case "CatName1"
                            AllSettings.txtCatName1 = sDefaults(x, 1)
                        Case "CatName2"
                            AllSettings.txtCatName2 = sDefaults(x, 1)
                        Case "CriteriaType"
                            AllSettings.txtCriteriaType = sDefaults(x, 1)
                        Case "CriteriaText"
                            AllSettings.txtCriteriaText = sDefaults(x, 1)
                        Case "StatementIDOpt"
                            AllSettings.txtStatementIDOpt = sDefaults(x, 1)
                        Case "StatementIDStart"
                            AllSettings.iStatementIDStart = sDefaults(x, 1)
                        Case "StatementIDLen"
                            AllSettings.iStatementIDLen = sDefaults(x, 1)
                        Case "DurationOpt"
                            ' Passing the value through CShort and back to text normalises it, so
                            ' "05" becomes "5". A value above 32767, such as "40000" for
                            ' ErrorLines, overflows and triggers the reset through the Catch.
                            AllSettings.txtDurationOpt = CStr(CShort(sDefaults(x, 1)))
                        Case "DurationStart"
                            AllSettings.iDurationStart = sDefaults(x, 1)
                        Case "DurationLen"
                            AllSettings.iDurationLen = sDefaults(x, 1)
                        Case "ShowDuration"
                            AllSettings.txtShowDuration = CStr(CShort(sDefaults(x, 1)))
                        Case "ErrorLines"
                            AllSettings.txtErrorLines = CStr(CShort(sDefaults(x, 1)))
                        Case "LastReportDir"
                            AllSettings.strLastReportDir = sDefaults(x, 1)
                        Case "LastSaveDir"
                            AllSettings.strLastSaveDir = sDefaults(x, 1)
                        Case "LastOpenDir"
                            AllSettings.strLastOpenDir = sDefaults(x, 1)
                        Case "SysInsert"
                            AllSettings.iSQLSystemInsert = sDefaults(x, 1)
                        Case "SysDelete"
                            AllSettings.iSQLSystemDelete = sDefaults(x, 1)
                        Case "SysUpdate"
                            AllSettings.iSQLSystemUpdate = sDefaults(x, 1)
                        Case "SysSelect"
                            AllSettings.iSQLSystemSelect = sDefaults(x, 1)
                        Case "AppSelect"
                            AllSettings.iSQLAppSelect = sDefaults(x, 1)
                        Case "AppInsert"
                            AllSettings.iSQLAppInsert = sDefaults(x, 1)
                        Case "AppUpdate"
                            AllSettings.iSQLAppUpdate = sDefaults(x, 1)
                        Case "AppDelete"
                            AllSettings.iSQLAppDelete = sDefaults(x, 1)
                        Case "TraceFile"
                            AllSettings.strTraceFilename = sDefaults(x, 1)
                        Case "InsGrid"
                            AllSettings.iInsertGrid = sDefaults(x, 1)
                        Case "InsComment"
                            AllSettings.iInsComment = sDefaults(x, 1)
                        Case "CommentChar"
                            AllSettings.strInsChar = sDefaults(x, 1)
                        Case "LastFile1"
                            ' Keys LastFile1 to LastFile4 and LastFileSavePos1 to 4 map onto
                            ' RecentFiles slots 0 to 3.
                            RecentFiles(0).strFileName = sDefaults(x, 1)
                        Case "LastFile2"
                            RecentFiles(1).strFileName = sDefaults(x, 1)
                        Case "LastFile3"
                            RecentFiles(2).strFileName = sDefaults(x, 1)
                        Case "LastFile4"
                            RecentFiles(3).strFileName = sDefaults(x, 1)
                        Case "LastFileSavePos1"
                            RecentFiles(0).lLastSavePos = sDefaults(x, 1)
                        Case "LastFileSavePos2"
                            RecentFiles(1).lLastSavePos = sDefaults(x, 1)
                        Case "LastFileSavePos3"
                            RecentFiles(2).lLastSavePos = sDefaults(x, 1)
                        Case "LastFileSavePos4"
                            RecentFiles(3).lLastSavePos = sDefaults(x, 1)
                        Case "LastRefreshReadAmt"
                            AllSettings.iLastRefreshReadAmt = sDefaults(x, 1)
                        Case "LastLoadOpt"
                            AllSettings.iLastLoadOpt = sDefaults(x, 1)
                        Case "LastRefreshOpt"
                            AllSettings.iLastRefreshOpt = sDefaults(x, 1)
                        Case "FavoriteCount"
                            AllSettings.iFavoriteCount = sDefaults(x, 1)
                        Case "Version"
                            ' The version is kept only in a local variable, for the check after
                            ' this For loop, and is never copied into AllSettings.
                            VersionNumber = sDefaults(x, 1)
                        Case "TextEditor"
                            AllSettings.txtTextEditor = sDefaults(x, 1)
                            '
                        Case "UseMouseWheel"
                            AllSettings.txtUseMouseWheel = sDefaults(x, 1)
                        Case "UsePageUpDown"
                            AllSettings.txtUsePageUpDown = sDefaults(x, 1)
                            ' DoneOptions becomes True only here. The version check runs after the
                            ' whole For loop, so the order in which the rows come back does not
                            ' matter.
                            DoneOptions = True 'Last Option on form for settings
                    End Select
                Next x
                ' Adding "." to both sides makes the major.minor match exact. A stored "3.20.1"
                ' becomes "3.20.1.", which does not begin with "3.2.". A stored "3.2" with no
                ' revision becomes "3.2.", which does match.
                If Len(VersionNumber) > 0 Then
                    ' Only the major and minor parts of the stored version are compared. A stored
                    ' "3.2.15" must begin with the running Major & "." & Minor & ".", here "3.2.",
                    ' or every option is reset to defaults.
                    If Not (VersionNumber & ".").StartsWith(My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & ".") Then
                        DoneOptions = False
                    End If
                Else
                    DoneOptions = False
                End If
                If DoneOptions = False Then
                    ' Freshly written defaults carry the running version and UsePageUpDown, so the
                    ' next pass normally leaves the loop.
                    CreateDefaults()
                    sDefaults = GetAllSettings(strApp, strSection)
                End If
            Catch
                ' A parse failure takes the same reset path as a missing or stale option, with no
                ' message shown.
                CreateDefaults()
                sDefaults = GetAllSettings(strApp, strSection)
            End Try
        Loop

        'Sys or App Selects
        GetFavorites()
    End Sub

    ''' <summary>
    ''' Writes the in-memory options back to the General section. It writes neither the favorites
    ''' section nor the Version key.
    ''' </summary>
    Public Sub SaveSettings()
        Try
            With AllSettings
                ' Checkboxes 1 to 8 map onto four System and four App SQL views, in the order
                ' Insert, Update, Select, Delete. CheckState is stored as its integer value: 0
                ' unchecked, 1 checked, 2 indeterminate.
                .iSQLSystemInsert = frmMain.chkSQLViews(1).CheckState
                .iSQLSystemUpdate = frmMain.chkSQLViews(2).CheckState
                .iSQLSystemSelect = frmMain.chkSQLViews(3).CheckState
                .iSQLSystemDelete = frmMain.chkSQLViews(4).CheckState
                .iSQLAppInsert = frmMain.chkSQLViews(5).CheckState
                .iSQLAppUpdate = frmMain.chkSQLViews(6).CheckState
                .iSQLAppSelect = frmMain.chkSQLViews(7).CheckState
                .iSQLAppDelete = frmMain.chkSQLViews(8).CheckState
            End With
            With AllSettings
                SaveSetting(strApp, strSection, "SysInsert", CStr(AllSettings.iSQLSystemInsert))
                SaveSetting(strApp, strSection, "SysDelete", CStr(AllSettings.iSQLSystemDelete))
                SaveSetting(strApp, strSection, "SysUpdate", CStr(AllSettings.iSQLSystemUpdate))
                SaveSetting(strApp, strSection, "SysSelect", CStr(AllSettings.iSQLSystemSelect))
                SaveSetting(strApp, strSection, "AppSelect", CStr(AllSettings.iSQLAppSelect))
                SaveSetting(strApp, strSection, "AppUpdate", CStr(AllSettings.iSQLAppUpdate))
                SaveSetting(strApp, strSection, "AppDelete", CStr(AllSettings.iSQLAppDelete))
                SaveSetting(strApp, strSection, "AppInsert", CStr(AllSettings.iSQLAppInsert))
                SaveSetting(strApp, strSection, "TraceFile", AllSettings.strTraceFilename)
                SaveSetting(strApp, strSection, "InsGrid", CStr(AllSettings.iInsertGrid))
                SaveSetting(strApp, strSection, "InsComment", CStr(AllSettings.iInsComment))
                SaveSetting(strApp, strSection, "CommentChar", AllSettings.strInsChar)
                SaveSetting(strApp, strSection, "LastOpenDir", AllSettings.strLastOpenDir)
                SaveSetting(strApp, strSection, "LastReportDir", AllSettings.strLastReportDir)
                SaveSetting(strApp, strSection, "LastSaveDir", AllSettings.strLastSaveDir)
                SaveSetting(strApp, strSection, "LastFile1", RecentFiles(0).strFileName)
                SaveSetting(strApp, strSection, "LastFile2", RecentFiles(1).strFileName)
                SaveSetting(strApp, strSection, "LastFile3", RecentFiles(2).strFileName)
                SaveSetting(strApp, strSection, "LastFile4", RecentFiles(3).strFileName)
                SaveSetting(strApp, strSection, "LastFileSavePos1", CStr(RecentFiles(0).lLastSavePos))
                SaveSetting(strApp, strSection, "LastFileSavePos2", CStr(RecentFiles(1).lLastSavePos))
                SaveSetting(strApp, strSection, "LastFileSavePos3", CStr(RecentFiles(2).lLastSavePos))
                SaveSetting(strApp, strSection, "LastFileSavePos4", CStr(RecentFiles(3).lLastSavePos))
                SaveSetting(strApp, strSection, "RepFileType", .txtRepFileType)
                SaveSetting(strApp, strSection, "PrefixReport", .txtPrefixReport)
                SaveSetting(strApp, strSection, "PrefixRepChar", .txtPrefixRepChar)
                ' This is the reverse of the read in GetSettings. CShort(True) is -1, multiplied
                ' by -1 gives 1, and "1" is saved, so the flag survives a save and reload.
                SaveSetting(strApp, strSection, "RepCobolIdent", CStr(CShort(.bRepCobolIdent) * -1))
                SaveSetting(strApp, strSection, "RepSQLBeginOpt", CStr(CShort(.bRepSQLBeginOpt) * -1))
                SaveSetting(strApp, strSection, "RepSQLBeginChar", .txtRepSQLBeginChar)
                SaveSetting(strApp, strSection, "RepSQLTermOpt", CStr(CShort(.bRepSQLTermOpt) * -1))
                SaveSetting(strApp, strSection, "RepSQLTermChar", .txtRepSQLTermChar)
                SaveSetting(strApp, strSection, "AskOpenTrace", .txtAskOpenTrace)
                SaveSetting(strApp, strSection, "TraceDirOption", .txtTraceDirOption)
                SaveSetting(strApp, strSection, "TraceDirSpecify", .txtTraceDirSpecify)
                SaveSetting(strApp, strSection, "TraceFileTypes", .txtTraceFileTypes)
                SaveSetting(strApp, strSection, "LargeFileSize", .txtLargeFileSize)
                SaveSetting(strApp, strSection, "ReadEndAmt", .txtReadEndAmt)
                ' The key name LargeFileSkip2End differs from the field it carries. Renaming
                ' either side needs matching changes here, in GetSettings and in CreateDefaults.
                SaveSetting(strApp, strSection, "LargeFileSkip2End", .txtNoPromptSmallFiles)
                SaveSetting(strApp, strSection, "UseTabCategories", .txtUseTabCategories)
                SaveSetting(strApp, strSection, "CatName1", .txtCatName1)
                SaveSetting(strApp, strSection, "CatName2", .txtCatName2)
                SaveSetting(strApp, strSection, "CriteriaType", .txtCriteriaType)
                SaveSetting(strApp, strSection, "CriteriaText", .txtCriteriaText)
                SaveSetting(strApp, strSection, "StatementIDOpt", .txtStatementIDOpt)
                SaveSetting(strApp, strSection, "StatementIDStart", CStr(.iStatementIDStart))
                SaveSetting(strApp, strSection, "StatementIDLen", CStr(.iStatementIDLen))
                SaveSetting(strApp, strSection, "DurationOpt", .txtDurationOpt)
                SaveSetting(strApp, strSection, "DurationStart", CStr(.iDurationStart))
                SaveSetting(strApp, strSection, "DurationLen", CStr(.iDurationLen))
                SaveSetting(strApp, strSection, "ShowDuration", .txtShowDuration)
                SaveSetting(strApp, strSection, "ErrorLines", .txtErrorLines)
                SaveSetting(strApp, strSection, "LastRefreshReadAmt", CStr(.iLastRefreshReadAmt))
                SaveSetting(strApp, strSection, "LastLoadOpt", CStr(.iLastLoadOpt))
                SaveSetting(strApp, strSection, "LastRefreshOpt", CStr(.iLastRefreshOpt))
                SaveSetting(strApp, strSection, "FavoriteCount", CStr(.iFavoriteCount))
                SaveSetting(strApp, strSection, "TextEditor", .txtTextEditor)
                SaveSetting(strApp, strSection, "UseMouseWheel", .txtUseMouseWheel)
                SaveSetting(strApp, strSection, "UsePageUpDown", .txtUsePageUpDown)
            End With
        Catch
            ' On any failure while saving, both sections are wiped and rewritten with defaults,
            ' which also discards favorites. AllSettings in memory keeps its current values until
            ' GetSettings runs again.
            MsgBox("Unexpected error trying save your settings.  Resetting your settings to defaults.")
            CreateDefaults()
        End Try
    End Sub
    Private Sub GetRegSettings()
    End Sub

    ''' <summary>
    ''' Deletes both sections and writes a complete default set to General. Any option added to
    ''' GetSettings also needs a default here, or the next load finds the key missing.
    ''' </summary>
    Public Sub CreateDefaults()
        ' DeleteSetting raises an error when the section is absent, as on first run, so errors are
        ' ignored only around the two deletes.
        On Error Resume Next
        DeleteSetting(strApp, strSection)
        DeleteSetting(strApp, strFavSection)
        ' Normal error handling resumes, so a failing SaveSetting below reaches the caller instead
        ' of being skipped silently.
        On Error GoTo 0
        SaveSetting(strApp, strSection, "SysInsert", "0")
        SaveSetting(strApp, strSection, "SysUpdate", "0")
        SaveSetting(strApp, strSection, "SysDelete", "0")
        SaveSetting(strApp, strSection, "SysSelect", "0")
        SaveSetting(strApp, strSection, "AppInsert", "1")
        SaveSetting(strApp, strSection, "AppUpdate", "1")
        SaveSetting(strApp, strSection, "AppDelete", "1")
        SaveSetting(strApp, strSection, "AppSelect", "1")
        SaveSetting(strApp, strSection, "TraceFile", "")
        SaveSetting(strApp, strSection, "InsGrid", "1")
        SaveSetting(strApp, strSection, "InsComment", "1")
        SaveSetting(strApp, strSection, "CommentChar", "--")
        SaveSetting(strApp, strSection, "LastReportDir", "")
        SaveSetting(strApp, strSection, "LastSaveDir", "")
        SaveSetting(strApp, strSection, "LastOpenDir", "")
        SaveSetting(strApp, strSection, "LastFile1", "")
        SaveSetting(strApp, strSection, "LastFile2", "")
        SaveSetting(strApp, strSection, "LastFile3", "")
        SaveSetting(strApp, strSection, "LastFile4", "")
        SaveSetting(strApp, strSection, "RepFileType", "txt")
        SaveSetting(strApp, strSection, "PrefixReport", "0")
        SaveSetting(strApp, strSection, "PrefixRepChar", "--")
        SaveSetting(strApp, strSection, "RepCobolIdent", "1")
        SaveSetting(strApp, strSection, "RepSQLBeginOpt", "0")
        SaveSetting(strApp, strSection, "RepSQLBeginChar", "")
        SaveSetting(strApp, strSection, "RepSQLTermOpt", "1")
        SaveSetting(strApp, strSection, "RepSQLTermChar", ";")
        SaveSetting(strApp, strSection, "AskOpenTrace", "1")
        SaveSetting(strApp, strSection, "TraceDirOption", "0")
        SaveSetting(strApp, strSection, "TraceDirSpecify", "")
        SaveSetting(strApp, strSection, "TraceFileTypes", "*.trc; *.tracesql; *.AET")
        SaveSetting(strApp, strSection, "LargeFileSize", "3000")
        SaveSetting(strApp, strSection, "ReadEndAmt", "100")
        SaveSetting(strApp, strSection, "LargeFileSkip2End", "0")
        SaveSetting(strApp, strSection, "UseTabCategories", "1")
        SaveSetting(strApp, strSection, "CatName1", "Application Tables")
        SaveSetting(strApp, strSection, "CatName2", "System Tables")
        SaveSetting(strApp, strSection, "CriteriaType", "0")
        SaveSetting(strApp, strSection, "CriteriaText", "PS_")
        SaveSetting(strApp, strSection, "StatementIDOpt", "2")
        SaveSetting(strApp, strSection, "StatementIDStart", "0")
        SaveSetting(strApp, strSection, "StatementIDLen", "0")
        SaveSetting(strApp, strSection, "DurationOpt", "0")
        SaveSetting(strApp, strSection, "DurationStart", "23")
        SaveSetting(strApp, strSection, "DurationLen", "8")
        SaveSetting(strApp, strSection, "ShowDuration", "0")
        SaveSetting(strApp, strSection, "ErrorLines", "5000")
        ' A value of -1 is the default for each saved position and each last-used option.
        SaveSetting(strApp, strSection, "LastFileSavePos1", "-1")
        SaveSetting(strApp, strSection, "LastFileSavePos2", "-1")
        SaveSetting(strApp, strSection, "LastFileSavePos3", "-1")
        SaveSetting(strApp, strSection, "LastFileSavePos4", "-1")
        SaveSetting(strApp, strSection, "LastRefreshReadAmt", "-1")
        SaveSetting(strApp, strSection, "LastLoadOpt", "-1")
        SaveSetting(strApp, strSection, "LastRefreshOpt", "-1")
        ' A favorite count of zero matches the favorites section that was just deleted.
        SaveSetting(strApp, strSection, "FavoriteCount", CStr(0))
        ' The version is written as Major.Minor.Revision, for example "3.2.15". GetSettings
        ' compares only the leading "3.2.", so a change in revision or build does not reset the
        ' options.
        SaveSetting(strApp, strSection, "Version", My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision)
        SaveSetting(strApp, strSection, "TextEditor", "Notepad.exe")
        SaveSetting(strApp, strSection, "UseMouseWheel", "1")
        ' UsePageUpDown is the key whose presence ends the load loop in GetSettings. It must stay
        ' among the defaults, or every load resets forever.
        SaveSetting(strApp, strSection, "UsePageUpDown", "1")
    End Sub
    ''' <summary>
    ''' Reads the favorites section into the Favorites array by slot index. When the section is
    ''' missing it returns without changing anything.
    ''' </summary>
    Private Sub GetFavorites()
        Dim sDefaults(,) As String
        Dim x As Integer
        Dim Index As Short
        Dim Entry As String
        Dim Setting As String
        sDefaults = GetAllSettings(strApp, strFavSection)
        If IsArray(sDefaults) Then
            For x = LBound(sDefaults, 1) To UBound(sDefaults, 1)
                Entry = sDefaults(x, 0)
                ' The entry name holds a two-digit slot index at characters 2 and 3 and the
                ' setting name from character 4 onward. "x07Location" gives index 7 and setting
                ' "Location", with the first character ignored. A non-numeric index fails its
                ' implicit conversion to Short.
                Setting = Mid(Entry, 4, 12)
                Index = Mid(Entry, 2, 2)
                ' Entries with an index above FAVORITES_MAX are skipped.
                If Index <= FAVORITES_MAX Then
                    Select Case Setting
                        Case "TypeAndName"
                            ' The value's first character is the favorite type and its third
                            ' character onward is the display text, with the second character
                            ' skipped. "2|Sales" gives type 2 and display "Sales".
                            Favorites(Index).strDisplayAs = Mid(sDefaults(x, 1), 3, Len(sDefaults(x, 1)) - 2)
                            Favorites(Index).iFavoriteType = Mid(sDefaults(x, 1), 1, 1)
                        Case "Location"
                            Favorites(Index).strLocation = sDefaults(x, 1)
                    End Select
                End If
            Next x
        End If
    End Sub
    ''' <summary>
    ''' Places a file into the four-slot RecentFiles list, then refreshes the menu. Neither ByRef
    ''' parameter is modified.
    ''' </summary>
    Public Sub RecentFiles_Add(ByRef strNewFileName As String, ByRef lLastSavePos As Integer)
        Dim i As Short
        Dim FilesItem As FileItemData
        Dim NewFileItem As FileItemData
        Dim Start As Short
        NewFileItem.strFileName = strNewFileName
        NewFileItem.lLastSavePos = lLastSavePos
        '
        FilesItem = NewFileItem
        Start = 0
        ' Start is 0, so the file goes to the top, when slot 0 already holds this file (ignoring
        ' case) or the name equals the current trace file (case-sensitive). Re-adding the top file
        ' A to A,B,C,D only refreshes its save position in slot 0. Otherwise slot 0 is left alone.
        If (UCase(RecentFiles(0).strFileName) <> UCase(NewFileItem.strFileName)) And _
        (NewFileItem.strFileName <> AllSettings.strTraceFilename) Then Start = 1

        ' Each pass puts the carried item in slot i and carries the old one down. It stops when
        ' the old one has the new file's name (ignoring case, as above), which removes the
        ' duplicate, and otherwise the item in slot 3 falls off. With Start = 1, adding E to
        ' A,B,C,D gives A,E,B,C, and adding C gives A,C,B,D.
        For i = Start To 3
            NewFileItem = RecentFiles(i)
            RecentFiles(i) = FilesItem
            If UCase(NewFileItem.strFileName) = UCase(strNewFileName) Then
                Exit For
            Else
                FilesItem = NewFileItem
            End If
        Next i
        ' The menu is rebuilt only after the reordering, so it shows the final slot order.
        frmMain.RecentFiles_UpdateMenu()
    End Sub

    ''' <summary>
    ''' Copies the start position and size from a load into AllSettings and marks whether only part
    ''' of the file was opened. Positions are treated as starting at 1.
    ''' </summary>
    Public Sub UpdateFileInfo(ByVal FileInfo As LoadDetails)
        AllSettings.lFileBegin = FileInfo.StartAt
        AllSettings.lFileEnd = FileInfo.FileSize
        ' A start at or beyond the end is pulled back to one before the end. With StartAt 5000 and
        ' FileSize 3000, the begin becomes 2999 and the load counts as partial.
        If AllSettings.lFileBegin >= AllSettings.lFileEnd Then
            AllSettings.lFileBegin = AllSettings.lFileEnd - 1
        End If
        ' A begin of 1 or less, including 0 or the -1 produced by a zero file size, counts as a
        ' full open and is reset to 1.
        If AllSettings.lFileBegin > 1 Then
            AllSettings.bPartialOpen = True
        Else
            AllSettings.bPartialOpen = False
            AllSettings.lFileBegin = 1
        End If
    End Sub


End Class
