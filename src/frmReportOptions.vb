Friend Class frmReportOptions
    Inherits System.Windows.Forms.Form

    Private Sub cmdCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreate.Click
        Dim frmDialogForm As New FileDialog(FileDialog.Action.SaveReportFile, "Save the SQL report as...")

        ' A cancelled file dialog writes nothing and leaves this dialog open.
        If frmDialogForm.bGotFile Then
            WriteReport(frmDialogForm.FileName)
            AllSettings.strLastReportDir = TraceParser.FilePath_Get(frmDialogForm.FileName)
            Settings.SaveSettings()
            Me.Close()
        End If
    End Sub

    Private Sub cmdOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOptions.Click
        frmToolsOptions.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes the statements the grid shows now, in grid order, following the SQL Reports options.
    ''' </summary>
    Public Sub WriteReport(ByVal strFileName As String)
        Dim Waiting As New WaitingForm
        Dim iFile As Integer
        Dim strComment As String = ""
        Dim trLine As TraceLine

        If AllSettings.txtPrefixReport = "1" Then strComment = AllSettings.txtPrefixRepChar
        Waiting.ReportStart(frmMain.dgTraceGrid.RowCount, strFileName)

        iFile = FreeFile()
        FileOpen(iFile, strFileName, OpenMode.Output)
        For Each row As DataGridViewRow In frmMain.dgTraceGrid.Rows
            ' The "N/A" row of an empty grid stands for no statement.
            If CStr(row.Cells("Action").Value) <> "N/A" Then
                trLine = CurrentFileData.AllData(CInt(row.Cells("ArrayNo").Value))
                If AllSettings.bRepCobolIdent And trLine.StepName <> "" Then
                    PrintLine(iFile, strComment & trLine.StepName)
                End If
                ' The begin and end texts stand on lines of their own, since a formatted INSERT
                ' ends in a column name comment.
                If AllSettings.bRepSQLBeginOpt Then PrintLine(iFile, AllSettings.txtRepSQLBeginChar)
                PrintLine(iFile, TraceParser.FormatSQL(trLine.SQLText, TraceParser.FormatOutputType.File))
                If AllSettings.bRepSQLTermOpt Then PrintLine(iFile, AllSettings.txtRepSQLTermChar)
                PrintLine(iFile)
            End If
            Waiting.ReportUpdate(row.Index + 1)
        Next
        FileClose(iFile)

        Waiting.Close()
    End Sub
End Class
