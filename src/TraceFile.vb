''' <summary>
''' Loads the trace file named in the settings. It opens the file for shared input, works out the
''' byte offset where reading should start, and sniffs the first lines to pick a trace type. It then
''' hands the open file to a loader for that type. LoadTraceFile runs OpenTraceFile, which runs
''' GetFileLoadOptions, then ValidTraceFile, then SeekToStart; a failing step closes the file and
''' returns False. LoadInfo is the shared state, carrying the file number, size and start offset
''' that the loader is built from.
''' </summary>
Public Class TraceFile
    Public BytesRead As Long

    Public LoadInfo As New LoadDetails      'contains all load file info

    Public IsLoaded As Boolean
    Public LoadCancelled As Boolean

    Private FileLoader As TraceFileLoader
    Private WaitForm As WaitingForm

    Public FileType As TraceFileType

    Enum LoadAction
        LoadNew = 1
        LoadRecent = 2
        Refresh = 3
    End Enum

    Enum TraceFileType
        AET = 1         'Proprietary PeopleSoft Application Engine Trace
        TraceSQL = 2    'Standard Oracle Trace file
        COBOL = 3       'Reserved
        OracleTrace = 4 'Reserved
        GartaFenReport = 5
        Unknown = 6
    End Enum

    Public ReadOnly Property FileSize() As Long
        Get
            Return LoadInfo.FileSize
        End Get
    End Property

    Public ReadOnly Property TraceFileNum() As Integer
        Get
            Return LoadInfo.FileNum
        End Get
    End Property

    Public Property FileName() As String
        Get
            Return LoadInfo.FileName
        End Get
        Set(ByVal Value As String)
            LoadInfo.FileName = Value
        End Set
    End Property

    Public ReadOnly Property FileNameOnly() As String
        Get
            Return TraceParser.FilePath_Lose(LoadInfo.FileName)
        End Get
    End Property

    ''' <summary>
    ''' A loader is created only for TraceSQL and AET, which is safe because ValidTraceFile never
    ''' returns True with any other FileType: Unknown is always mapped to one of the two.
    ''' </summary>
    Public Sub LoadTraceFile(ByVal Action As LoadAction, Optional ByRef iFileNum As Short = 0)
        LoadInfo.FileName = AllSettings.strTraceFilename
        LoadInfo.LoadOption = Action
        WaitForm = New WaitingForm
        LoadCancelled = False
        bContinueLoad = True
        IsLoaded = False

        If OpenTraceFile() Then
            Select Case FileType
                Case TraceFileType.TraceSQL
                    FileLoader = New LoadFileTypeTraceSQL(LoadInfo)
                Case TraceFileType.AET
                    FileLoader = New LoadFileTypeAET(LoadInfo)
            End Select
            If FileLoader.bLoaded Then
                grdTraceData.PopulateTraceGrid()
                frmMain.ViewAdvancedBasic(False)
                IsLoaded = True
            End If
            FileLoader.AfterLoad()
        End If

        ' Choosing DoNotLoad sets LoadCancelled, so a cancelled load gets no bad-file message. A
        ' missing file is not a cancel, so it gets the "does not exist" box and then this one.
        If Not LoadCancelled And Not IsLoaded Then
            MSGBOX_BadFile()
        End If
    End Sub

    ''' <summary>
    ''' Runs twice, before header sniffing and again once the file is accepted, so the loader starts
    ''' at the same offset the sniff began from.
    ''' </summary>
    Private Sub SeekToStart()
        ' A zero or negative start goes back to the first byte. A negative start can come from
        ' LastPart or CustomAmt on a small file.
        If LoadInfo.StartAt > 0 Then
            Seek(TraceFileNum, LoadInfo.StartAt)
        Else
            Seek(TraceFileNum, 1)
        End If
    End Sub

    Private Function OpenTraceFile() As Boolean
        Dim bFileExists As Boolean
        Dim iFileNumTemp As Short
        Dim bOpened As Boolean = False

        ' Dir returns an empty string when nothing matches the path.
        If Dir(LoadInfo.FileName) = "" Then
            bFileExists = False
        Else
            bFileExists = True
        End If

        If Not bFileExists Then
            MsgBox("The file " & LoadInfo.FileName & " does not exist. ")
            bOpened = False
            FileClose(iFileNumTemp)
        Else
            iFileNumTemp = FreeFile()      ' Set file number
            FileOpen(iFileNumTemp, LoadInfo.FileName, OpenMode.Input, , OpenShare.Shared)
            BytesRead = 0
            LoadInfo.FileNum = iFileNumTemp
            ' Size in bytes, needed before GetFileLoadOptions for the large-file test and the tail
            ' offsets.
            LoadInfo.FileSize = LOF(LoadInfo.FileNum)
            LoadInfo.LastModified = FileDateTime(LoadInfo.FileName)

            bOpened = GetFileLoadOptions()
            If Not bOpened Then
                FileClose(iFileNumTemp)
            End If

            If bOpened Then
                bOpened = ValidTraceFile()
                If Not bOpened Then FileClose(iFileNumTemp)
            End If
            If bOpened Then
                SeekToStart()
            End If
            OpenTraceFile = bOpened
        End If
    End Function

    Private Function GetFileLoadOptions() As Boolean
        Dim bCont As Boolean = True
        Dim bLargeFile As Boolean

        GetFileLoadOptions = True
        ' The setting is in kilobytes, so "500" gives a limit of 512000 bytes.
        If LoadInfo.FileSize > (CInt(AllSettings.txtLargeFileSize) * 1024) Then
            bLargeFile = True
        End If

        ' The dialog sets giAnswer. Small files skip it only when the no-prompt setting is not
        ' "0".
        If bLargeFile Or AllSettings.txtNoPromptSmallFiles = "0" Then     ' Checks to see if File is too large
            frmLoadOptions.PreLoad(LoadInfo)
            frmLoadOptions.ShowDialog()
        Else
            giAnswer = LoadDetails.LoadSelection.EntireFile
        End If
        If giAnswer = LoadDetails.LoadSelection.DoNotLoad Then
            GetFileLoadOptions = False
            LoadCancelled = True
        Else
            Settings.SaveSettings()
        End If

        If GetFileLoadOptions Then
            Select Case giAnswer
                Case LoadDetails.LoadSelection.SinceRefresh
                    LoadInfo.StartAt = AllSettings.lFileEnd
                Case LoadDetails.LoadSelection.SinceSave
                    LoadInfo.StartAt = AllSettings.lLastSavePos
                Case LoadDetails.LoadSelection.LastPart
                    ' Reads the last txtReadEndAmt kilobytes. With a 300000-byte file and "100",
                    ' StartAt = 300000 - 102400 = 197600. A 50000-byte file gives a negative
                    ' StartAt, which SeekToStart turns into byte 1.
                    LoadInfo.StartAt = LoadInfo.FileSize - (CInt(AllSettings.txtReadEndAmt) * 1024)
                Case LoadDetails.LoadSelection.CustomAmt
                    LoadInfo.StartAt = LoadInfo.FileSize - (AllSettings.iLastRefreshReadAmt * 1024)
                Case LoadDetails.LoadSelection.EntireFile
                    LoadInfo.StartAt = 0
            End Select
            ' SinceRefresh and SinceSave use positions stored in settings, which can be larger
            ' than the current file. Clamping keeps the start no later than the file's end.
            If LoadInfo.StartAt > LoadInfo.FileSize Then
                LoadInfo.StartAt = LoadInfo.FileSize
            End If
        End If
    End Function

    Private Function ValidTraceFile() As Boolean
        Dim iCount As Integer
        Dim iTolerance As Integer
        Dim sData As String
        Dim bValid As Boolean
        Dim strExt As String

        On Error GoTo TraceFileHeader_Error
        ' iTolerance is how many lines may be examined before the file is rejected; iCount counts
        ' lines read so far.
        iTolerance = AllSettings.txtErrorLines : iCount = 1

        'save this for next READ from outside sub
        SeekToStart()

        sData = UCase(LineInput(TraceFileNum))
        FileType = TraceFileType.Unknown

        Do While iCount <= iTolerance And Not bValid

            If sData.Contains("APPLICATION ENGINE") Then
                bValid = True
                FileType = TraceFileType.AET
            End If

            ' A bare statement line marks the file valid but leaves FileType Unknown, so the
            ' extension check below decides the type.
            If sData.StartsWith("UPDATE") Or _
                    sData.StartsWith("INSERT") Or _
                    sData.StartsWith("DELETE") Or _
                    sData.StartsWith("%SELECT") Then
                bValid = True
            End If

            If sData.Contains("STMT=") Then
                bValid = True
                FileType = TraceFileType.TraceSQL
            End If

            If bValid = False Then
                sData = UCase(LineInput(TraceFileNum))
                gLineNumber += 1
                iCount += 1
            End If
        Loop
        ' Any extension other than "aet" becomes TraceSQL, including a name with no dot, which
        ' GetFileExtension reports as "txt".
        If FileType = TraceFileType.Unknown Then
            strExt = GetFileExtension(FileName)
            If strExt = "aet" Then
                FileType = TraceFileType.AET
            Else
                FileType = TraceFileType.TraceSQL
            End If
        End If

        ' An invalid file skips this and falls into the label below, so it also returns False.
        If bValid Then
            ValidTraceFile = True
            Exit Function 'do not reset filepointer
        End If

TraceFileHeader_Error:
        Return False
    End Function

    Private Sub MSGBOX_BadFile()
        Dim strMSG As String

        strMSG = "Unable to load this file into GartaFen.  Next steps: " & vbCr & vbCr _
        & "   1.  Verify this is a valid SQL trace file produced by online or batch processing." & vbCr _
        & "   2.  Increase the Error Tolerance specified in the Advanced tab of Tools > Options."

        MsgBox(strMSG, , "Error Opening Trace File")

    End Sub

    ''' <summary>
    ''' Scans back from the end for the last dot and returns the lowercased text after it: "run.AET"
    ''' gives "aet", while a name without a dot gives "txt".
    ''' </summary>
    Public Shared Function GetFileExtension(ByRef strFileName As String) As String
        Dim intCT As Short
        intCT = Len(strFileName)
        Do While intCT > 0 AndAlso Not Mid(strFileName, intCT, 1) = "."
            intCT = intCT - 1
        Loop
        If intCT = 0 Then
            GetFileExtension = "txt"
        Else
            GetFileExtension = Mid(strFileName, intCT + 1, Len(strFileName) - intCT)
        End If
        GetFileExtension = LCase(GetFileExtension)
    End Function

End Class
