' Collects a loaded trace's parsed statements in AllData, in file order. Loaders add each
' statement through AddTraceLine, which parses its SQL into an action and a table. They may then
' set the newest entry's end time with UpdateDuration.
Option Explicit On


Public Class TraceData
    Public AllData As New List(Of TraceLine)
    Public ValidData As New List(Of TraceLine)
    Public CurrentLine As Integer
    Public TotalLines As Integer

    Public Sub New()

        AllData.Clear()
        TotalLines = 0

    End Sub

    Public Sub Clear()

        AllData.Clear()
        TotalLines = 0

    End Sub

    Public Sub AddTraceLine(ByRef NewLine As TraceLine)

        Dim parser As SQLStatement

        With NewLine
            parser = New SQLStatement(.SQLText)
            parser.ParseSQL()
            .Action = parser.Action
            .TableName = parser.Table
            .SQLText = parser.SQLText
            .ArrayNum = AllData.Count
            .StrippedTable = .TableName
            If Mid$(.StrippedTable, Len(.StrippedTable), 1) = "+" Then
                .StrippedTable = Mid$(.StrippedTable, 1, Len(.StrippedTable) - 1)
            End If
            .StrippedTable = .StrippedTable & .FileLineNum.ToString("00000000")

        End With

        AllData.Add(NewLine)
        TotalLines = TotalLines + 1

    End Sub

    Public ReadOnly Property TotalLines2() As Integer
        Get
            TotalLines2 = AllData.Count
        End Get
    End Property

    ''' <summary>
    ''' Acts only on the last entry, so at least one line must have been added first; Duration is
    ''' the gap from its start time in seconds.
    ''' </summary>
    Public Sub UpdateDuration(ByVal dEndTime As Date)

        Dim j As Integer = AllData.Count - 1
        AllData.Item(j).dEndTime = dEndTime

        If Not IsNothing(AllData.Item(j).dStartTime) Then
            AllData.Item(j).Duration = (AllData.Item(j).dEndTime - AllData.Item(j).dStartTime).TotalSeconds
        End If

    End Sub

    Public Property CurrentTraceLine() As TraceLine
        Get

            If Not IsNothing(grdTraceData) Then
                CurrentTraceLine = AllData.Item(grdTraceData.CurrentIndex)
            Else
                CurrentTraceLine = New TraceLine
            End If

        End Get
        Set(ByVal Value As TraceLine)

            AllData.Item(grdTraceData.CurrentIndex) = Value

        End Set
    End Property

End Class
