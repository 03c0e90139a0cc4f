''' <summary>
''' Progress window used both while a trace file loads and while a report is exported. For loading,
''' the form is created, shown with Display, given the file size through ShowLoadingDetails, then
''' fed each processed line through ShowBytesRead. For exporting, ReportStart sets the bar's range
''' from the row bound and ReportUpdate moves it one row at a time. The Cancel button only clears
''' the shared bContinueLoad flag.
''' </summary>
Public Class WaitingForm
    Inherits frmWaiting
    Private TotalBytes As Long
    ''' <summary>
    ''' BytesRead is never reset, so it keeps adding across every ShowBytesRead call made on this
    ''' instance.
    ''' </summary>
    Private BytesRead As Long = 0
    Private FileInfo As LoadDetails

    Public Sub New()
        Me.Text = "Loading Trace File..."
        lblProcessing.Visible = True
        lblRecords.Text = ""
        lblRecords.Visible = True
        prgTraceBar.Value = 0
        prgTraceBar.Maximum = 1
    End Sub

    Public Sub Display()
        lblStatusMessage.Text = ""
        Me.Show()
        Me.Left = frmMain.Left + 30
        Me.Top = frmMain.Top + 200
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        'Signals global variable to stop loading
        bContinueLoad = False
    End Sub

    Public Sub ShowLoadingDetails(ByVal FileDetails As LoadDetails)
        'Displays the file name, size of the file being loaded
        Dim strFileName As String
        Dim strFileSize As String

        TotalBytes = FileDetails.FileSize
        strFileName = TraceParser.FilePath_Lose(FileDetails.FileName)

        ' Long names are cut to PT_MAX_FILE_DISP_LEN characters and "..." is added.
        If Len(strFileName) > PT_MAX_FILE_DISP_LEN Then
            strFileName = Mid(strFileName, 1, PT_MAX_FILE_DISP_LEN) & "..."
        End If

        lblFileName.Text = strFileName
        ' For example, 2,048,000 bytes gives 2000 and shows "2,000K".
        strFileSize = Format(TotalBytes / 1024, "#,###") & "K"
        lblFileSize.Text = strFileSize

        ' A maximum of 100 lets the percent values below be used as bar values directly.
        If TotalBytes > 0 Then
            'Progress bar shows percent
            prgTraceBar.Maximum = 100
        Else
            prgTraceBar.Maximum = 1
        End If

        ' For a partial open, TotalBytes becomes the length of the chosen range, so the percent
        ' tracks that part, and the label reads like "100K of 2,000K".
        If AllSettings.bPartialOpen And bContinueLoad = True Then
            TotalBytes = AllSettings.lFileEnd - AllSettings.lFileBegin
            strFileSize = Format(TotalBytes / 1024, "#,##0") & "K"
            Me.lblFileSize.Text = strFileSize & " of " & lblFileSize.Text
            Me.Text = "Loading partial trace file..."
        End If
    End Sub

    Public Sub ShowBytesRead(ByRef iBytes As Integer)
        'Updates the number of bytes previously processed, with the number just processed
        Dim strRecords As String
        Dim strPercent As String

        ' Each call adds its byte count plus one.
        BytesRead = BytesRead + iBytes + 1
        Dim iPercent As Integer
        ' For example, 512,000 bytes read of 2,048,000 gives 25.
        iPercent = CInt((BytesRead / TotalBytes) * 100)
        ' Lines ending in a bare line feed, or a part that starts inside a line, can count past the total.
        If iPercent > 100 Then iPercent = 100

        'Update progress bar only if percent has changed
        If iPercent > prgTraceBar.Value + 2 Then
            ' The bar moves only when the percent is more than 2 ahead, so from 10 it waits for
            ' 13, which keeps repaints few.
            prgTraceBar.Value = iPercent
            prgTraceBar.Refresh()
        End If

        ' The count of records comes from CurrentFileData and is written only when it changes.
        strRecords = CurrentFileData.TotalLines.ToString
        If Me.lblRecords.Text <> strRecords Then
            Me.lblRecords.Text = strRecords
        End If

        strPercent = iPercent & "%"
        If Me.lblPercent.Text <> strPercent Then
            Me.lblPercent.Text = strPercent
            Me.lblPercent.Refresh()
        End If
    End Sub

    Public Sub UpdateStatus(ByVal StatusText As String)
        Me.lblStatusMessage.Text = StatusText
        lblStatusMessage.Refresh()
    End Sub

    Public Sub ReportStart(ByRef iUpBound As Integer, ByRef strSavedFile As String)
        Me.Text = "Exporting Trace File..."
        ' Setting Maximum one above the bound lets row indices 0 through iUpBound fit on the bar.
        Me.prgTraceBar.Maximum = iUpBound + 1
        Me.lblFileSizeHdr.Visible = False
        lblFileName.Text = TraceParser.FilePath_Lose(strSavedFile)
        Me.Show()
    End Sub

    Public Sub ReportUpdate(ByVal iCurrentRow As Integer)
        Dim strThisPercent As String
        Dim dblThisPercent As Double = 0

        ' The row must lie within the bar's range, or setting Value throws.
        prgTraceBar.Value = iCurrentRow
        Me.lblRecords.Text = CStr(iCurrentRow)
        lblRecords.Refresh()

        ' Maximum is iUpBound + 1, so row iUpBound gives 100%.
        dblThisPercent = iCurrentRow / (prgTraceBar.Maximum - 1)

        ' The "%" format multiplies by 100, so row 50 with a bound of 200 gives 0.25 and shows
        ' "25%".
        strThisPercent = dblThisPercent.ToString("00%")
        lblPercent.Text = strThisPercent

        Me.Refresh()
    End Sub
End Class
