Public Class SQLStatement
    Public SQLText As String
    Public Action As String
    Public Table As String

    'Keep the Parsed Access Data in here for easy Access
    'will decide what to do with it later and how to handle dynamic SQL

    Public Sub New(ByVal strText As String)
        SQLText = strText.Trim(" "c)
    End Sub

    Public Sub ParseSQL()

        'Determine the Type of statement
        'Loop through and find all table names
        'Loop through to find all data elements

        Dim strStripped As String
        strStripped = StripComments(SQLText)

        Action = GetAction(strStripped) 'Return action AND strip SQL statement down to start at table
        Table = GetTableName(strStripped)
    End Sub

    Private Function StripComments(ByVal strText As String) As String
        'Need to account for Multiple Comments on the same line
        'This routine will strip out all Comments regardless of where they occur in the line

        Dim bContinue As Boolean
        Dim beg As Integer, fini As Integer
        Dim sBegTag As String = "/*"
        Dim sEndTag As String = "*/"

        bContinue = True

        While strText.Contains(sBegTag) And bContinue
            beg = strText.IndexOf(sBegTag)
            fini = strText.IndexOf(sEndTag)

            If beg >= 0 And fini > beg Then
                strText = strText.Substring(0, beg) & strText.Substring(fini + sEndTag.Length)
            Else
                bContinue = False
            End If

        End While

        StripComments = strText

    End Function
    Public Function GetAction(ByRef strLine As String) As String
        Dim sTmp As String
        Dim iWordEnd As Integer
        sTmp = TraceParser.GetNextWord(strLine, iWordEnd)
        GetAction = UCase(sTmp)
    End Function
    Private Function GetTableName(ByRef strLine As String) As String
        'This function should get the a list of the Tables being used.
        'It will need to be different for each type of statement
        'we will need to loop through characters in the line checking for a valid delimiter
        'if we find one then check the string before it
        'if the length of that string matches the length of a table in the trace record
        'keep it

        Dim iTmpCount As Short
        Dim strTmpLine As String
        strTmpLine = UCase(strLine)
        Select Case Action
            Case "INSERT"
                iTmpCount = 3
                GetTableName = TraceParser.GetWordFromString(strTmpLine, iTmpCount)
            Case "UPDATE"
                iTmpCount = 2
                GetTableName = TraceParser.GetWordFromString(strTmpLine, iTmpCount)
            Case "DELETE"
                iTmpCount = 3
                GetTableName = TraceParser.GetWordFromString(strTmpLine, iTmpCount)
            Case "SELECT"
                GetTableName = GetSELECTTableName(strTmpLine)
            Case Else
                GetTableName = "ERROR!"
        End Select

    End Function
    Private Function GetSELECTTableName(ByRef strText As String) As String
        ' Since SELECT will include FRom after it is stripped out, 
        ' the action type is SELECT and the first word will be the search column type.
        ' It has to be handled differently.  Essentially, the FROM is a single word,
        ' but there will generally be more than one object in the list.
        ' Wherever we do find an object we will need to append a "+" sign to the end of it.
        ' In our grid layout we are going to display the object name and the first four characters of the SQL_ID.
        ' The SQL_ID displayed will be the first record of that object type for the SQL_ID.
        ' We will be reading the multiple lines of the Trace and simply adding to the first record name.
        ' So basically we will create array collisions (in our case) for those objects.
        ' All objects will be in ALL CAPS and possibly extend multiple lines in the trace file.
        ' This Routine expects a variable filled with either the entire line or appended lines.
        ' The variable should have Actionname stripped out already (and everything else UP OF FROM)

        On Error GoTo ErrorHandler

        Dim bSearch As Boolean
        Dim sCurrent As String
        Dim iLen As Integer
        Dim iStart As Integer
        Dim iEnd As Short
        Dim sTmp As String

        iLen = 1
        sCurrent = Mid(strText, iLen, 1)
        iLen = InStr(1, strText, " FROM ", CompareMethod.Text) + 1

        While TraceParser.IsAlphabetic(sCurrent)
            iLen += 1
            sCurrent = Mid(strText, iLen, 1)
        End While
        While Not TraceParser.IsAlphabetic(sCurrent)
            iLen += 1
            sCurrent = Mid(strText, iLen, 1)
        End While

        'We should now have the first character for the first table
        'It should continue until we reach a Comma, WHERE, ORDER BY, GROUP BY, 

        'First Bubble back so we capture the entire table name
        iStart = iLen

        While TraceParser.IsAlphabetic(sCurrent) And iLen < strText.Length
            iLen += 1
            sCurrent = Mid(strText, iLen, 1)
        End While

        iEnd = iLen
        ' Only a name that runs to the last character ends past it.
        If iEnd = strText.Length And TraceParser.IsAlphabetic(sCurrent) Then iEnd += 1
        GetSELECTTableName = UCase(Mid(strText, iStart, iEnd - iStart))

        sTmp = Mid(strText, iEnd).ToUpper

        'What is left is only those tables to be multiple records.

        If Mid(sTmp, 1, 1) = "." Then
            While Not TraceParser.IsAlphabetic(Mid(sTmp, 1, 1))
                sTmp = Mid(sTmp, 2, Len(sTmp) - 1)
            End While
            iStart = iLen
            GetSELECTTableName = ""
            While TraceParser.IsAlphabetic(Mid(sTmp, 1, 1)) And Len(sTmp) > 1
                GetSELECTTableName = GetSELECTTableName & Mid(sTmp, 1, 1)
                sTmp = Mid(sTmp, 2, Len(sTmp) - 1)
            End While
        End If

        'Right now I don't want to worry about tables that are followed by a period.
        'this typically happens when the Owner is attached to the table name.
        'we need to capture an, owner.table name. we already have the tablenames. they just have prefacs.
        If iEnd < Len(strText) Then
            sTmp = Mid(strText, iStart)
            bSearch = True
            If sTmp.Contains(" JOIN ") Or sTmp.Contains(" UNION ") Then
                bSearch = False
                GetSELECTTableName = GetSELECTTableName & "+"
            End If
            While bSearch And Len(sTmp) > 1
                sTmp = Mid(sTmp, 2)
                'if we see a WHERE, ORDER BY, GROUP BY then we are done looking
                'however, if we see a comma on the same "line" (pre-stripped SQL)
                'then there is more to be found.
                If sTmp.StartsWith("WHERE") Or _
                                        sTmp.StartsWith("ORDER BY") Or _
                                        sTmp.StartsWith("GROUP BY") Then
                    bSearch = False
                End If
                If sTmp.StartsWith(",") Then
                    GetSELECTTableName = GetSELECTTableName & "+"
                    bSearch = False
                End If
            End While
        End If


        Exit Function

ErrorHandler:
        GetSELECTTableName = "ERROR!"

    End Function
End Class
