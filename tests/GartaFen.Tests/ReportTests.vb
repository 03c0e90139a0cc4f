''' <summary>
''' Checks the SQL report writer on the sample trace: which statements it writes, in what order, and
''' how the report options prefix, open and close each one. Report opens the trace, lets a test
''' change settings, writes the report to a temp file and returns its text.
''' </summary>
Public Class ReportTests
    ''' <summary>
    ''' AllSettings is set back to the value saved before the options ran, and the temp file is
    ''' deleted, even when writing fails.
    ''' </summary>
    Private Shared Function Report(Optional options As Action = Nothing) As String
        Dim path As String = IO.Path.GetTempFileName()
        Dim saved As AppSettings = AllSettings
        Try
            OpenTrace("sample.aet")
            If options IsNot Nothing Then options()
            ' The report is built from the grid's rows, so anything that hides rows before this
            ' call leaves them out of the report as well.
            GartaFen.My.MyProject.Forms.frmReportOptions.WriteReport(path)
            Return IO.File.ReadAllText(path)
        Finally
            AllSettings = saved
            IO.File.Delete(path)
        End Try
    End Function

    ''' <summary>
    ''' With default options, each statement is preceded by its step name line and followed by a ';'
    ''' line, as after the 'KU0001' that closes the first UPDATE.
    ''' </summary>
    <Fact>
    Public Sub ReportWritesShownStatementsWithStepNames()
        Run(Sub()
                Dim text As String = Report()
                Assert.StartsWith("HR_SAMPLE.MAIN.Step01" & vbCrLf & "UPDATE PS_JOB", text)
                Assert.Contains("'KU0001'" & vbCrLf & ";" & vbCrLf, text)
                Assert.Contains("HR_SAMPLE.MAIN.Step02" & vbCrLf & "INSERT INTO PS_AUDIT_TBL", text)
                Assert.Contains("HR_SAMPLE.MAIN.Step04" & vbCrLf & "SELECT EMPLID", text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReportOptionsShapeEachStatement()
        Run(Sub()
                Dim text As String = Report(Sub()
                                                AllSettings.txtPrefixReport = "1"
                                                AllSettings.txtPrefixRepChar = "--"
                                                AllSettings.bRepSQLBeginOpt = True
                                                AllSettings.txtRepSQLBeginChar = "/* go */"
                                                AllSettings.bRepSQLTermOpt = False
                                            End Sub)
                Assert.StartsWith("--HR_SAMPLE.MAIN.Step01" & vbCrLf & "/* go */" & vbCrLf & "UPDATE PS_JOB", text)
                ' With the terminator option off, no ';' line is written anywhere in the report.
                Assert.DoesNotContain(";", text)

                text = Report(Sub() AllSettings.bRepCobolIdent = False)
                Assert.DoesNotContain("HR_SAMPLE", text)
                Assert.StartsWith("UPDATE PS_JOB", text)

                ' Clearing view 6 removes the UPDATE rows, and with them their report entries; the
                ' box is checked again at once so later code sees those rows.
                text = Report(Sub() Main.chkSQLViews(6).Checked = False)
                Main.chkSQLViews(6).Checked = True
                Assert.DoesNotContain("UPDATE", text)
                Assert.Contains("INSERT", text)
            End Sub)
    End Sub
End Class
