Imports System.Reflection

''' <summary>
''' Each test passes its body to Run, loads a trace either from a data file or from a temporary file
''' built here, and then checks the parsed TraceLine rows, the grid columns or the saved settings.
''' </summary>
Public Class ViewTests
    ''' <summary>
    ''' The file name is made unique with a GUID in "N" format, which is 32 hex digits with no
    ''' hyphens, so calls never overwrite each other's traces; the .tracesql extension is kept so
    ''' the loader sees an ordinary online trace.
    ''' </summary>
    Private Shared Function TempTrace(ParamArray lines() As String) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "gartafen_" & Guid.NewGuid().ToString("N") & ".tracesql")
        IO.File.WriteAllLines(path, lines)
        Return path
    End Function

    ''' <summary>
    ''' The cursor number goes right after "Cur#", which is how statements and their later binds are
    ''' paired, and every line gets RC=0 and a 0.1 second duration. For example, Line(7, "Bind-1
    ''' ...") ends in "Cur#7.1.DB RC=0 Dur=0.100000 Bind-1 ...".
    ''' </summary>
    Private Shared Function Line(cursor As Integer, text As String) As String
        Return "PSAPPSRV.1 (1) 	 1-1 	 10.00.00 	 0.1 Cur#" & cursor & ".1.DB RC=0 Dur=0.100000 " & text
    End Function

    <Fact>
    Public Sub OpenChecksCustomAmountAndReportsBadFiles()
        Run(Sub()
                AllSettings.strTraceFilename = DataFile("online.tracesql")
                Dim texts As List(Of String) = Nothing
                ' The first lambda works the load options dialog, and the second, a LoadNew load,
                ' is what brings that dialog up.
                Answer(Of frmLoadOptions)(Sub(f)
                                              f.optLoadOpt3Custom.Checked = True
                                              f.txtCustomAmt.Text = "abc"
                                              ' "abc" is not a number, so OK is refused with a
                                              ' message and the dialog stays open for the next
                                              ' value.
                                              texts = Messages(Sub() f.cmdOK.PerformClick())
                                              ' More K than the setting can hold is refused the same way.
                                              f.txtCustomAmt.Text = "40000"
                                              texts.AddRange(Messages(Sub() f.cmdOK.PerformClick()))
                                              ' One is accepted, so the load goes ahead and the
                                              ' amount is kept as the last refresh read amount.
                                              f.txtCustomAmt.Text = "1"
                                              f.cmdOK.PerformClick()
                                          End Sub, Sub() CurrentFile.LoadTraceFile(TraceFile.LoadAction.LoadNew))
                ' The non-numeric text and the over-large amount give exactly the same message.
                Assert.Equal({"Enter a valid number of bytes to load.", "Enter a valid number of bytes to load."}, texts)
                Assert.True(CurrentFile.IsLoaded)
                Assert.Equal(1, AllSettings.iLastRefreshReadAmt)

                ' A missing path is reported by name before any parsing is tried.
                texts = Messages(Sub() OpenTrace("no_such_file.tracesql"))
                Assert.StartsWith("The file ", texts(0))
                Assert.Contains("does not exist", texts(0))
                ' Two plain words are not a trace, so exactly one message is shown and no file
                ' stays loaded.
                Dim notTrace As String = TempTrace("hello", "world")
                texts = Messages(Sub() OpenTrace(notTrace))
                Assert.Single(texts)
                Assert.StartsWith("Unable to load this file", texts(0))
                Assert.False(CurrentFile.IsLoaded)
            End Sub)
    End Sub

    <Fact>
    Public Sub OnlineTracePutsBindsInPlaceWithDurationsAndSteps()
        Run(Sub()
                OpenTrace("online.tracesql")
                Dim all As List(Of TraceLine) = CurrentFileData.AllData
                ' Bind values are put in place of the placeholders, and string values are quoted.
                Assert.Equal("SELECT EMPLID, NAME FROM PS_PERSONAL_DATA WHERE EMPLID = 'KU0001'", all(0).SQLText)
                ' The expected text shows a quote inside a value doubled and NULL in place of an
                ' empty value.
                Assert.Equal("INSERT INTO PS_JOB (EMPLID, EFFSEQ, COMMENTS, DEPTID) VALUES ('KU0001', 0, NULL, 'O''NEI')", all(1).SQLText)
                ' The step marker read before the insert names its step.
                Assert.Equal("HR_JOB_INS", all(1).StepName)
                Assert.Equal("UPDATE PS_JOB SET DEPTID = '10200' WHERE EMPLID = 'KU0001'", all(2).SQLText)
                ' A later bind line for cursor 1 re-runs its statement with the new value.
                Assert.Equal("SELECT EMPLID, NAME FROM PS_PERSONAL_DATA WHERE EMPLID = 'KU0002'", all(4).SQLText)
                ' The re-run row keeps the file line of its own bind, which is the same line the
                ' text filter finds for KU0002.
                Assert.Equal(14, all(4).FileLineNum)
                ' Each duration applies to the statement before it.
                Assert.Equal({0.0025, 0.001, 0.0003, 0.00012, 0.0007, 0.0007}, all.Select(Function(t) t.Duration))
            End Sub)
    End Sub

    <Fact>
    Public Sub BindValuesAreTypedAndDurationsCanStayOnTheirLine()
        Run(Sub()
                ' With DurationBelow off, each statement takes the duration on its own line, which
                ' is the 0.1 written by Line.
                GartaFen.My.MySettings.Default.DurationBelow = False
                OpenTrace(TempTrace(
                    Line(7, "COM Stmt=UPDATE PS_X SET A = :1, B = :2, C = :3, D = :4, E = :5 WHERE F = :6"),
                    Line(7, "Bind-1 type=2 length=3 value=123"),
                    Line(7, "Bind-2 type=19 length=2 value=45"),
                    Line(7, "Bind-3 type=2 length=0 value="),
                    Line(7, "Bind-4 length=2 value=42"),
                    Line(7, "Bind-5 length=3 value=007"),
                    Line(7, "Bind-6 type=8 length=3 value=1.5")))
                ' The expected text shows type 2 values quoted, types 19 and 8 left bare, a
                ' zero-length value turned into NULL, and a typeless 42 left bare while a typeless
                ' 007 is quoted, so its leading zeros survive.
                Assert.Equal("UPDATE PS_X SET A = '123', B = 45, C = NULL, D = 42, E = '007' WHERE F = 1.5", CurrentFileData.AllData(0).SQLText)
                Assert.Equal(0.1, CurrentFileData.AllData(0).Duration)
            End Sub)
    End Sub

    <Fact>
    Public Sub CursorsAreMatchedWhateverTheirOrder()
        Run(Sub()
                ' Statements are opened on cursors 9, 3 and 5 in that order, then binds arrive out
                ' of order and one arrives for cursor 4, which never had a statement.
                OpenTrace(TempTrace(
                    Line(9, "COM Stmt=DELETE FROM PS_A WHERE K = :1"),
                    Line(3, "COM Stmt=DELETE FROM PS_B WHERE K = :1"),
                    Line(3, "Bind-1 type=2 length=1 value=b"),
                    Line(5, "COM Stmt=DELETE FROM PS_C"),
                    Line(9, "Bind-1 type=2 length=1 value=a"),
                    Line(4, "Bind-1 type=2 length=1 value=none"),
                    Line(3, "Bind-1 type=2 length=1 value=c")))
                ' Seven lines give five rows. PS_A keeps ":1" because its bind came only after
                ' other statements, each bind repeats its own cursor's statement, and the bind for
                ' cursor 4 adds nothing.
                Assert.Equal({"DELETE FROM PS_A WHERE K = :1", "DELETE FROM PS_B WHERE K = 'b'", "DELETE FROM PS_C",
                              "DELETE FROM PS_A WHERE K = 'a'", "DELETE FROM PS_B WHERE K = 'c'"},
                             CurrentFileData.AllData.Select(Function(t) t.SQLText))
            End Sub)
    End Sub

    <Fact>
    Public Sub AutoStatementIdFindsTheCounterColumnOrTakesTheFirstWord()
        Run(Sub()
                ' With the option at "0", the statement ID column is worked out from the lines
                ' themselves.
                AllSettings.txtStatementIDOpt = "0"
                ' Each built line has the counter "1-i" as its second word, closed by a comma, and
                ' repeats the same DELETE.
                Dim counted = Function(n As Integer) Enumerable.Range(1, n).Select(Function(i) "PSAPPSRV.1 (1) 1-" & i & ",10.00.00 Cur#1.1.DB RC=0 Dur=0.1 COM Stmt=DELETE FROM PS_A").ToArray()
                ' The counter's last digit is followed by a comma, not a space.
                OpenTrace(TempTrace(counted(4)))
                ' Four lines are enough for the counter to be found, so the first row's ID is
                ' "1-1".
                Assert.Equal("1-1", CurrentFileData.AllData(0).StatementID)
                ' Three lines are too few for the counter, so the first word is taken.
                OpenTrace(TempTrace(counted(3)))
                Assert.Equal("PSAPPSRV.1", CurrentFileData.AllData(0).StatementID)
                ' No sampled line has a marker.
                OpenTrace(TempTrace("UPDATE PS_X SET A = 1"))
                Assert.True(CurrentFile.IsLoaded)
                ' An empty grid reports a single "N/A" as its Action column.
                Assert.Equal({"N/A"}, GridColumn("Action"))
            End Sub)
    End Sub

    <Fact>
    Public Sub StepMarkersAndSelectTablesAreReadToTheirEnd()
        Run(Sub()
                ' The GETSTMT line on cursor 2 names the step for the statement that follows on
                ' the same cursor.
                OpenTrace(TempTrace(
                    Line(2, "GETSTMT Stmt=HR_JOB_SEL"),
                    Line(2, "COM Stmt=SELECT EMPLID FROM PS_JOB;")))
                Assert.Equal("HR_JOB_SEL", CurrentFileData.AllData(0).StepName)
                ' The trailing semicolon is not taken as part of the table name.
                Assert.Equal("PS_JOB", CurrentFileData.AllData(0).TableName)
            End Sub)
    End Sub

    <Fact>
    Public Sub AppEngineTraceGivesStepsRowsDurationsAndBinds()
        Run(Sub()
                OpenTrace("sample.aet")
                ' The .aet file is recognised as an Application Engine trace rather than an online
                ' one.
                Assert.Equal(TraceFile.TraceFileType.AET, CurrentFile.FileType)
                Dim all As List(Of TraceLine) = CurrentFileData.AllData
                ' Step names are qualified with the program and section, one per statement.
                Assert.Equal({"HR_SAMPLE.MAIN.Step01", "HR_SAMPLE.MAIN.Step02", "HR_SAMPLE.MAIN.Step03", "HR_SAMPLE.MAIN.Step04"}, all.Select(Function(t) t.StepName))
                ' The 2.0 makes the whole array literal Double, so the counts compare as numbers.
                Assert.Equal({2.0, 1, 0, 0}, all.Select(Function(t) t.RowsUpdated))
                Assert.Equal({2.0, 3, 1, 0}, all.Select(Function(t) t.Duration))
                Assert.Equal("INSERT INTO PS_AUDIT_TBL (EMPLID, AMOUNT) VALUES ('KU0002', 150)", all(1).SQLText)
                Assert.Equal("SELECT EMPLID FROM PS_JOB WHERE DEPTID = '10200'", all(3).SQLText)
                ' Only show when rows were updated
                Main.chkUpdatedRows.Checked = True
                ' Only the two statements with a nonzero row count stay in the grid.
                Assert.Equal({"UPDATE", "INSERT"}, GridColumn("Action"))

                ' A line with no ")" among the binds, and a %Select whose rows line follows its "/".
                OpenTrace(TempTrace("PeopleTools 8.49 - Application Engine",
                                    "-- 10.15.00 .......(A.MAIN.Step01) (SQL)",
                                    "UPDATE PS_JOB SET COMMENTS = 'X' WHERE EMPLID = :1", "/",
                                    "-- Bind variables:", "-- 1) KU0001", "", "-- Row(s) affected: 2",
                                    "-- 10.15.02 .......(A.MAIN.Step02) (Do Select)",
                                    "%Select(EMPLID) SELECT EMPLID FROM PS_JOB", "/", "-- Row(s) affected: 1",
                                    "-- 10.15.03 Application Engine ended normally"))
                all = CurrentFileData.AllData
                Assert.Equal({"UPDATE PS_JOB SET COMMENTS = 'X' WHERE EMPLID = 'KU0001'", "SELECT EMPLID FROM PS_JOB"}, all.Select(Function(t) t.SQLText))
                ' Each rows line is credited to the statement above it, the %Select included.
                Assert.Equal({2.0, 1}, all.Select(Function(t) t.RowsUpdated))
            End Sub)
    End Sub

    <Fact>
    Public Sub TypeBoxesSplitSystemAndApplicationTablesAndAreSaved()
        Run(Sub()
                OpenTrace("online.tracesql")
                ' Clearing box 7 hides the SELECT on an application table, leaving three rows.
                Main.chkSQLViews(7).Checked = False
                Assert.Equal({"INSERT", "UPDATE", "DELETE"}, GridColumn("Action"))
                Main.chkSQLViews(3).Checked = True
                ' Box 3 brings back a SELECT on PSOPRDEFN, a system table, in the third grid row.
                Assert.Equal({"INSERT", "UPDATE", "SELECT", "DELETE"}, GridColumn("Action"))
                Assert.Equal("PSOPRDEFN", GridColumn("Table")(2))
                ' Both boxes are written to the settings store at once, with 1 for shown and 0 for
                ' hidden.
                Assert.Equal("1", GetSetting("PSTrace", "General", "SysSelect"))
                Assert.Equal("0", GetSetting("PSTrace", "General", "AppSelect"))
            End Sub)
    End Sub

    <Fact>
    Public Sub TextFilterIgnoresCaseOrUsesPatternsAndKeepsHistory()
        Run(Sub()
                OpenTrace("online.tracesql")
                Main.chkUseFilter.Checked = True
                ' Lower-case "ku0002" still matches the upper-case value, so the match ignores
                ' case.
                Main.txtFilterText.Text = "ku0002"
                Press(Main.cmdApplyFilter)
                Assert.Equal("ku0002", AllSettings.FilterText)
                Assert.Equal({"14"}, GridColumn("LineNo"))
                Main.chkRegEx.Checked = True
                Main.txtFilterText.Text = "^(UPDATE|DELETE) "
                Press(Main.cmdApplyFilter)
                Assert.Equal({"UPDATE", "DELETE"}, GridColumn("Action"))
                ' Each applied filter text is added to the drop-down's history in the order it was
                ' applied.
                Assert.Equal({"ku0002", "^(UPDATE|DELETE) "}, Main.txtFilterText.Items.Cast(Of String))
                ' A pattern that is not valid matches nothing.
                Main.txtFilterText.Text = "(UPDATE"
                Press(Main.cmdApplyFilter)
                Assert.Equal({"N/A"}, GridColumn("Action"))
                ' Pressing the box turns the filter off, and all five shown rows return.
                Press(Main.chkUseFilter)
                Assert.Equal(5, grdTraceData.Rows)
            End Sub)
    End Sub

    ''' <summary>
    ''' OnItemClicked is protected on ToolStrip, so it is invoked by reflection on ColumnChooser
    ''' with the named item, just as a click on that menu entry would do.
    ''' </summary>
    Private Shared Sub Choose(item As String)
        GetType(ToolStrip).GetMethod("OnItemClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main.ColumnChooser, {New ToolStripItemClickedEventArgs(Main.ColumnChooser.Items(item))})
    End Sub

    <Fact>
    Public Sub RowMenuHidesTablesAndCopiesTheGrid()
        Run(Sub()
                OpenTrace("online.tracesql")
                grdTraceData.CurrentRow = 0
                ' A right-click in the grid body with row 0 current builds the row menu, which
                ' offers to hide that row's table.
                GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main.dgTraceGrid, {New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)})
                Choose("HIDET-PS_PERSONAL_DATA")
                ' Hiding PS_PERSONAL_DATA removes both of its SELECT rows.
                Assert.Equal({"INSERT", "UPDATE", "DELETE"}, GridColumn("Action"))
                ' A right-click below the rows offers a shown table, not the one just hidden.
                GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main.dgTraceGrid, {New MouseEventArgs(MouseButtons.Right, 1, 5, Main.dgTraceGrid.Height - 5, 0)})
                Assert.Null(Main.ColumnChooser.Items("HIDET-PS_PERSONAL_DATA"))
                ' The distinct table names of the shown rows are copied one per line, in grid
                ' order.
                Choose("COPYDISTINCT")
                Assert.Equal("PS_JOB" & vbCrLf & "PS_AUDIT_TBL", Clipboard.GetText())
                grdTraceData.CurrentRow = 1
                ' The grid copy holds only rows still in view, so the hidden table does not
                ' appear.
                Choose("COPYGRID")
                Assert.Contains("UPDATE", Clipboard.GetText())
                Assert.DoesNotContain("PS_PERSONAL_DATA", Clipboard.GetText())
                ' The copy leaves no row selected; the current row is still the one in view.
                Assert.Equal("UPDATE", CurrentFileData.CurrentTraceLine.Action)
            End Sub)
    End Sub

    <Fact>
    Public Sub HeaderMenuHidesAndShowsColumns()
        Run(Sub()
                OpenTrace("online.tracesql")
                Dim grid As DataGridView = Main.dgTraceGrid
                ' The right-click falls just past the row headers and 5 pixels down, which is in
                ' the column header, so only column entries are offered.
                GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New MouseEventArgs(MouseButtons.Right, 1, grid.RowHeadersWidth + 5, 5, 0)})
                Assert.True(Main.ColumnChooser.Items.Cast(Of ToolStripMenuItem).All(Function(i) i.Name.StartsWith("HIDEC-")))
                ' A tick marks a shown column, and SQLText starts hidden for this trace.
                Assert.False(DirectCast(Main.ColumnChooser.Items("HIDEC-SQLText"), ToolStripMenuItem).Checked)
                ' Choosing an entry flips its column, so Dur is hidden and SQLText is shown.
                Choose("HIDEC-Dur")
                Choose("HIDEC-SQLText")
                Assert.False(grid.Columns("Dur").Visible)
                Assert.True(grid.Columns("SQLText").Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub SortingBreaksTiesByLineNumber()
        Run(Sub()
                OpenTrace("online.tracesql")
                Main.dgTraceGrid.Sort(Main.dgTraceGrid.Columns("Action"), ComponentModel.ListSortDirection.Ascending)
                Assert.Equal({"15", "4", "1", "14", "9"}, GridColumn("LineNo"))
            End Sub)
    End Sub

    <Fact>
    Public Sub DetailShowsInsertGridSqlAndSteps()
        Run(Sub()
                OpenTrace("online.tracesql")
                Main.chkUseFilter.Checked = True
                ' The "emplid" filter leaves four rows, the ones the detail form counts through.
                Main.txtFilterText.Text = "emplid"
                Press(Main.cmdApplyFilter)
                Dim row As Integer = GridColumn("Action").IndexOf("INSERT")
                grdTraceData.CurrentRow = row
                Dim seen As New List(Of String)
                Answer(Of frmSQLDetail)(Sub(f)
                                            seen.Add(f.lblStatementCount.Text)
                                            ' Row 3 of the insert grid pairs the DEPTID column
                                            ' with its value, shown with a single quote inside.
                                            seen.Add(f.dgInsertGrid.Rows(3).Cells(0).Value & "=" & f.dgInsertGrid.Rows(3).Cells(1).Value)
                                            Press(f.cmdCopy)
                                            seen.Add(Clipboard.GetText())
                                            ' Ctrl+PageDown moves to the next statement and
                                            ' selects its first column name.
                                            Key(f, Keys.Control Or Keys.PageDown)
                                            seen.Add(f.lblStatementCount.Text)
                                            seen.Add(f.txtSQLStatement.SelectedText)
                                            Press(f.cmdPrevious)
                                            Press(f.cmdSQL)
                                            seen.Add(f.txtSQLStatement.Text)
                                            f.Close()
                                        End Sub, Sub() Key(Main, Keys.Enter))
                ' The count is one-based, so grid row n is shown as n+1.
                Assert.Equal(row + 1 & " of 4", seen(0))
                Assert.Equal("DEPTID='O'NEI'", seen(1))
                ' The copy puts the table name, then a blank line, then one tab-separated column
                ' and value pair per line.
                Assert.StartsWith("PS_JOB" & vbCrLf & vbCrLf & "EMPLID" & vbTab & "'KU0001'" & vbCrLf, seen(2))
                Assert.Equal(row + 2 & " of 4", seen(3))
                Assert.Equal("EMPLID", seen(4))
                ' The SQL view shows the insert laid out with a line break after its first column.
                Assert.StartsWith("INSERT INTO PS_JOB (EMPLID," & vbCrLf, seen(5))
            End Sub)
    End Sub

    <Fact>
    Public Sub ReloadSinceLastRefreshReadsOnlyWhatWasAdded()
        Run(Sub()
                ' A trace whose only statement is its last line loads too.
                Dim path As String = TempTrace(Line(1, "COM Stmt=DELETE FROM PS_A"))
                OpenTrace(path)
                Assert.Equal({"PS_A"}, GridColumn("Table"))
                Dim reload = Function(lines() As String) As List(Of String)
                                 ' New lines are appended to the same file before each reload.
                                 IO.File.AppendAllLines(path, lines)
                                 ' F5 brings up the load options, and "since last refresh" reads
                                 ' only the appended part. No message is expected.
                                 Return Messages(Sub() Answer(Of frmLoadOptions)(Sub(f)
                                                                                     f.optLoadOpt0SinceRef.Checked = True
                                                                                     f.cmdOK.PerformClick()
                                                                                 End Sub, Sub() Key(Main, Keys.F5)))
                             End Function
                Assert.Equal(New String() {}, reload({Line(2, "COM Stmt=DELETE FROM PS_B"), Line(3, "COM Stmt=DELETE FROM PS_C")}))
                ' The grid then holds only the new statements, not PS_A.
                Assert.Equal({"PS_B", "PS_C"}, GridColumn("Table"))
                ' A single new line is both the first and the last line read, and is still a statement.
                Assert.Equal(New String() {}, reload({Line(4, "COM Stmt=DELETE FROM PS_D")}))
                Assert.Equal({"PS_D"}, GridColumn("Table"))
            End Sub)
    End Sub

    <Fact>
    Public Sub AdvancedViewShowsSqlAndIsRemembered()
        Run(Sub()
                OpenTrace("sample.aet")
                ' SQLText starts hidden in the basic view of an Application Engine trace.
                Assert.False(Main.dgTraceGrid.Columns("SQLText").Visible)
                Press(Main.cmdAdvanceBasic)
                Assert.True(Main.dgTraceGrid.Columns("SQLText").Visible)
                Assert.True(Main.dgTraceGrid.Columns("StepName").Visible)
                Assert.True(Main.dgTraceGrid.Columns("RowsUpd").Visible)
                Assert.Equal("<< Basic", Main.cmdAdvanceBasic.Text)
                ' Reload rereads the stored settings, so the check below proves the advanced view
                ' was saved and not just set in memory.
                GartaFen.My.MySettings.Default.Reload()
                Assert.True(GartaFen.My.MySettings.Default.AdvancedView)
                grdTraceData.CurrentRow = 1
                ' The status bar counts rows from one, so current row 1 reads "2 of 4".
                Assert.Equal("2 of 4", Main.ssStatusBar.Items("LEFT").Text)
            End Sub)
    End Sub
End Class
