Public Class TraceLine

    Public ArrayNum As Integer 'Number associates LINE Class with the Trace Array Number (ALWAYS THE KEY)
    Public FileLineNum As Long 'Line number of the trace that this class represents
    Public StepName As String 'Set if a proc/Cob program was called previous to tracing
    Public Duration As Double 'Duration of the SQL Statement
    Public StatementID As String 'SQL StatementID (up to 4 characters)
    Public ActionT As ActionType 'Action Type of SQL statement using pre-defined enumerators
    Public Action As String 'Action of SQL statement as Text

    'Table name something like this should also bused to tie a trace record to a definition file

    Public TableName As String 'Name (up to 18 characters) of table acted upon
    Public StrippedTable As String
    Public SQLText As String 'The untouched (except of multiple lines) SQL Text within the trace.
    Public RowsUpdated As Double

    Public bShow As Boolean 'Show line - default to not show.

    Public dStartTime As Date ' (for Duration Calcs)
    Public dEndTime As Date ' (for Duration Calcs)

    Public SourceLines() As String 'holds ALL lines associated with a single action of the trace (multiple lines)
    Enum ActionType
        SSelect = 1
        SInsert
        SUpdate
        SDelete
    End Enum
End Class
