Option Explicit On

Imports System.Windows.Forms
Imports System.IO

''' <summary>
''' Loads an SQL/bind trace, and the constructor runs the whole load. Statement text is kept per
''' cursor so that later bind lines can be matched back to their SQL.
''' </summary>
Public Class LoadFileTypeTraceSQL
    Inherits TraceFileLoader

    ''' <summary>
    ''' These cache the last cursor found or stored, so repeated lines for one cursor skip the array
    ''' search.
    ''' </summary>
    Private iLastCursorIndex As Short
    Private lLastCursorNum As Integer
    ''' <summary>
    ''' Slot 0 is never searched; entries from index 1 are kept in ascending lCursorNum order.
    ''' </summary>
    Private SQLCursorData() As CursorSQL
    Private BindVars As New List(Of BindVar)

    Public Sub New(ByRef FileDetails As LoadDetails)
        MyBase.New(FileDetails)
        LoadFileData()
    End Sub

    Public Sub LoadFileData()


        ' This routine reads and parses the SQL/bind trace file

        Dim bIsBind As Boolean
        Dim bMayNeedValues As Boolean
        Dim CurrentLine As TraceLine
        Dim dur As TraceDuration
        Dim StmtID As TraceStatementID

        Dim strBindValue As String
        Dim strCurrentSQL As String
        Dim strProgramStep As String = ""
        Dim strNextStatements As String
        Dim strCobolIdentifier As String
        Dim strLine As String


        strCobolIdentifier = ""

        ' Initialize the cursor data array
        ReDim SQLCursorData(0)
        ' No cursor number matches the cache at first, so cursor 0 gets a searched slot too.
        lLastCursorNum = Integer.MinValue
        iLastCursorIndex = 0

        StmtID = New TraceStatementID(Me.FileInfo.FileNum)
        dur = New TraceDuration()

        ' Read the first line
        strLine = GetNextLine()

        Do While bContinueLoad

            CurrentLine = New TraceLine()
            Application.DoEvents()

            ' ** Replace tabs with spaces
            strLine = strLine.Replace(vbTab, " ")

            ' ** Does it have cobol identifier ** 
            strCobolIdentifier = GetCobolIdentifier(strLine)

            ' ** Check to see if this is a BIND line **
            bIsBind = LineIsBindValue(strLine)

            ' ** Check for an SQL statement line
            bMayNeedValues = LineHasSTMT(strLine)

            strNextStatements = ""

            ' Only lines without a step identifier are read as SQL or bind lines. An identifier
            ' line sets strProgramStep, which goes on the next stored statement and is then
            ' cleared.
            If (bMayNeedValues Or bIsBind) And strCobolIdentifier = "NONE" Then

                gLastSQLLineNumber = gLineNumber

                If bIsBind Then
                    strCurrentSQL = GetSQLForThisCursor(strLine)
                    ' The statement's own line sets where its SQL text starts.
                    LineHasSTMT(strCurrentSQL)
                    strBindValue = strLine
                Else
                    ' The full line is stored against its cursor so that later bind lines for that
                    ' cursor can find the SQL.
                    StoreCursorData(strLine)
                    strCurrentSQL = strLine
                    strBindValue = ""
                End If

                ' "NONE" means a bind line whose cursor has no stored statement, and such lines
                ' are dropped.
                If strCurrentSQL <> "NONE" Then

                    With CurrentLine
                        .FileLineNum = gLastSQLLineNumber
                        .StatementID = StmtID.GetStatementID(strLine)
                        .Duration = dur.GetDuration(strCurrentSQL)
                        ' AffixBinds may read further lines. If it meets another statement first,
                        ' that line comes back in strNextStatements and is processed next without
                        ' reading a new line.
                        .SQLText = AffixBinds(strCurrentSQL, strBindValue, strNextStatements)
                        .StepName = strProgramStep
                        strProgramStep = ""

                    End With

                    CurrentFileData.AddTraceLine(CurrentLine)

                End If

            Else
                If Not strCobolIdentifier = "NONE" Then
                    strProgramStep = strCobolIdentifier
                End If
            End If

            If Not strNextStatements = "" Then
                ' We are starting a second statement, so treat the data just like a first statement
                strLine = strNextStatements
                gLastSQLLineNumber = gLineNumber
                strNextStatements = ""

            Else
                ' No nested SQL statement ready, read another line

                If EOF(Me.FileInfo.FileNum) Then
                    bContinueLoad = False

                Else

                    strLine = GetNextLine()

                End If
            End If

        Loop
        ' if the user wants the duration time below then update the values
        ' Otherwise leave it as is.
        If My.Settings.DurationBelow Then
            ' Each line takes the duration of the line after it, and the last keeps its own:
            ' durations 1, 2, 3 become 2, 3, 3.
            For i As Integer = 1 To CurrentFileData.AllData.Count - 1
                CurrentFileData.AllData(i - 1).Duration = CurrentFileData.AllData(i).Duration
            Next
        End If
        bLoaded = True
    End Sub

    ''' <summary>
    ''' With gSQL_ID_Start at -1 the last SQL line number is the ID. Otherwise the line must be
    ''' longer than start plus length, or "###" is returned.
    ''' </summary>
    Public Function TrcLn_GetID(ByRef strLine As String) As String

        If gSQL_ID_Start = -1 Then
            TrcLn_GetID = CStr(gLastSQLLineNumber)
        ElseIf (gSQL_ID_Start + gSQL_ID_Len) < Len(strLine) Then
            TrcLn_GetID = Trim$(Mid$(strLine, gSQL_ID_Start, gSQL_ID_Len))
        Else
            TrcLn_GetID = "###"
        End If

    End Function

    ''' <summary>
    ''' Placeholders are filled from :1 upward and stop at the first number not found, so with :1
    ''' and :3 but no :2, :3 stays. Values go in first as ChrW(31) markers and are swapped in at the
    ''' end, so a value containing text like ":2" is never taken for a placeholder.
    ''' </summary>
    Private Function AffixBinds(ByRef strLine As String, ByRef strFirstBind As String, ByRef strNextStatement As String) As String

        ' This function will insert the bind values into the SQL text by replacing ":1" with the actual value.
        Dim strRemainingTxt, strVarName, strVarValue As String
        Dim iNextVarNum, iStartAt As Int16
        Dim bind As BindVar


        ' gSQL_StartCol is the column set by the latest "STMT=" match, so the text starts just
        ' after that marker.
        strRemainingTxt = Mid$(strLine, gSQL_StartCol)
        iNextVarNum = 1
        strVarName = ":" & iNextVarNum
        iStartAt = InStr(1, strRemainingTxt, strVarName, CompareMethod.Text)
        BindVars.Clear()

        ' Look for the first instance of ":1"
        Do While iStartAt > 0

            ' We replace all instances of :n in the loop below.
            strVarValue = ReadNextBind(strFirstBind, strNextStatement, iNextVarNum)

            ' A non-empty strNextStatement means another statement began before this bind, so this
            ' and any later placeholders are left as they are.
            If strNextStatement = "" Then

                bind.BindNum = iNextVarNum
                bind.BindVal = strVarValue
                BindVars.Add(bind)

                strVarValue = ChrW(31) & bind.BindNum & ChrW(31)


                strRemainingTxt = ReplaceFirst(strRemainingTxt, strVarName, strVarValue)
                iNextVarNum = iNextVarNum + 1
                strVarName = ":" & iNextVarNum
                iStartAt = InStr(1, strRemainingTxt, strVarName, CompareMethod.Text)

            Else
                ' We found something such as the start of the next SQL statement,
                ' Our string is complete
                iStartAt = 0
            End If
        Loop

        For Each bind In BindVars
            strVarValue = ChrW(31) & bind.BindNum & ChrW(31)
            strRemainingTxt = strRemainingTxt.Replace(strVarValue, bind.BindVal)
        Next

        AffixBinds = strRemainingTxt

    End Function

    Private Function LineHasSTMT(ByRef strLine As String) As Boolean

        ' Look for the start of a new sql statement.

        Dim iPosn As Int16
        LineHasSTMT = False

        iPosn = InStr(1, strLine, "STMT=", CompareMethod.Text)
        If iPosn > 0 Then
            ' Skips the five characters of "STMT=": a marker at column 20 gives column 25.
            gSQL_StartCol = iPosn + 5
            LineHasSTMT = True
        End If

    End Function

    ''' <summary>
    ''' Returns the value of bind iBindCount as SQL text: NULL, a quoted string or a bare number.
    ''' strFirstBind is used once and cleared, so later calls read from the file. Lines holding
    ''' neither this bind name nor a statement marker are skipped.
    ''' </summary>
    Private Function ReadNextBind(ByRef strFirstBind As String, ByRef strNextStatement As String, ByRef iBindCount As Short) As String

        Dim bIsNonNumeric, bIsNull As Boolean
        Dim dVal As Double
        Dim iEndOfBindName As Integer
        Dim iLen As Integer
        Dim iTypeNum As Int32
        Dim iStartOfBindValue As Int16
        Dim strBindName As String
        Dim strBindValue As String
        Dim strDataType As String
        Dim strTemp, strFullLine As String

        ' Initialize return variable

        On Error GoTo ReadNextBind_Empty

        bIsNull = False
        ReadNextBind = ""

        If strFirstBind <> "" Then
            strFullLine = strFirstBind
            strFirstBind = ""
        Else
            strFullLine = GetNextLine()
        End If

        iStartOfBindValue = 1
        '---
        ' We want to ignore these
        strBindName = "BIND-" & iBindCount
        Dim strUpperLine As String = UCase(strFullLine)
        Do While Not strUpperLine.Contains(strBindName) _
            And Not strUpperLine.Contains("STMT=") _
            And Not strUpperLine.Contains("STMT(CACHED)=")

            strFullLine = GetNextLine()
            strUpperLine = UCase(strFullLine)

        Loop
        iStartOfBindValue = InStr(1, strFullLine, strBindName, CompareMethod.Text)

        '---

        If iStartOfBindValue = 0 Then
            strNextStatement = strFullLine
            Exit Function
        Else
            ' Skips "BIND-" to reach the digits. Val stops at the first non-digit, so for bind 1
            ' the text "1 " passes but "12" gives "*ERROR*".
            iStartOfBindValue = iStartOfBindValue + 5

            ' If there is more than one digit in the count, we need to adjust
            ' how we are reading the bind data.

            If iBindCount < 100 And Val(Mid$(strFullLine, iStartOfBindValue, 2)) = iBindCount Then
                '---
                ' Confirmed, we have a bind identifier

            ElseIf iBindCount >= 100 And Val(Mid$(strFullLine, iStartOfBindValue, 3)) = iBindCount Then
                '---
            Else
                Return "*ERROR*"
            End If
        End If

        '---
        ' For full file, just try to read the bind value

        ' Check for null value
        If InStr(1, strFullLine, "LENGTH=0 ", CompareMethod.Text) <> 0 Then
            ReadNextBind = "NULL"
            bIsNull = True
        End If


        If Not bIsNull Then

            ' Check for any data type mismatch condition
            iEndOfBindName = iStartOfBindValue
            iStartOfBindValue = InStr(1, strFullLine, "VALUE=", CompareMethod.Text)

            ' With no VALUE= but a LONG marker, a fixed text is returned, and bIsNull is reused to
            ' skip value parsing.
            If iStartOfBindValue = 0 And InStr(1, strFullLine, "LONG", CompareMethod.Text) > 0 Then
                ReadNextBind = "(? LONG STRING ?)"
                bIsNull = True
            End If

        End If


        If Not bIsNull Then

            ' First, lets find out what the bind datatype is

            ' Read past the value=(
            iStartOfBindValue = iStartOfBindValue + 6
            ' strTemp is the text between the bind number and the value, which is where "type=" is
            ' looked for.
            strTemp = Mid$(strFullLine, iEndOfBindName, iStartOfBindValue - iEndOfBindName)
            strBindValue = Mid$(strFullLine, iStartOfBindValue, Len(strFullLine) - (iStartOfBindValue) + 1)

            ' Apostrophe's need to be doubled from the read in values
            strBindValue = TraceParser.ReplaceTextInString(strBindValue, "'", "''")

            iStartOfBindValue = InStr(strTemp, "type=", CompareMethod.Text)
            If iStartOfBindValue > 0 Then
                ' Read the number that follows type=
                iStartOfBindValue = iStartOfBindValue + 5
                ' iLen is the position of the first space after "type=", so the type number is
                ' iLen - 1 characters long. A non-numeric type becomes 0 and falls to Case Else.
                iLen = InStr(Mid$(strTemp, iStartOfBindValue), " ", CompareMethod.Text)
                strDataType = Mid$(strTemp, iStartOfBindValue, iLen - 1)

                If iLen >= 2 Then
                    If IsNumeric(strDataType) Then
                        iTypeNum = CInt(strDataType)
                    Else
                        iTypeNum = 0
                    End If

                    Select Case iTypeNum

                        Case 6, 8, 19    'numeric
                            bIsNonNumeric = False
                        Case 1, 2        'char/varchar2
                            bIsNonNumeric = True
                        Case Else

                            ' Using Val catches values that are numeric even when the type is not
                            dVal = Val(strBindValue)
                            ' The round trip keeps "123" bare but quotes "007" (it becomes "7")
                            ' and "1.50" (it becomes "1.5").
                            If strBindValue <> CStr(dVal) Then

                                ' Think we know what type it is now
                                bIsNonNumeric = True

                            End If
                    End Select
                End If
            Else
                ' No type given, so check whether the value looks numeric.
                ' A value that is not a number will not equal its Val conversion.
                dVal = Val(strBindValue)
                If strBindValue <> CStr(dVal) Then
                    bIsNonNumeric = True
                End If

            End If

            ' If this is nonnumeric, add quotes around it.
            If bIsNonNumeric Then
                strBindValue = "'" & strBindValue & "'"
            End If

            ReadNextBind = strBindValue
            Exit Function
        End If

        Exit Function

' Any runtime error, including reading past the end of the file, returns ":n?" so the caller still
' gets a string.
ReadNextBind_Empty:

        ReadNextBind = ":" & iBindCount & "?"

    End Function

    Private Function LineIsBindValue(ByRef strLine As String) As Boolean

        Dim iStartOfBindValue As Int16

        ' Only the first bind of a set marks a line as a bind line.
        iStartOfBindValue = InStr(1, strLine, "BIND-1", CompareMethod.Text)

        If iStartOfBindValue > 0 Then
            LineIsBindValue = True
        Else
            LineIsBindValue = False
        End If

    End Function

    Private Function HasBindPlaceHolders(ByRef strLine As String) As Boolean

        ' Only check for ":1"; any later bind number would still be preceded by it.

        Dim iStartOfBindName As Int16

        iStartOfBindName = InStr(1, strLine, ":1", CompareMethod.Text)

        If iStartOfBindName > 0 Then
            HasBindPlaceHolders = True
        Else
            HasBindPlaceHolders = False
        End If

    End Function

    ''' <summary>
    ''' Returns the step name, or "NONE" when no marker is found. The check is case-sensitive and a
    ''' later marker overrides an earlier one. The DYNAMIC form takes the rest of the line, and the
    ''' GETSTMT forms stop at the next comma, or at the line end when there is none. The offsets 13,
    ''' 13 and 21 are the lengths of the markers.
    ''' </summary>
    Private Function GetCobolIdentifier(ByRef strText As String) As String

        Dim iPos As Integer
        Dim iPos2 As Int16
        Dim strCobolText As String = "NONE"

        iPos = InStr(1, strText, "DYNAMIC Stmt=", vbBinaryCompare)
        If iPos > 0 Then
            iPos = iPos + 13
            strCobolText = Mid$(strText, iPos, (Len(strText) - iPos) + 1)

        End If

        iPos = InStr(1, strText, "GETSTMT Stmt=", vbBinaryCompare)
        If iPos > 0 Then
            iPos = iPos + 13
            iPos2 = InStr(iPos, strText, ",", vbBinaryCompare)
            If iPos2 = 0 Then iPos2 = Len(strText) + 1
            strCobolText = Mid$(strText, iPos, iPos2 - iPos)

        End If

        iPos = InStr(1, strText, "GETSTMT Stmt(cached)=", vbBinaryCompare)
        If iPos > 0 Then
            iPos = iPos + 21
            iPos2 = InStr(iPos, strText, ",", vbBinaryCompare)
            If iPos2 = 0 Then iPos2 = Len(strText) + 1
            strCobolText = Mid$(strText, iPos, iPos2 - iPos)

        End If

        Return strCobolText

    End Function

    Private Function IsCobolIdentifier(ByRef strText As String) As Boolean

        Dim iPos As Int16
        IsCobolIdentifier = False

        iPos = InStr(1, strText, "DYNAMIC Stmt=", vbBinaryCompare)
        If iPos > 0 Then IsCobolIdentifier = True

        iPos = InStr(1, strText, "GETSTMT Stmt=", vbBinaryCompare)
        If iPos > 0 Then IsCobolIdentifier = True

        iPos = InStr(1, strText, "GETSTMT Stmt(cached)=", vbBinaryCompare)
        If iPos > 0 Then IsCobolIdentifier = True

        Return IsCobolIdentifier

    End Function

    Private Function GetSQLForThisCursor(ByRef strLine As String) As String

        ' Find the SQL text stored for the cursor on this line

        Dim bFound As Boolean
        Dim bSearching As Boolean
        Dim iMaxCursor As Short
        Dim iNextCursor As Integer
        Dim iCursor As Integer

        bFound = False

        iCursor = ExtractCursorNum(strLine)
        ' The cache is tried first. Otherwise the sorted array is scanned from index 1, stopping
        ' at the first cursor number not below the wanted one, and only an exact match returns
        ' text and updates the cache.
        If iCursor = lLastCursorNum Then
            GetSQLForThisCursor = Me.SQLCursorData(iLastCursorIndex).sSQLText
            bFound = True
        Else

            iMaxCursor = UBound(SQLCursorData)
            bSearching = True
            iNextCursor = 0

            While bSearching And iNextCursor < iMaxCursor
                iNextCursor = iNextCursor + 1

                If SQLCursorData(iNextCursor).lCursorNum >= iCursor Then
                    bSearching = False
                    If SQLCursorData(iNextCursor).lCursorNum = iCursor Then
                        bFound = True
                    End If
                End If

            End While

            If bFound Then
                GetSQLForThisCursor = SQLCursorData(iNextCursor).sSQLText
                lLastCursorNum = iCursor
                iLastCursorIndex = iNextCursor
            Else
                GetSQLForThisCursor = "NONE"
            End If

        End If
    End Function

    Private Sub StoreCursorData(ByRef strSQLString As String)

        Dim iCursorIndex As Short
        Dim iCursorNum As Integer

        iCursorNum = ExtractCursorNum(strSQLString)
        iCursorIndex = FindOrCreateCursorIndex(iCursorNum)

        SQLCursorData(iCursorIndex).sSQLText = strSQLString

        iLastCursorIndex = iCursorIndex
        lLastCursorNum = iCursorNum

    End Sub

    ''' <summary>
    ''' "Cur#" is preferred over "Cur #", and a bare "#" counts only when it comes before "STMT" or
    ''' "BIND". Digits and spaces after the start are read: "Cur#12 STMT=" gives 12. With no marker
    ''' or no number the result is -1.
    ''' </summary>
    Private Function ExtractCursorNum(ByRef strStart As String) As Integer

        ' The cursor number follows "Cur#", "Cur #", or a "#" placed before STMT or BIND.

        Dim iCursorID, iEndOfNumber As Integer
        Dim MaxLen As Short
        Dim BindPosition As Integer
        Dim ID_Start_Value As Integer

        iCursorID = InStr(1, strStart, "Cur#", CompareMethod.Text)

        Dim CurSpacePosition As Integer = InStr(1, strStart, "Cur #", CompareMethod.Text)
        Dim HashPosition As Integer = InStr(1, strStart, "#", CompareMethod.Text)

        ID_Start_Value = 0

        If iCursorID > 0 Then
            ID_Start_Value = iCursorID + 4
        ElseIf CurSpacePosition > 0 Then
            ID_Start_Value = CurSpacePosition + 5
        End If

        ' If regular "Cur#" and "Cur #" was not found,
        If iCursorID = 0 And CurSpacePosition = 0 And HashPosition > 0 Then
            ' and "#" was found, check that it comes before "STMT" or "BIND"
            Dim StmtPosition As Integer = InStr(1, strStart, "STMT", CompareMethod.Text)
            BindPosition = InStr(1, strStart, "BIND", CompareMethod.Text)
            If StmtPosition > 0 Then
                If HashPosition < StmtPosition Then
                    ID_Start_Value = HashPosition + 1
                End If
            End If
            If BindPosition > 0 Then
                If HashPosition < BindPosition Then
                    ID_Start_Value = HashPosition + 1
                End If
            End If
        End If

        If ID_Start_Value > 0 Then
            MaxLen = Len(strStart)
            ' The scan starts one character past the start, so at least one character is always
            ' taken.
            iEndOfNumber = ID_Start_Value + 1
            Do While (Mid$(strStart, iEndOfNumber, 1) = " " Or IsNumeric(Mid$(strStart, iEndOfNumber, 1))) _
                And iEndOfNumber < MaxLen
                iEndOfNumber = iEndOfNumber + 1
            Loop

            If IsNumeric(Mid$(strStart, ID_Start_Value, iEndOfNumber - ID_Start_Value)) Then
                ExtractCursorNum = CType(Mid$(strStart, ID_Start_Value, iEndOfNumber - ID_Start_Value), Integer)
            Else
                ExtractCursorNum = -1
            End If
        Else
            ExtractCursorNum = -1
        End If
    End Function

    ''' <summary>
    ''' Returns the slot for a cursor number and keeps the array sorted. For numbers 3, 7 in slots 1
    ''' and 2, inbound 5 grows the array, moves 7 to slot 3 and puts 5 in slot 2. A new slot still
    ''' holds the text of the entry shifted out of it until the caller overwrites it.
    ''' </summary>
    Private Function FindOrCreateCursorIndex(ByRef lInboundCursorNum As Integer) As Short

        Dim bFound, bAtEnd As Boolean
        Dim iTop As Integer
        Dim iNextCursor As Integer

        If lInboundCursorNum = lLastCursorNum Then
            FindOrCreateCursorIndex = iLastCursorIndex
        Else

            iTop = UBound(SQLCursorData)
            iNextCursor = 0
            bFound = False
            bAtEnd = True

            ' Step through array of cursors to find a cursor num >= our current one
            While bAtEnd
                iNextCursor = iNextCursor + 1
                If (iNextCursor > iTop) Then
                    bAtEnd = False
                End If

                If bAtEnd Then
                    If SQLCursorData(iNextCursor).lCursorNum > lInboundCursorNum Then
                        bAtEnd = False
                    End If
                End If

                If bAtEnd Then
                    If SQLCursorData(iNextCursor).lCursorNum = lInboundCursorNum Then
                        bFound = True
                        bAtEnd = False
                    End If
                End If
            End While

            ' Now, either, we found the cursor num, or we hit the end of all cursors or a higher number cursor
            If Not bFound Then

                ' We didn't find our cursor, so increase our array by 1 and redimension preserve
                iTop = iTop + 1
                ReDim Preserve SQLCursorData(iTop)

                Dim i As Short

                ' Then, starting with the highest cursorID, and working down to the inbound position, 
                ' shift the array
                For i = (iTop - 1) To iNextCursor Step -1
                    SQLCursorData(i + 1) = SQLCursorData(i)
                Next i

            End If

            ' Prepare our data to be returned
            SQLCursorData(iNextCursor).lCursorNum = lInboundCursorNum
            FindOrCreateCursorIndex = iNextCursor

        End If

    End Function

    Public Structure CursorSQL

        Dim lCursorNum As Integer
        Dim sSQLText As String

    End Structure

    Public Structure BindVar
        Dim BindNum As Integer
        Dim BindVal As String
    End Structure

End Class
