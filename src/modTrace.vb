Public Module modTrace

    Public Structure FileItemData
        Dim strFileName As String
        Dim lLastSavePos As Integer
    End Structure
    Public RecentFiles(3) As FileItemData

    Public Structure FavoriteItemData
        Dim strDisplayAs As String
        Dim iFavoriteType As Short
        Dim strLocation As String
        Dim lLastSavePos As Integer
    End Structure
    Public Favorites(FAVORITES_MAX) As FavoriteItemData

    Public CurrentFile As TraceFile 'Current Trace File Being Viewed. Only one can be viewed at a time.
    Public CurrentFileData As TraceData 'Class that holds the actual Statements within the Trace File.

    Public grdTraceData As TraceGridMain
    Public grdInsertGrid As InsertGrid

    Public TraceLicense As License


    Public Settings As TraceSettings  'Object that contains all the Current Settings.
    'Constants
    Public Const FAVORITES_MAX As Short = 30
    Public Const PT_SQL_FILE As Short = 1
    Public Const PT_SQL_SCREEN As Short = 2
    Public Const OPT_AUTO_DETERMINE As Short = 0
    Public Const OPT_CUSTOM As Short = 1
    Public Const OPT_LINE_NUMBER As Short = 2
    Public Const PT_MAX_MNU_LEN As Short = 35
    Public Const PT_MAX_FILE_DISP_LEN As Short = 30

    Public gLineNumber As Double 'Temp variable to hold the current line number of the trace being read

    Public gLastSQLLineNumber As Double 'Holds the last line number where a SQL statement was found
    Public gSQL_StartCol As Short 'Holds the column number where a SQL Statement starts
    Public gSQL_ID_Start As Short
    Public gSQL_ID_Len As Short
    Public bFormatSQLErrors As Boolean 'toggle if the error lines are formatted as SQL statements

    Public gbLockDetailWindow As Boolean
    Public gbLockSplashOpen As Boolean
    Public gbLockDetailOpen As Boolean

    Public AllSettings As AppSettings

    Public bContinueLoad As Boolean

    Public giAnswer As Short

    Public giLoadTraceMode As TraceFile.LoadAction
    Public giFileNumber As Short
    Public Structure AppSettings
        '  This code declares the Public Account configuration variables.
        '  Each setting needs to be deTaulted after its declaration.

        Public txtRepFileType As String
        Public txtPrefixReport As String
        Public txtPrefixRepChar As String
        Public bRepCobolIdent As Boolean
        Public bRepSQLBeginOpt As Boolean
        Public txtRepSQLBeginChar As String
        Public bRepSQLTermOpt As Boolean
        Public txtRepSQLTermChar As String
        Public txtAskOpenTrace As String
        Public txtTraceDirOption As String
        Public txtTraceDirSpecify As String
        Public txtTraceFileTypes As String
        Public txtLargeFileSize As String
        Public txtReadEndAmt As String
        Public txtNoPromptSmallFiles As String
        Public txtUseTabCategories As String
        Public txtCatName1 As String 'These will be unique to each user or Site of user.
        Public txtCatName2 As String
        Public txtCriteriaType As String
        Public txtCriteriaText As String
        Public txtStatementIDOpt As String
        Public iStatementIDStart As Short
        Public iStatementIDLen As Short
        Public txtDurationOpt As String
        Public iDurationStart As Short
        Public iDurationLen As Short
        Public txtShowDuration As String
        Public txtErrorLines As String
        Public iSQLSystemInsert As Short
        Public iSQLSystemDelete As Short
        Public iSQLSystemUpdate As Short
        Public iSQLSystemSelect As Short
        Public iSQLAppSelect As Short
        Public iSQLAppInsert As Short
        Public iSQLAppUpdate As Short
        Public iSQLAppDelete As Short
        Public strTraceFilename As String
        Public lLastSavePos As Integer
        Public iInsertGrid As Short
        Public iInsComment As Short
        Public strInsChar As String
        Public strLastOpenDir As String
        Public strLastReportDir As String
        Public strLastSaveDir As String
        Public bPartialOpen As Boolean
        Public lFileBegin As Integer
        Public lFileEnd As Integer
        Public iLastLoadOpt As Short
        Public iLastRefreshReadAmt As Short
        Public iLastRefreshOpt As Short
        Public iFavoriteCount As Short
        Public Filtered As Boolean
        Public FilterText As String

        Public txtTextEditor As String
        Public txtUseMouseWheel As String
        Public txtUsePageUpDown As String

    End Structure

    Public Function ReplaceFirst(ByVal aString As String, ByVal FindString As String, ByVal ReplaceString As String) As String
        Dim loc As Integer
        loc = aString.IndexOf(FindString)
        If loc >= 0 And Len(FindString) > 0 Then
            Return aString.Substring(0, loc) & ReplaceString & aString.Substring(loc + Len(FindString))
        Else
            Return aString
        End If
    End Function

    'Declare External functions
    Public Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer

    Private Const SW_SHOWNORMAL As Short = 1
    Public Sub ExecuteLink(ByRef LINK As String)

        Dim result As Integer
        On Error Resume Next

        If LINK = "" Then Exit Sub
        'assumption is that the information is in the same directory
        'of the Application

        result = ShellExecute(0, "open", LINK, "", My.Application.Info.DirectoryPath, SW_SHOWNORMAL)

        If result >= 0 And result <= 32 Then
            MsgBox("Error jumping to:" & LINK, MsgBoxStyle.Exclamation, "Warning")
        End If

    End Sub

End Module
