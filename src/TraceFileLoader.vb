' Base for the trace loaders: the constructor readies the open file and the UI, subclasses then
' read through GetNextLine while bContinueLoad is set and set bLoaded, and AfterLoad closes the
' waiting form and the file. The constructor positions the file, resets the shared line counter
' and clears CurrentFileData, so it must run before any line is read.
Option Explicit On

Imports System.Text.RegularExpressions
Imports System.IO

Public Class TraceFileLoader

    Protected Waiting As New WaitingForm
    Public bLoaded As Boolean
    Protected FileInfo As LoadDetails
    Protected DateRegex As Regex
    ' DateMatch holds the last time found in a line
    Protected DateMatch As Match

    Public Sub New(ByRef FileDetails As LoadDetails)

        FileInfo = FileDetails

        bLoaded = False
        Cursor.Current = Cursors.AppStarting

        frmMain.DisableControls()

        frmMain.Refresh()

        bLoaded = False

        bContinueLoad = True

        If EOF(FileInfo.FileNum) Then
            bContinueLoad = False
        Else
            ' A start position of zero or below becomes 1, the first position Seek accepts.
            If FileInfo.StartAt <= 0 Then
                FileInfo.StartAt = 1
            End If

            Seek(FileInfo.FileNum, FileInfo.StartAt)
        End If

        gLineNumber = 0

        Settings.UpdateFileInfo(FileInfo)
        Waiting.ShowLoadingDetails(FileInfo)
        Waiting.Display()

        CurrentFileData.Clear()
        ' Matches a space-bounded time with any separator, such as " 13.45.07 ", with hours 00 to
        ' 24 and minutes and seconds 00 to 59.
        DateRegex = New Regex(" (2[01234]|0\d|1\d).[012345]\d.[012345]\d ")

    End Sub

    Public Sub AfterLoad()

        Waiting.Close()

        Cursor.Current = Cursors.Default

        If bLoaded Then

            frmMain.Text = TraceLicense.sCaptionPrefix & ": " & _
                TraceParser.FilePath_Lose(AllSettings.strTraceFilename)

            AllSettings.strLastOpenDir = TraceParser.FilePath_Get(AllSettings.strTraceFilename)

            Settings.RecentFiles_Add(AllSettings.strTraceFilename, AllSettings.lLastSavePos)

            Settings.SaveSettings()

        Else
            frmMain.Text = TraceLicense.sCaptionPrefix
        End If

        ' The file is closed whether or not the load succeeded.
        FileClose(FileInfo.FileNum)

    End Sub

    Protected Function GetNextLine() As String

        Dim iNumBytes As Integer
        Dim strLine As String

        ' Each read adds one to gLineNumber, which loaders copy into FileLineNum.
        strLine = LineInput(Me.FileInfo.FileNum)
        gLineNumber = gLineNumber + 1
        iNumBytes = Len(strLine)
        Me.Waiting.ShowBytesRead(iNumBytes)

        Return strLine

    End Function
End Class
