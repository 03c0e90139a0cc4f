Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Windows.Forms.DataGridView

Public Class TraceGridMain
    Inherits TraceGrid

    ''' <summary>
    ''' Values are column indexes. The constructor, SetColWidths and Add all index by them, so the
    ''' order must match ColumnCount and the ten-slot RowData array.
    ''' </summary>
    Public Enum Cols
        LineNo = 0
        ArrayNo = 1
        Order = 2
        Dur = 3
        Action = 4
        Table = 5
        StepName = 6
        RowsUpd = 7
        StrippedTable = 8
        SQLText = 9
    End Enum

    Sub New(ByRef grdGridControl As DataGridView)

        grdTraceGrid = grdGridControl

        FormatGrid()         'Do basic formatting
        'Add attributes to Trace Grid
        With grdTraceGrid
            ' Must be set before naming, since Columns(Cols.SQLText) needs index 9 to exist.
            .ColumnCount = 10
            .Columns(Cols.LineNo).Name = "LineNo"
            .Columns(Cols.ArrayNo).Name = "ArrayNo"
            .Columns(Cols.Order).Name = "Order"
            .Columns(Cols.Dur).Name = "Dur"
            .Columns(Cols.Action).Name = "Action"
            .Columns(Cols.Table).Name = "Table"
            .Columns(Cols.StepName).Name = "StepName"
            .Columns(Cols.RowsUpd).Name = "RowsUpd"
            .Columns(Cols.StrippedTable).Name = "StrippedTable"
            .Columns(Cols.SQLText).Name = "SQLText"

            ' Typed as numbers so sorting is numeric, not textual. The format drops trailing
            ' zeros, e.g. 0.5 shows "0.5" and 2 shows "2".
            .Columns(Cols.Dur).ValueType = GetType(System.Double)
            .Columns(Cols.Dur).DefaultCellStyle.Format = "0.####################"
            .Columns("LineNo").ValueType = GetType(System.Int32)
            .Columns("Order").ValueType = GetType(System.Double)
            .Columns("Order").SortMode = DataGridViewColumnSortMode.Automatic
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Dim c As DataGridViewColumn
            ' IsUserColumn has no case for LineNo, ArrayNo or StrippedTable, so they stay hidden
            ' but keep their values; CurrentIndex reads ArrayNo.
            For Each c In .Columns
                Dim Col As New TraceColumn(c.Name)
                c.HeaderText = Col.ColumnHeading
                If Not Col.IsUserColumn Then
                    c.Visible = False
                End If
            Next c

            .ShowCellToolTips = False  'Due to annoying artefacts presented by looping rapidly on tooltips
        End With

        SetColWidths()
    End Sub

    Public Sub SetColWidths()
        With grdTraceGrid
            .Columns(Cols.Order).Width = 51
            .Columns(Cols.Dur).Width = 37
            .Columns(Cols.SQLText).Width = 500
            .Columns(Cols.RowsUpd).Width = 57
            .Columns(Cols.StepName).Width = 187
            ' Only the Table width differs between the two views.
            If My.Settings.AdvancedView Then
                .Columns(Cols.Action).Width = 57
                .Columns(Cols.Table).Width = 120
            Else
                .Columns(Cols.Action).Width = 57
                .Columns(Cols.Table).Width = 190
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns the hidden ArrayNo of the current cell's row, not the visible line number. Copy
    ''' Entire Grid clears the selection but keeps the current cell.
    ''' </summary>
    Public Property CurrentIndex() As Integer
        'Returns the current line number as an integer, or returns 1 if there is no current cell
        Get
            If Not IsNothing(grdTraceGrid.CurrentCell) Then
                Return CInt(grdTraceGrid.CurrentCell.OwningRow.Cells("ArrayNo").Value)
            Else
                Return 1
            End If
        End Get
        Set(ByVal NewLineNum As Integer)
        End Set
    End Property

    Public Sub Clear()
        'Clears the Trace Grid
        grdTraceGrid.Rows.Clear()
    End Sub

    Public Sub Add(ByRef trData As TraceLine)
        'Adds the supplied data to the Trace Grid data table
        With trData
            Dim RowData As Object() = New Object(9) {}
            RowData(Cols.LineNo) = .FileLineNum
            RowData(Cols.ArrayNo) = .ArrayNum
            ' Order starts equal to LineNo; only its header text changes in Reformat.
            RowData(Cols.Order) = .FileLineNum
            RowData(Cols.Dur) = .Duration
            RowData(Cols.Action) = .Action
            RowData(Cols.Table) = .TableName
            RowData(Cols.StepName) = .StepName
            RowData(Cols.RowsUpd) = .RowsUpdated
            RowData(Cols.StrippedTable) = .StrippedTable
            RowData(Cols.SQLText) = .SQLText


            grdTraceGrid.Rows.Add(RowData)
        End With
    End Sub

    Public Sub Reformat()
        'Formats the trace grid for whatever trace file data is currently loaded
        With grdTraceGrid
            If CurrentFile.FileType = TraceFile.TraceFileType.TraceSQL Then
                ' A setting of "2" gives "Line #"; any other value gives "File ID".
                If AllSettings.txtStatementIDOpt = "2" Then
                    .Columns("Order").HeaderText = "Line #"
                Else
                    .Columns("Order").HeaderText = "File ID"
                End If
            Else
                .Columns("Order").HeaderText = "Line #"
            End If

            'Specific changes to header text for different file types
            Select Case CurrentFile.FileType
                Case TraceFile.TraceFileType.AET
                    .Columns("StepName").HeaderText = "AE Step"
                Case TraceFile.TraceFileType.COBOL
                    .Columns("StepName").HeaderText = "COBOL Stmt"
                Case TraceFile.TraceFileType.TraceSQL
                    ' Only TraceSQL changes visibility; other types keep what the constructor set.
                    .Columns("StepName").Visible = False
                    .Columns("RowsUpd").Visible = False
            End Select

            .Visible = True
            .Focus()
        End With
    End Sub

    Public Sub Hide()
        'Hides the trace grid
        grdTraceGrid.Visible = False
    End Sub

    Public Sub SetClipboard(ByVal iClipType As ClipType)
        'Sets the clipboard based on the given clip type (all, selected or distinct)
        Dim i As Integer
        Dim strDistinctTables As String = ""
        Dim oClipData As DataObject
        Dim strTable As String
        Dim UnduplicatingCollection As Collection    'Holds table list without duplicates

        'Only attempt to put anything on the clipboard if we have data loaded
        If grdTraceGrid.RowCount > 0 Then
            Select Case iClipType
                Case TraceGrid.ClipType.All
                    ' SelectAll needs MultiSelect on to take every row. It is switched off again
                    ' below, so outside this call only one row can be selected.
                    grdTraceGrid.MultiSelect = True
                    'Select all entries on datagrid
                    grdTraceGrid.SelectAll()
                    'Copy contents of datagrid to clipboard
                    oClipData = grdTraceGrid.GetClipboardContent()
                    ' True keeps the data on the clipboard after the application exits.
                    Clipboard.SetDataObject(oClipData, True)
                    'Return datagrid to its original state
                    grdTraceGrid.ClearSelection()
                    grdTraceGrid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    grdTraceGrid.MultiSelect = False

                Case TraceGrid.ClipType.Distinct
                    Dim NewItem As String
                    UnduplicatingCollection = New Collection
                    'VB.NET doesn't have the handy .Uniq function that Perl has
                    'Have to make up for it here
                    For i = 0 To grdTraceGrid.RowCount - 1
                        ' Trailing "+" is stripped so "X" and "X+" count as one table. The name is
                        ' also the Collection key, and keys compare case-insensitively, so names
                        ' differing only in case merge too.
                        strTable = grdTraceGrid("Table", i).Value.ToString
                        NewItem = strTable.TrimEnd(New Char() {"+"c})
                        'Make sure Collection object even exists
                        If (Not IsNothing(UnduplicatingCollection)) Then
                            If Not UnduplicatingCollection.Contains(NewItem) Then
                                UnduplicatingCollection.Add(NewItem, NewItem)
                            End If
                        Else
                            UnduplicatingCollection.Add(NewItem, NewItem)
                        End If
                    Next i

                    'Build string of table names
                    If (Not IsNothing(UnduplicatingCollection)) Then
                        ' A Collection keeps insertion order, so tables are listed in order of
                        ' first appearance in the grid.
                        For Each strTable In UnduplicatingCollection
                            strDistinctTables = strDistinctTables & strTable & vbCrLf
                        Next strTable
                    End If

                    strDistinctTables = strDistinctTables.TrimEnd(New Char() {vbCr, vbLf})

                    My.Computer.Clipboard.Clear()
                    My.Computer.Clipboard.SetText(strDistinctTables)

            End Select
        End If
    End Sub

    Public Sub SelectNext()
        'Selects the next row in the grid
        ' The row below the selected one becomes current, in its first visible column.
        If grdTraceGrid.SelectedRows.Count > 0 AndAlso grdTraceGrid.SelectedRows(0).Index < grdTraceGrid.RowCount - 1 Then
            CurrentRow = grdTraceGrid.SelectedRows(0).Index + 1
        End If
    End Sub

    Public Sub SelectPrev()
    End Sub

    Public Sub PopulateTraceGrid()
        'Populates the Trace Grid with data from the currently loaded file
        Dim tempTraceLine As TraceLine
        Dim tempTraceLineEnum As System.Collections.IEnumerator

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        frmMain.DisableControls()

        grdTraceData.Clear()

        tempTraceLineEnum = CurrentFileData.AllData.GetEnumerator
        tempTraceLineEnum.Reset()    'Probably not necessary to reset?
        ' Settings and filters are applied only here, so changing them takes effect only on
        ' repopulation.
        Do While tempTraceLineEnum.MoveNext
            If LineIsNecessary(tempTraceLineEnum.Current) Then
                grdTraceData.Add(tempTraceLineEnum.Current)
            End If
        Loop

        'Display one line saying N/A if there's nothing to display
        If grdTraceData.Rows = 0 Then
            ' The N/A row keeps the grid non-empty, so the status line shows "1 of 1" instead of
            ' keeping its old text.
            tempTraceLine = New TraceLine
            tempTraceLine.Action = "N/A"
            tempTraceLine.Duration = 0
            tempTraceLine.TableName = "N/A"
            tempTraceLine.StatementID = "N/A"
            grdTraceData.Add(tempTraceLine)
        End If

        ' Runs after filling because it also makes the grid visible and focuses it.
        grdTraceData.Reformat()
        frmMain.ShowControls()
        frmMain.ResizeForm()

        'Reset statusbar
        frmMain.StatusBar.Update()
        Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Filters run in a fixed order: action and table type, then updated rows, then text, then
    ''' hidden tables. Each later stage runs only while bDisplay is still True, so the text filter
    ''' never brings back a line rejected earlier. Actions other than INSERT, UPDATE, DELETE and
    ''' SELECT are never shown.
    ''' </summary>
    Private Function LineIsNecessary(ByRef CurLine As TraceLine) As Boolean
        'Returns a boolean value based on whether the line should be displayed, using the currently loaded filters
        Dim bDisplay As Boolean = False
        Dim strLineText As String
        Dim filterMatch As Match

        'First, determine if the SQL Statement is even of an applicable type
        If Mid(CurLine.TableName, 3, 1) = "_" Then
            '3rd char contains underscore - this is a custom application table
            Select Case CurLine.Action
                Case "INSERT" : If AllSettings.iSQLAppInsert = 1 Then bDisplay = True
                Case "UPDATE" : If AllSettings.iSQLAppUpdate = 1 Then bDisplay = True
                Case "DELETE" : If AllSettings.iSQLAppDelete = 1 Then bDisplay = True
                Case "SELECT" : If AllSettings.iSQLAppSelect = 1 Then bDisplay = True
            End Select
        Else
            Select Case CurLine.Action
                Case "INSERT" : If AllSettings.iSQLSystemInsert = 1 Then bDisplay = True
                Case "UPDATE" : If AllSettings.iSQLSystemUpdate = 1 Then bDisplay = True
                Case "DELETE" : If AllSettings.iSQLSystemDelete = 1 Then bDisplay = True
                Case "SELECT" : If AllSettings.iSQLSystemSelect = 1 Then bDisplay = True
            End Select
        End If

        'Only display updated AE Steps (ie where 1 or more rows updated), if option is checked
        If bDisplay And frmMain.chkUpdatedRows.Checked And CurrentFile.FileType = TraceFile.TraceFileType.AET AndAlso CurLine.RowsUpdated <= 0 Then
            bDisplay = False
        End If

        'Display unless text exists in filter box and doesn't show up in statement or correlated step
        If bDisplay And AllSettings.Filtered Then
            'Retrieve SQL text varying which variables based on File Type
            If CurrentFile.FileType = TraceFile.TraceFileType.AET Then
                ' For AET files the step name is searched too, joined to the SQL by one space, so
                ' a pattern can match across both.
                strLineText = (CurLine.StepName & " " & CurLine.SQLText)
            Else
                strLineText = CurLine.SQLText
            End If

            'Different compare methods based on 'Regular Expressions' checkbox
            If (frmMain.chkRegEx.CheckState <> CheckState.Unchecked) Then
                'Regular expressions; a pattern that is not valid matches no line
                Try
                    Dim filterRegEx As New System.Text.RegularExpressions.Regex(AllSettings.FilterText)
                    filterMatch = filterRegEx.Match(strLineText)

                    If filterMatch.Success Then
                        bDisplay = True
                    Else
                        bDisplay = False
                    End If
                Catch ex As ArgumentException
                    bDisplay = False
                End Try
            Else
                'Regular string compare
                Dim intGotIt As Integer
                ' CompareMethod.Text makes this case-insensitive. InStr returns 1 for an empty
                ' FilterText, so an empty filter keeps every line.
                intGotIt = InStr(1, strLineText, AllSettings.FilterText, CompareMethod.Text)

                If intGotIt > 0 Then
                    bDisplay = True
                Else
                    bDisplay = False
                End If
            End If
        End If

        'Don't display if this is a hidden table
        If bDisplay And Not IsNothing(frmMain.HiddenTables) Then
            ' Trailing "+" is stripped here just as in the Distinct copy, so a name taken from
            ' that list also hides its "+" variants.
            If frmMain.HiddenTables.Contains(CurLine.TableName.TrimEnd(New Char() {"+"c})) Then
                bDisplay = False
            End If
        End If

        Return bDisplay
    End Function

End Class
