' Presents a dialog for choosing how much of a trace file to load. PreLoad must run before the
' form is shown: it fills the file-name and modified-time labels from a LoadDetails, sets each
' option caption and enabled state from the load action, and restores the last choice. The answer
' comes back through the shared giAnswer: cmdOK_Click sets it from the checked button, and
' cmdCancel_Click sets it to DoNotLoad. optLoadOption lets the rest of the code reach each radio
' button by its LoadSelection value.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class frmLoadOptions
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Maps a LoadSelection to its radio button. Any value not listed, such as a stored option that
    ''' matches none, falls back to the since-refresh button.
    ''' </summary>
    Function optLoadOption(ByVal Index As LoadDetails.LoadSelection) As System.Windows.Forms.RadioButton

        Select Case Index
            Case Is = LoadDetails.LoadSelection.SinceRefresh
                optLoadOption = optLoadOpt0SinceRef
            Case Is = LoadDetails.LoadSelection.SinceSave
                optLoadOption = optLoadOpt1SinceSave
            Case Is = LoadDetails.LoadSelection.LastPart
                optLoadOption = optLoadOpt2LastPart
            Case Is = LoadDetails.LoadSelection.CustomAmt
                optLoadOption = optLoadOpt3Custom
            Case Is = LoadDetails.LoadSelection.EntireFile
                optLoadOption = optLoadOpt4File
            Case Else
                optLoadOption = optLoadOpt0SinceRef
        End Select
    End Function

    ''' <summary>
    ''' Tests the buttons in order, so a later checked button overrides an earlier one. With none
    ''' checked, the result stays SinceRefresh.
    ''' </summary>
    Function optLoadOptionSelected() As LoadDetails.LoadSelection
        optLoadOptionSelected = LoadDetails.LoadSelection.SinceRefresh
        If optLoadOpt0SinceRef.Checked = True Then optLoadOptionSelected = LoadDetails.LoadSelection.SinceRefresh
        If optLoadOpt1SinceSave.Checked = True Then optLoadOptionSelected = LoadDetails.LoadSelection.SinceSave
        If optLoadOpt2LastPart.Checked = True Then optLoadOptionSelected = LoadDetails.LoadSelection.LastPart
        If optLoadOpt3Custom.Checked = True Then optLoadOptionSelected = LoadDetails.LoadSelection.CustomAmt
        If optLoadOpt4File.Checked = True Then optLoadOptionSelected = LoadDetails.LoadSelection.EntireFile
    End Function
    
    Private Sub cmdCancel_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdCancel.Click
        ' DoNotLoad tells the caller the dialog was cancelled. The caller reads giAnswer, since no
        ' DialogResult is set on OK.
        giAnswer = LoadDetails.LoadSelection.DoNotLoad
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdOK.Click
        giAnswer = optLoadOptionSelected()
        ' The choice is stored as the last option before validation, so even a rejected custom
        ' entry is remembered.
        AllSettings.iLastLoadOpt = giAnswer
        ' bValid ends True only when the custom amount must be refused. The default False lets the
        ' dialog close.
        Dim bValid As Boolean
        If giAnswer = LoadDetails.LoadSelection.CustomAmt Then
            ' Non-numeric text such as "abc" is refused. "0" and "-5" are refused by the check
            ' below.
            If Not VB.IsNumeric(txtCustomAmt.Text) Then
                bValid = True
            Else
                ' An amount above 32,767, which the setting cannot hold, is refused too. Fractions
                ' are rounded, e.g. "2.5" becomes 2.
                If CDbl(txtCustomAmt.Text) > Short.MaxValue OrElse CShort(txtCustomAmt.Text) <= 0 Then
                    bValid = True
                Else
                    ' Only an accepted amount is saved. A refused entry leaves the previous
                    ' iLastRefreshReadAmt in place.
                    AllSettings.iLastRefreshReadAmt = CShort(txtCustomAmt.Text)
                End If
            End If
        End If
        If bValid Then
            ' The form stays open so the amount can be corrected and OK pressed again.
            MsgBox("Enter a valid number of bytes to load.", 0, "Please fix this...")
        Else
            Me.Close()
        End If
    End Sub

    Sub PreLoad(ByRef FileInfo As LoadDetails)
        Dim bLargeFile As Boolean
        Dim lNowDiff, lModDiff As Date
        Dim iSec, iMin As Integer
        Dim iHour As Short
        Dim iTempLen As Integer
        Dim iTempLine As Short

        iTempLine = 37 ' cheatsheet: approximately how many characters that the label can take up
        ' load various file info:
        Dim sLenAddIn As String, sFile As String
        Dim lLen As Long
        ' Converts bytes to whole K. For example, 1,536,000 bytes gives " (1,500K)".
        lLen = CLng(FileInfo.FileSize / 1024)
        sLenAddIn = " (" & lLen.ToString("#,##0") & "K)"
        sFile = TraceParser.FilePath_Lose(FileInfo.FileName)
        ' truncate string if need be:
        If Len(sFile & sLenAddIn) > iTempLine Then
            ' Only the name is cut, so the size part stays whole. With the 9-character "
            ' (1,500K)", the name keeps 28 characters plus "...".
            iTempLen = iTempLine - Len(sLenAddIn)
            sFile = Mid(sFile, 1, iTempLen) & "..."
        End If
        Me.lblFilename.Text = sFile & sLenAddIn

        lModDiff = FileInfo.LastModified
        ' these are really stupid workarounds for bad DateDiff stuff
        lblModified.Text = CStr(lModDiff)

        lNowDiff = Now()
        Dim sModPriorWord As String
        sModPriorWord = ""

        ' A day difference of 0 means the file was modified on today's calendar date. Only then is
        ' an "ago" suffix built.
        If DateDiff(DateInterval.Day, lNowDiff, lModDiff) = 0 Then
            ' The difference of the two OLE Automation day values is turned back into a Date,
            ' whose time parts give the elapsed time. For example, 14:30:10 minus 12:05:00 gives 2
            ' h, 25 m and 10 s.
            iSec = Second(Date.FromOADate(lNowDiff.ToOADate - lModDiff.ToOADate))
            iMin = Minute(Date.FromOADate(lNowDiff.ToOADate - lModDiff.ToOADate))
            iHour = Hour(Date.FromOADate(lNowDiff.ToOADate - lModDiff.ToOADate))
            If iSec < 0 Then iSec = 0
            If iHour < 0 Then iHour = 0
            If iMin < 0 Then iMin = 0
            ' Each later test overrides the earlier ones, so only the largest nonzero unit is
            ' shown. The example above gives " (2 hours ago)".
            If iSec = 1 Then
                sModPriorWord = iSec & " second"
            End If
            If iSec > 1 Then
                sModPriorWord = iSec & " seconds"
            End If
            If iMin = 1 Then
                sModPriorWord = iMin & " minute"
            End If
            If iMin > 1 Then
                sModPriorWord = iMin & " minutes"
            End If
            If iHour = 1 Then
                sModPriorWord = iHour & " hour"
            End If
            If iHour > 1 Then
                sModPriorWord = iHour & " hours"
            End If

            ' When all parts are zero, which is under a second, the label keeps just the time.
            If iSec + iMin + iHour > 0 Then
                sModPriorWord = " (" & sModPriorWord & " ago)"
                Me.lblModified.Text = lModDiff.ToString() & sModPriorWord
            End If

        End If

        Dim bLoadOpt1 As Boolean

        ' txtLargeFileSize is in K. For example, "5000" sets the limit at 5,120,000 bytes.
        If FileInfo.FileSize > CInt(AllSettings.txtLargeFileSize) * 1024 Then bLargeFile = True
        If bLargeFile Then
            optLoadOption(LoadDetails.LoadSelection.EntireFile).Text = "&Entire trace file (Not Recommended)"
        Else
            optLoadOption(LoadDetails.LoadSelection.EntireFile).Text = "&Entire trace file"
        End If
        optLoadOption(LoadDetails.LoadSelection.LastPart).Text = "&Last part of the file (" & AllSettings.txtReadEndAmt & "K)"

        optLoadOption(LoadDetails.LoadSelection.SinceRefresh).Text = "Transactions since last &refresh"
        ' Shows how many K lie past the last saved position.
        optLoadOption(LoadDetails.LoadSelection.SinceSave).Text = "Transactions since last &save (" & Format((FileInfo.FileSize - AllSettings.lLastSavePos) / 1024, "#,##0") & "K)"
        ' LoadNew allows neither incremental option. LoadRecent allows since-save only if the
        ' saved position still lies within the file. Refresh also enables since-refresh and shows
        ' the K past lFileEnd.
        Select Case FileInfo.LoadOption
            Case TraceFile.LoadAction.LoadNew
                optLoadOption(LoadDetails.LoadSelection.SinceRefresh).Enabled = False
                optLoadOption(LoadDetails.LoadSelection.SinceSave).Enabled = False
            Case TraceFile.LoadAction.LoadRecent
                optLoadOption(LoadDetails.LoadSelection.SinceRefresh).Enabled = False
                If AllSettings.lLastSavePos <= FileInfo.FileSize Then
                    optLoadOption(LoadDetails.LoadSelection.SinceSave).Enabled = True
                Else
                    optLoadOption(LoadDetails.LoadSelection.SinceSave).Enabled = False
                End If
            Case TraceFile.LoadAction.Refresh
                optLoadOption(LoadDetails.LoadSelection.SinceRefresh).Enabled = True
                Dim sSinceText As String = optLoadOption(LoadDetails.LoadSelection.SinceRefresh).Text
                Dim sAddIn As String = Format((FileInfo.FileSize - AllSettings.lFileEnd) / 1024, "#,##0")
                optLoadOption(LoadDetails.LoadSelection.SinceRefresh).Text = sSinceText & " (" & sAddIn & "K)"
                If AllSettings.lLastSavePos <= FileInfo.FileSize Then
                    optLoadOption(LoadDetails.LoadSelection.SinceSave).Enabled = True
                Else
                    optLoadOption(LoadDetails.LoadSelection.SinceSave).Enabled = False
                End If
        End Select
        ' If this changes the text, txtCustomAmt_TextChanged runs, checks Custom and sets
        ' giAnswer. The selection steps below then override the checked button.
        If AllSettings.iLastRefreshReadAmt > -1 Then
            txtCustomAmt.Text = CStr(AllSettings.iLastRefreshReadAmt)
        End If
        bLoadOpt1 = True
        ' The previous option is restored only if its button is enabled. Otherwise large files
        ' default to the last part and other files to the entire file.
        If AllSettings.iLastLoadOpt > -1 Then
            If optLoadOption(AllSettings.iLastLoadOpt).Enabled = True Then
                optLoadOption(AllSettings.iLastLoadOpt).Checked = True
                bLoadOpt1 = False
            End If
        End If
        If bLoadOpt1 Then
            If bLargeFile = True Then
                optLoadOption(LoadDetails.LoadSelection.LastPart).Checked = True
            Else
                optLoadOption(LoadDetails.LoadSelection.EntireFile).Checked = True
            End If
        End If
    End Sub

    Private Sub txtCustomAmt_TextChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles txtCustomAmt.TextChanged
        ' Typing an amount selects Custom. It also sets giAnswer to CustomAmt, the same value
        ' cmdOK_Click tests for the custom case.
        optLoadOption(LoadDetails.LoadSelection.CustomAmt).Checked = True
        giAnswer = LoadDetails.LoadSelection.CustomAmt
    End Sub

    ''' <summary>
    ''' The handler has no body, so checking the entire-file option triggers nothing extra.
    ''' </summary>
    Private Sub optLoadOption4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optLoadOpt4File.CheckedChanged, optLoadOption4File.CheckedChanged

    End Sub

    ''' <summary>
    ''' All control setup is done in PreLoad rather than here.
    ''' </summary>
    Private Sub frmLoadOptions_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    End Sub
End Class
