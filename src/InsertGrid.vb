Public Class InsertGrid
    Inherits TraceGrid

    Sub New(ByRef grdInsertControl As DataGridView)
        grdTraceGrid = grdInsertControl

        FormatGrid()         'Do basic formatting

        With grdTraceGrid
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            .ColumnCount = 2
            .Columns(0).Name = "Column"
            .Columns(1).Name = "Value"
            .Columns("Column").HeaderText = "Column"
            .Columns("Value").HeaderText = "Value"
            .ClearSelection()
        End With
    End Sub

    Public Sub Add(ByVal sColumn As String, ByVal sValue As String)
        'Adds a column / value pair to the next row of the grid
        Dim objRowData As Object() = New Object(1) {}

        objRowData(0) = sColumn
        objRowData(1) = sValue

        grdTraceGrid.Rows.Add(objRowData)
    End Sub

    Public Sub Clear()
        'Clears the InsertGrid data
        If grdTraceGrid.RowCount > 0 Then
            ' Each pass removes the current last row, so removal goes from the end and the loop
            ' index is never used as a row index.
            For i As Integer = 1 To grdTraceGrid.RowCount
                grdTraceGrid.Rows.RemoveAt(grdTraceGrid.RowCount - 1)
            Next
        End If
    End Sub

    Public Sub SetValue(ByVal iRowNum As Integer, ByVal sValue As String)
        'Replaces the current cell value of the specified cell number with the supplied value
        grdTraceGrid(1, iRowNum).Value = sValue
    End Sub

    Public Sub Reformat()
        Dim iWidth As Double
        ' Margins are taken off frmSQLDetail's size; a 600 x 400 form gives a 567 x 224 grid.
        Dim iHeightDiff As Int16 = 176  'Tweak - MUST BE VERY CAREFUL with this !!
        Dim iWidthDiff As Int16 = 33

        grdTraceGrid.Height = frmSQLDetail.Height - iHeightDiff
        grdTraceGrid.Width = frmSQLDetail.Width - iWidthDiff

        With grdTraceGrid
            ' Each column gets half the width less 2. A width of 567 gives 281.5, which CInt
            ' rounds to even as 282.
            iWidth = 0.5 * (.Width) - 2
            .Columns("Column").Width = CInt(iWidth)
            .Columns("Value").Width = CInt(iWidth)
            .Visible = True
        End With
    End Sub

    Public Function GetClipText() As String
        'Returns a string of all the text in the grid with line returns, tabs, etc for pasting
        Dim strGridText As String = ""
        Dim i As Integer 'loop var

        If grdTraceGrid.RowCount > 0 Then
            For i = 0 To (grdTraceGrid.RowCount - 1)
                ' Tab between column and value, and CRLF after every row including the last. An
                ' empty grid returns "".
                strGridText = strGridText & grdTraceGrid(0, i).Value & vbTab & grdTraceGrid(1, i).Value & vbCrLf
            Next i
        End If

        Return strGridText
    End Function

End Class
