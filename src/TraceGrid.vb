''' <summary>
''' Base of TraceGridMain and InsertGrid: holds the grid control and the members both share.
''' </summary>
Public Class TraceGrid
    Protected grdTraceGrid As DataGridView

    Public Enum ClipType
        All = 1
        Distinct = 2
    End Enum

    Protected Sub FormatGrid()
        'Basic formatting shared by all grids: read-only rows and no blank new-row line
        With grdTraceGrid
            .ReadOnly = True
            .AllowUserToAddRows = False
        End With
    End Sub

    Public ReadOnly Property Rows() As Integer
        Get
            Return grdTraceGrid.RowCount
        End Get
    End Property

    Public Property CurrentRow() As Integer
        'Index of the current row, or -1 when there is none
        Get
            If IsNothing(grdTraceGrid.CurrentCell) Then Return -1
            Return grdTraceGrid.CurrentCell.RowIndex
        End Get
        Set(ByVal iRow As Integer)
            If iRow >= 0 And iRow < grdTraceGrid.RowCount Then
                For Each c As DataGridViewColumn In grdTraceGrid.Columns
                    If c.Visible Then
                        grdTraceGrid.CurrentCell = grdTraceGrid(c.Index, iRow)
                        Exit For
                    End If
                Next
                grdTraceGrid.Rows(iRow).Selected = True
            End If
        End Set
    End Property

    Public Sub ShowColumn(ByVal strName As String)
        grdTraceGrid.Columns(strName).Visible = True
    End Sub

    Public Sub HideColumn(ByVal strName As String)
        grdTraceGrid.Columns(strName).Visible = False
    End Sub
End Class
