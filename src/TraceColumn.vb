''' <summary>
''' Decides, for one grid column name, whether the user may see that column and which header text it
''' gets. Both functions check the global CurrentFile on every call, so the same instance can give
''' different answers after another trace file is loaded. Whether that file is an AET trace is what
''' changes the StepName and RowsUpd columns.
''' </summary>
Public Class TraceColumn
    Public Enum ColUse
        ShowHide = 1
        Heading = 2
    End Enum

    Public strColName As String

    Sub New(ByVal ColName As String)
        strColName = ColName
    End Sub

    Public Function IsUserColumn() As Boolean
        Dim bAET As Boolean = False
        Dim bUserAllowsColumn As Boolean = False

        ' With no file loaded, the columns are treated as belonging to a non-AET file.
        If IsNothing(CurrentFile) Then
            bAET = False
        ElseIf CurrentFile.FileType = TraceFile.TraceFileType.AET Then
            bAET = True
        End If

        ' Names not listed here, such as "LineNo" or "ArrayNo", return False and stay hidden.
        Select Case strColName
            Case "StepName" : If bAET Then bUserAllowsColumn = True   'This column should only show for AE files
            Case "RowsUpd" : If bAET Then bUserAllowsColumn = True   'This column should only show for AE files
            Case "Order" : bUserAllowsColumn = True                            'Show always
            Case "Dur" : bUserAllowsColumn = True
            Case "Action" : bUserAllowsColumn = True
            Case "SQLText" : bUserAllowsColumn = True
            Case "Table" : bUserAllowsColumn = True
        End Select

        Return bUserAllowsColumn
    End Function

    Public Function ColumnHeading() As String
        'Returns the appropriate string to use for this column's header for the current trace file
        Dim strHeading As String
        Dim bAET As Boolean = False

        If IsNothing(CurrentFile) Then
            bAET = False
        ElseIf CurrentFile.FileType = TraceFile.TraceFileType.AET Then
            bAET = True
        End If

        ' Unlisted names use their own name as the heading, so "Dur" stays "Dur".
        strHeading = strColName

        Select Case strColName
            Case "StepName"
                If bAET Then
                    strHeading = "AE Step"
                Else
                    ' This branch is also taken when no file is loaded.
                    strHeading = "COBOL Stmt"
                End If

            Case "RowsUpd" : strHeading = "Rows Upd"
            Case "SQLText" : strHeading = "Full SQL Text"
        End Select

        Return strHeading
    End Function
End Class
