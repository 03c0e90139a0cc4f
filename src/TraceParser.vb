' Reformats one SQL statement into multi-line text for a file or the screen. FormatSQL upper-cases
' text outside quotes, strips "--" comments and line breaks, and then walks the statement one
' token at a time. It breaks lines before clause keywords and AND/OR, and after commas, while
' stepping over quoted literals and function-call parentheses. For INSERT statements, when a
' setting allows, it collects the column names from the column list and appends each name to the
' matching value line. The word helpers treat letters, digits and underscore as word characters;
' the path, replace and word-index utilities stand apart from the formatter.
Option Strict Off
Option Explicit On
Public Class TraceParser

    ''' <summary>
    ''' File and Screen differ only in the indent FormatSQL gives AND/OR lines (2 vs 6 spaces) and
    ''' in error reporting: the text is marked for File, and a message box is shown for Screen.
    ''' </summary>
    Public Enum FormatOutputType
        File = 1
        Screen = 2
    End Enum

    ''' <summary>
    ''' Drives INSERT annotation in FormatSQL. AddingColumns means the column list is being read,
    ''' ListingColumns means values are being walked and named, NoAction means no names were
    ''' collected, and Done means annotation is over or never applied. InsertReturn writes a name
    ''' only in ListingColumns.
    ''' </summary>
    Public Enum InsColumnListMode
        AddingColumns = 1
        ListingColumns = 2
        NoAction = 3
        Done = 4
    End Enum

    ''' <summary>
    ''' Skips the first word, then reads word after word until one equals VALUES, ignoring case. If
    ''' VALUES is found, a ")" anywhere before it marks a column list. For example, "INSERT INTO T
    ''' (A) VALUES (1)" gives STANDARD, while "INSERT INTO T SELECT ..." never meets VALUES and
    ''' gives SUBQUERY.
    ''' </summary>
    Public Shared Function GetInsertType(ByRef strText As String) As String

        'returns one of the following...
        '   STANDARD - looks like "INSERT INTO TABLE (COL1, COL2...) VALUES..."
        '   NOCOLUMN - looks like "INSERT INTO TABLE VALUES..."
        '   SUBQUERY - looks like "INSERT INTO TABLE SELECT..."

        On Error GoTo ErrorHandler

        Dim iCurrChar As Short
        Dim iValuesChar As Short
        Dim strType As String
        Dim iStartOfNextWord As Short
        Dim strCurrChar As String

        iCurrChar = 1
        strCurrChar = Mid$(strText, iCurrChar, 1)
        Do While IsAlphabetic(strCurrChar) And iCurrChar < Len(strText)
            iCurrChar = iCurrChar + 1
            strCurrChar = Mid$(strText, iCurrChar, 1)
        Loop

        iStartOfNextWord = iCurrChar
        iValuesChar = iCurrChar

        ' The word under test runs from iStartOfNextWord up to, but not including, iValuesChar, so
        ' the length is their difference.
        Do While UCase$(Mid$(strText, iStartOfNextWord, (iValuesChar - iStartOfNextWord))) <> "VALUES" And iCurrChar < Len(strText)

            Do While Not IsAlphabetic(strCurrChar) And iCurrChar < Len(strText)
                iCurrChar = iCurrChar + 1
                strCurrChar = Mid$(strText, iCurrChar, 1)
            Loop

            ' The start moves only while text remains, so after the loop the last word read is
            ' still the one compared below.
            If iCurrChar < Len(strText) Then iStartOfNextWord = iCurrChar

            Do While IsAlphabetic(strCurrChar) And iCurrChar < Len(strText)
                iCurrChar = iCurrChar + 1
                strCurrChar = Mid$(strText, iCurrChar, 1)
            Loop

            iValuesChar = iCurrChar

        Loop

        strType = "SUBQUERY"

        If UCase$(Mid$(strText, iStartOfNextWord, (iValuesChar - iStartOfNextWord))) = "VALUES" Then
            ' Only the text up to the start of VALUES is searched, so parentheses in the values
            ' list do not count.
            If InStr(1, Mid$(strText, 1, iStartOfNextWord), ")", CompareMethod.Text) = 0 Then
                GetInsertType = "NOCOLUMN"
            Else
                GetInsertType = "STANDARD"
            End If
            Exit Function
        Else

            GetInsertType = strType
            Exit Function

        End If

' Any runtime error falls back to SUBQUERY, the same answer given when VALUES is not found.
ErrorHandler:

        GetInsertType = "SUBQUERY"
        Exit Function

    End Function


    ''' <summary>
    ''' strText is trimmed in place through ByRef, so the caller's string changes. The function
    ''' returns the leading run of word characters. iNextChar gets the position just past the token,
    ''' which equals the token length plus one. For example, "FROM T" returns "FROM" with iNextChar
    ''' 5. An empty string makes IsAlphabetic fail, so the handler returns "" and iNextChar keeps
    ''' its earlier value.
    ''' </summary>
    Public Shared Function GetNextWord(ByRef strText As String, Optional ByRef iNextChar As Short = 0) As String

        On Error GoTo ErrorHandler

        Dim iChar As Short
        Dim [cChar] As String

        strText = Trim$(strText)

        iChar = 1
        [cChar] = Mid$(strText, iChar, 1)
        Do While IsAlphabetic([cChar]) And iChar < Len(strText)
            iChar = iChar + 1
            [cChar] = Mid$(strText, iChar, 1)
        Loop

        ' A first character that is not a word character becomes a one-character token, such as
        ' "(", "," or "'". These are the tokens FormatSQL's Select Case matches.
        If iChar = 1 Then iChar = 2

        iNextChar = iChar
        GetNextWord = Trim$(Mid$(strText, 1, iNextChar - 1))

        Exit Function

ErrorHandler:

        GetNextWord = ""
        Exit Function

    End Function

    ''' <summary>
    ''' Scans backward from the second-to-last character, past non-word characters and then through
    ''' one word. FormatSQL passes text that ends at a comma or at the first letter of VALUES, so
    ''' that last character is skipped. For example, "INSERT INTO T (A, B) V" returns "B".
    ''' </summary>
    Public Shared Function GetLastWord(ByRef strText As String) As String

        Dim iEndOfLastWord As Short
        Dim iStartOfLastWord As Short
        Dim [cChar] As String
        Dim iCurrChar As Short

        iCurrChar = Len(strText) - 1
        [cChar] = Mid$(strText, iCurrChar, 1)
        Do While Not IsAlphabetic([cChar]) And iCurrChar > 0
            iCurrChar = iCurrChar - 1
            [cChar] = Mid$(strText, iCurrChar, 1)
        Loop

        ' iEndOfLastWord is one past the word's last character, so the length below is simply the
        ' difference of the two positions.
        iEndOfLastWord = iCurrChar + 1

        Do While IsAlphabetic([cChar]) And iCurrChar > 0
            iCurrChar = iCurrChar - 1
            [cChar] = Mid$(strText, iCurrChar, 1)
        Loop

        iStartOfLastWord = iCurrChar + 1

        ' "**ERR**" comes back when no word character is found, for example in text made only of
        ' punctuation.
        If iStartOfLastWord < iEndOfLastWord Then
            GetLastWord = Mid$(strText, iStartOfLastWord, iEndOfLastWord - iStartOfLastWord)
        Else
            GetLastWord = "**ERR**"
        End If

    End Function

    ''' <summary>
    ''' Asc reads only the first character. After upper-casing, A–Z, 0–9 and underscore count as
    ''' word characters, and everything else does not. An empty string makes Asc raise an error,
    ''' which callers with On Error handlers absorb.
    ''' </summary>
    Public Shared Function IsAlphabetic(ByRef cCharacter As String) As Boolean

        Dim iAsc As Short

        iAsc = Asc(UCase$(cCharacter))

        If (iAsc >= 65 And iAsc <= 90) Or iAsc = 95 Or (iAsc >= 48 And iAsc <= 57) Then
            IsAlphabetic = True
        Else
            IsAlphabetic = False
        End If

    End Function

    Public Shared Function ReplaceTextInString(ByRef strText As String, ByRef chrFindText As String, ByRef chrReplaceText As String) As String

        '------------------------------------------------------------------------------------
        '   This function is passed a string value and will do a find and replace on that
        '   string value based on the passed text.
        '
        '   Entered:    <strText>       (String)        string to replace text in
        '               <chrFindText>   (String)        text to find
        '               <chrReplaceText>(String)        text to replace the found text with
        '
        '   Exiting:    ReplaceTextInString set to (strText) with all instances of (chrFindText) replaced
        '------------------------------------------------------------------------------------
        Dim lStartPos As Integer

        lStartPos = InStr(1, strText, chrFindText, CompareMethod.Text)

        Do While lStartPos > 0
            ' The found text is removed at each match, and the search resumes after the
            ' inserted text so replacement text containing the find text is not matched again.
            ' Matching ignores case, and strText is changed in place.
            strText = Mid$(strText, 1, lStartPos - 1) & chrReplaceText & Mid$(strText, lStartPos + Len(chrFindText))
            lStartPos = InStr(lStartPos + Len(chrReplaceText), strText, chrFindText, CompareMethod.Text)
        Loop

        ReplaceTextInString = strText

    End Function

    ''' <summary>
    ''' Works on a single line of text. Each case that inserts a break with InsertReturn then adds
    ''' the change in length to iCurrChar, so it still points at the same token. At the bottom of
    ''' the loop, iTemp - 1 (the token length) moves it past that token. On error, the partly
    ''' formatted text is returned.
    ''' </summary>
    Public Shared Function FormatSQL(ByRef strInText As String, ByRef iDest As FormatOutputType) As String

        'possible return positions in an INSERT statement:
        '1.  Before 'VALUES'
        '2.  After each entry in Column list (column names)
        '3.  After each entry in Values list (values)

        'If Output to a disk file:
        '1.  Indent each linefeed by two spaces

        On Error GoTo ErrorHandler

        'DIM VARS
        Dim strText As String           'work area for holding the input text
        Dim bInQuotes As Boolean        'are we in the middle of a quoted string (ex. WHERE COL1 = 'ABC')
        Dim bIsInsert As Boolean
        Dim iReturnMode As Short
        Dim iIndentAmount As Short      'this SQL function is fast, but we pass screen/file to set the indent amount
        Dim iTemp As Short
        Dim iCurrChar As Short
        Dim iNumColumns As Short
        Dim iMaxChar As Short
        Dim iFormatMode As Short
        Dim strPrevWord As String
        Dim strCurrWord As String
        Dim strTempChar As String
        Dim strEndLine As String
        Dim strValueList() As String

        ' The flag is cleared on each call and set only when formatting for File fails.
        bFormatSQLErrors = False

        strText = strInText

        ' Only the AND/OR indent depends on the destination; comma lines are indented by
        ' iIndentAmount in both cases.
        If iDest = FormatOutputType.File Then
            iReturnMode = 2
            iIndentAmount = 2
        Else
            iReturnMode = 6
            iIndentAmount = 2
        End If

        ' Index n holds the nth column name of an INSERT; index 0 is never filled.
        ReDim strValueList(1)

        'CONVERT TEXT TO UPPER CASE
        'FIRST, WE MUST CONVERT ANY TEXT THAT IS *NOT* WITHIN QUOTATION MARKS TO UPPER CASE
        strText = UCaseSQLStatement(strText)

        'CLEAN UP
        strText = StripComments(strText)
        ' StripComments has already joined the lines with spaces, so removing the remaining CR/LF
        ' characters does not run words together.
        strText = StripLineFeeds(strText)

        iNumColumns = 1

        ' Passing strText ByRef trims it in place, so every position below refers to the trimmed
        ' text.
        strCurrWord = GetNextWord(strText, iTemp)
        iCurrChar = iTemp

        ' Column annotation happens only when the statement starts with INSERT and
        ' AllSettings.iInsComment is 1.
        If strCurrWord = "INSERT" And AllSettings.iInsComment = 1 Then
            bIsInsert = True
            iFormatMode = InsColumnListMode.AddingColumns
        Else
            bIsInsert = False
            iFormatMode = InsColumnListMode.Done
        End If

        Do While iCurrChar <= Len(strText)

            Do While Mid$(strText, iCurrChar, 1) = " " And iCurrChar < Len(strText)
                iCurrChar = iCurrChar + 1
            Loop

            ' strEndLine is everything from the current position. GetNextWord returns the token
            ' here and puts its length plus one in iTemp.
            strEndLine = Trim$(Mid$(strText, iCurrChar, Len(strText) + 1))

            strPrevWord = strCurrWord
            strCurrWord = UCase$(GetNextWord(strEndLine, iTemp))

            Select Case strCurrWord
                ' This ends the INSERT column list. The last column, which has no comma after it,
                ' is stored, and the counter restarts so that values count from 1. For "(A, B)
                ' VALUES", the comma stored A in slot 1 and this step stores B in slot 2. If no
                ' comma was seen, annotation is turned off.
                Case "SELECT", "VALUES"

                    If bIsInsert AndAlso iFormatMode <> InsColumnListMode.Done Then
                        iFormatMode = InsColumnListMode.ListingColumns
                        If iNumColumns > 1 Then
                            ReDim Preserve strValueList(iNumColumns)
                            strValueList(iNumColumns) = GetLastWord(Mid$(strText, 1, iCurrChar))
                        Else
                            iFormatMode = InsColumnListMode.NoAction
                        End If
                        iNumColumns = 1
                    End If

                    iMaxChar = Len(strText)
                    ' A break with no indent at iCurrChar - 1 puts the keyword at the start of a
                    ' new line.
                    strText = InsertReturn(strText, iCurrChar - 1, 0, "", InsColumnListMode.NoAction)
                    iCurrChar = iCurrChar + (Len(strText) - iMaxChar)

                ' These keywords also start a new unindented line. In ListingColumns mode, the
                ' line being closed gets the current column name. If the counter is past the
                ' array, no break is made at all.
                Case "SET", "WHERE", "FROM", "ORDER", "GROUP", "HAVING"

                    iMaxChar = Len(strText)
                    If iNumColumns <= UBound(strValueList) Then
                        strText = InsertReturn(strText, iCurrChar - 1, 0, strValueList(iNumColumns), iFormatMode)
                    End If

                    iCurrChar = iCurrChar + (Len(strText) - iMaxChar)
                    iFormatMode = InsColumnListMode.Done

                Case "AND", "OR"

                    iMaxChar = Len(strText)
                    strText = InsertReturn(strText, iCurrChar - 1, iReturnMode, "", iFormatMode)
                    iCurrChar = iCurrChar + (Len(strText) - iMaxChar)

                ' A "(" directly after a word character, such as "COUNT(", is treated as a call.
                ' GetLogicalParenBreak then jumps to the matching ")" so that commas inside it do
                ' not break lines. "COUNT (" with a space, "EXISTS(", the column list and a list
                ' after VALUES are not skipped.
                Case "("

                    If iFormatMode <> InsColumnListMode.AddingColumns And strPrevWord <> "VALUES" Then
                        strTempChar = Mid$(strText, iCurrChar - 1, 1)
                        If IsAlphabetic(strTempChar) And strPrevWord <> "EXISTS" Then
                            iCurrChar = GetLogicalParenBreak(strText, iCurrChar - 1)
                            ' iTemp is 2 for "(", so subtracting 1 here cancels the advance at the
                            ' loop bottom, and the scan lands on the closing ")".
                            iCurrChar = iCurrChar - (iTemp - 1)
                        End If
                    End If

                ' In AddingColumns, each comma stores the column before it and grows the array.
                ' Every comma then breaks the line after itself, and in ListingColumns mode the
                ' finished line is annotated. For "VALUES (1, 2)" with columns A and B, the first
                ' comma writes A after "1," and the counter moves to 2.
                Case ","

                    If iFormatMode = InsColumnListMode.AddingColumns Then
                        iNumColumns = iNumColumns + 1
                        ReDim Preserve strValueList(iNumColumns)
                        strValueList(iNumColumns - 1) = GetLastWord(Mid$(strText, 1, iCurrChar))
                    End If

                    iMaxChar = Len(strText)
                    If iNumColumns <= UBound(strValueList) Then
                        strText = InsertReturn(strText, iCurrChar, iIndentAmount, strValueList(iNumColumns), iFormatMode)
                    End If
                    iCurrChar = iCurrChar + (Len(strText) - iMaxChar)

                    If iFormatMode = InsColumnListMode.ListingColumns Then

                        If iNumColumns = UBound(strValueList) + 1 Then
                            iFormatMode = InsColumnListMode.Done
                        End If

                        iNumColumns = iNumColumns + 1

                    End If

                ' Moves to the closing quote of the literal. Each doubled quote inside is reduced
                ' to one mark in strText and scanning continues past it. The loop-bottom advance
                ' of one then steps past the closing quote.
                Case "'"

                    bInQuotes = True

                    Do While iCurrChar < Len(strText) And bInQuotes
                        iCurrChar = iCurrChar + 1

                        If Mid$(strText, iCurrChar, 2) = "''" Then
                            strText = Mid$(strText, 1, iCurrChar) & Mid$(strText, iCurrChar + 2, Len(strText) - iCurrChar - 1)
                        ElseIf Mid$(strText, iCurrChar, 1) = "'" Then
                            bInQuotes = False
                        End If
                    Loop

                Case " "

                    Do While Mid$(strText, iCurrChar, 1) = " " And iCurrChar < Len(strText)
                        iCurrChar = iCurrChar + 1
                    Loop

            End Select

            ' Moves past the token just handled, since iTemp is its length plus one.
            iCurrChar = iCurrChar + iTemp - 1

        Loop

        ' A STANDARD insert gets its last value line annotated at the end of the text, because no
        ' comma follows the last value.
        If GetInsertType(strText) = "STANDARD" Then
            If iNumColumns <= UBound(strValueList) Then
                strText = InsertReturn(strText, Len(strText), iReturnMode, strValueList(iNumColumns), iFormatMode)
            End If
        End If

        Dim strTempTextArray() As String
        ' The text is split at line breaks, pieces that trim to nothing are dropped to remove
        ' blank lines, and each Chr(10) in the joined result becomes a CR/LF pair.
        strTempTextArray = strText.Split(vbCrLf)
        Dim s As String
        Dim strTempText As String = ""

        For Each s In strTempTextArray
            If s.Trim.Length > 0 Then strTempText &= s
        Next

        FormatSQL = strTempText.Replace(Chr(10), vbCrLf)

        Exit Function

' For File, the text gets an error banner and the module flag is set; for Screen, a message box is
' shown. In both cases the text as formatted so far is returned.
ErrorHandler:

        If iDest = FormatOutputType.File Then
            strText = "******* ERROR FORMATTING SQL ******* " & vbCrLf & vbCrLf & strText
            bFormatSQLErrors = True
        Else
            Dim strTemp As String
            Dim iResult As Short
            strTemp = "GartaFen encountered an error in formatting this SQL statment.  Ensure that this SQL statement is valid.  If so, send the statement to support@sqlformat.example."
            iResult = MsgBox(strTemp, MsgBoxStyle.OkOnly, "Error formatting SQL...")
        End If

        FormatSQL = strText

    End Function

    ''' <summary>
    ''' Starts just before a "(" and walks forward counting depth. It returns the position of the
    ''' ")" that brings the depth back to 0 outside quotes, or the end of the text. Quoted literals
    ''' are skipped whole, so parentheses in them do not count. Doubled quotes met on the way are
    ''' reduced to one mark in the caller's strText. For example, "COUNT(A) FROM" starting at "T"
    ''' returns 8.
    ''' </summary>
    Private Shared Function GetLogicalParenBreak(ByRef strText As String, ByRef iCurrChar As Short) As Short

        Dim iParenLevel As Integer
        Dim bQuoteStartHit As Boolean
        Dim bBigLoop As Boolean
        Dim iLength As Short

        iParenLevel = 0
        iLength = Len(strText)

        bBigLoop = True
        Do While bBigLoop

            iCurrChar = iCurrChar + 1

            If iCurrChar >= iLength Then bBigLoop = False

            Select Case Mid$(strText, iCurrChar, 1)

                Case "'"
                    If Mid$(strText, iCurrChar, 2) = "''" Then
                        strText = Mid$(strText, 1, iCurrChar) & Mid$(strText, iCurrChar + 2, Len(strText) - iCurrChar - 1)
                    Else

                        If bQuoteStartHit = False Then
                            bQuoteStartHit = True
                        Else
                            bQuoteStartHit = False
                        End If
                    End If

                Case "("
                    iParenLevel = iParenLevel + 1
                Case ")"
                    iParenLevel = iParenLevel - 1

                    If iParenLevel = 0 And bQuoteStartHit = False Then bBigLoop = False

            End Select

            ' After an opening quote, this runs to the closing quote, treating "''" as part of the
            ' literal, and then clears the flag.
            If bQuoteStartHit Then

                iCurrChar = iCurrChar + 1
                If iCurrChar >= iLength Then bBigLoop = False

                Do While (Mid$(strText, iCurrChar, 1) <> "'" Or Mid$(strText, iCurrChar, 2) = "''") And bBigLoop
                    iCurrChar = iCurrChar + 1

                    If iCurrChar >= iLength Then bBigLoop = False
                    If Mid$(strText, iCurrChar, 2) = "''" Then strText = Mid$(strText, 1, iCurrChar) & Mid$(strText, iCurrChar + 2, Len(strText) - iCurrChar - 1)
                Loop

                bQuoteStartHit = False
            End If

        Loop

        GetLogicalParenBreak = iCurrChar

    End Function

    ''' <summary>
    ''' The first "--" on each line cuts the rest of that line, wherever it appears. Lines are
    ''' joined with single spaces, so the result begins with a space.
    ''' </summary>
    Private Shared Function StripComments(ByRef strText As String) As String

        Dim iCommentStart As Integer
        Dim arrInputLines() As String
        Dim strInputLine As String
        Dim i As Integer

        StripComments = ""

        'STRIP ALL COMMENTS
        arrInputLines = strText.Split(vbCrLf)

        For i = 0 To arrInputLines.Length - 1
            strInputLine = arrInputLines(i)

            iCommentStart = InStr(strInputLine, "--", CompareMethod.Binary)

            If iCommentStart > 0 Then
                strInputLine = Mid$(strInputLine, 1, iCommentStart - 1)
            End If

            StripComments = StripComments & " " & Trim$(strInputLine)
        Next

    End Function

    Private Shared Function StripLineFeeds(ByRef strText As String) As String

        Dim strTemp As String

        strTemp = strText.Replace(vbCrLf, "")
        strTemp = strTemp.Replace(vbCr, "")
        strTemp = strTemp.Replace(vbLf, "")

        StripLineFeeds = strTemp

    End Function


    ''' <summary>
    ''' Keeps characters 1 to iReturnPoint on the current line, then adds a line break, iIndent
    ''' spaces and the rest with its leading spaces trimmed. In ListingColumns mode, the closed line
    ''' first gets four spaces, AllSettings.strInsChar, two spaces and the column name. For example,
    ''' "A AND B" split at 2 with indent 2 becomes "A ", a break, then "  AND B".
    ''' </summary>
    Private Shared Function InsertReturn(ByRef strText As String, ByRef iReturnPoint As Short, ByRef iIndent As Short, ByRef strColumnName As String, ByRef iAddMode As Short) As String
        Dim iIndentCounter As Short

        Dim strFirstPart As String
        Dim strSecondPart As String

        strFirstPart = Mid$(strText, 1, iReturnPoint)
        strSecondPart = Mid$(strText, iReturnPoint + 1, Len(strText) - iReturnPoint + 1)

        If iAddMode = InsColumnListMode.ListingColumns Then
            strText = strFirstPart & "    " & AllSettings.strInsChar & "  " & strColumnName & vbCrLf
        Else
            strText = strFirstPart & vbCrLf
        End If

        For iIndentCounter = 1 To iIndent
            strText = strText & " "
        Next

        strText = strText & Trim$(strSecondPart)

        InsertReturn = strText

    End Function

    ''' <summary>
    ''' Upper-cases everything outside single-quoted literals; the quote marks and literal text
    ''' are copied unchanged. A doubled quote is copied whole and does not toggle the state.
    ''' </summary>
    Private Shared Function UCaseSQLStatement(ByRef strText As String) As String

        'CONVERT TEXT TO UPPER CASE
        'FIRST, WE MUST CONVERT ANY TEXT THAT IS *NOT* WITHIN QUOTATION MARKS TO UPPER CASE

        Dim bInQuotes As Boolean
        Dim iChar As Short
        Dim strNewText As String

        strNewText = ""
        ' The loop variable is advanced inside the loop when a doubled quote is met, so the pair
        ' is consumed in one pass.
        For iChar = 1 To Len(strText)
            If Mid$(strText, iChar, 2) = "''" Then
                ' The first mark is copied here and the second below, so neither toggles.
                strNewText = strNewText & "'"
                iChar = iChar + 1
            ElseIf Mid$(strText, iChar, 1) = "'" Then
                If bInQuotes Then
                    bInQuotes = False
                Else
                    bInQuotes = True
                End If
            End If

            If bInQuotes = False Then
                strNewText = strNewText & UCase$(Mid$(strText, iChar, 1))
            Else
                strNewText = strNewText & Mid$(strText, iChar, 1)
            End If

        Next iChar

        UCaseSQLStatement = strNewText

    End Function

    ''' <summary>
    ''' Walks back to the last backslash and returns the text up to and including it. This happens
    ''' only if Dir, called with the Directory attribute, returns something for that path; otherwise
    ''' "" is returned. A name with no backslash also gives "". For example, "C:\data\x.sql" yields
    ''' "C:\data\".
    ''' </summary>
    Public Shared Function FilePath_Get(ByRef strFile As String) As String
        'accepts a string that represents a path and filename for an existing file.  It returns
        'the path for that file.

        Dim strPath As String
        Dim strTempPath As String
        Dim lCurrChar As Short

        strPath = ""

        lCurrChar = Len(strFile)

        If lCurrChar > 0 Then
            Do Until lCurrChar <= 1 Or Mid$(strFile, lCurrChar, 1) = "\"
                lCurrChar = lCurrChar - 1
            Loop
        End If

        If lCurrChar > 0 Then
            If Mid$(strFile, lCurrChar, 1) = "\" Then
                strTempPath = Mid$(strFile, 1, lCurrChar)
                If Dir(strTempPath, FileAttribute.Directory) <> "" Then
                    strPath = strTempPath
                End If
            End If
        Else
            strPath = ""
        End If

        FilePath_Get = strPath

    End Function

    ''' <summary>
    ''' Returns the text after the last backslash. With no backslash the scan reaches 0, so the
    ''' whole string comes back, and a name ending in a backslash gives "". For example,
    ''' "C:\data\x.sql" yields "x.sql".
    ''' </summary>
    Public Shared Function FilePath_Lose(ByRef strFullName As String) As String

        Dim strPath As String
        Dim lCurrChar As Short
        Dim lLength As Short

        lLength = Len(strFullName)

        If lLength > 0 Then

            lCurrChar = lLength
            Do While lCurrChar > 0 AndAlso Mid$(strFullName, lCurrChar, 1) <> "\"
                lCurrChar = lCurrChar - 1
            Loop

            lCurrChar = lCurrChar + 1

            strPath = Mid$(strFullName, lCurrChar, lLength - lCurrChar + 1)

        Else
            strPath = ""
        End If

        FilePath_Lose = strPath

    End Function

    ''' <summary>
    ''' Returns the iGoal-th word, counting from 1. Each pass skips one word and the non-word run
    ''' after it. For example, "SELECT A, B" with iGoal 3 lands on "B". If the text runs out while
    ''' skipping, Mid$ yields "", IsAlphabetic fails on it, and the handler returns "".
    ''' </summary>
    Public Shared Function GetWordFromString(ByRef strText As String, ByRef iGoal As Short) As String

        On Error GoTo ErrorHandler

        Dim iChar As Short
        Dim [cChar] As String
        Dim iWordCount As Short
        Dim iTextLength As Short
        Dim lStartOfWord As Short
        Dim iEndOfWord As Short

        iChar = 1
        iWordCount = 1
        iTextLength = Len(strText)

        [cChar] = Mid$(strText, iChar, 1)
        Do While iChar < iTextLength And iWordCount < iGoal

            lStartOfWord = iChar

            Do While IsAlphabetic([cChar])
                iChar = iChar + 1
                [cChar] = Mid$(strText, iChar, 1)
            Loop

            Do While Not IsAlphabetic([cChar])
                iChar = iChar + 1
                [cChar] = Mid$(strText, iChar, 1)
            Loop

            iWordCount = iWordCount + 1
        Loop

        lStartOfWord = iChar

        ' This final loop checks the length, so a word that ends the text is read in full.
        Do While iChar <= iTextLength And IsAlphabetic([cChar])
            iChar = iChar + 1
            If iChar <= iTextLength Then [cChar] = Mid$(strText, iChar, 1)
        Loop

        iEndOfWord = iChar
        GetWordFromString = Mid$(strText, lStartOfWord, iEndOfWord - lStartOfWord)

        Exit Function

ErrorHandler:

        GetWordFromString = ""
        Exit Function

    End Function

    ''' <summary>
    ''' Only spaces separate words here. The scan steps by iDirection from iStartPos, first past
    ''' spaces, and then iWord - 1 times over a non-space run and the spaces after it. For example,
    ''' "AB CD EF" with iWord 3 from position 1 returns 7, the start of "EF".
    ''' </summary>
    Public Shared Function WordStart(ByRef strText As String, ByRef iWord As Short, Optional ByRef iDirection As Short = 1, Optional ByRef iStartPos As Short = 1) As Integer

        Dim lCurrChar As Integer
        Dim iTotalChars As Short
        Dim iTimesThroughLoop As Short

        iTotalChars = iWord
        lCurrChar = iStartPos

        Do While lCurrChar < Len(strText) And Mid$(strText, lCurrChar, 1) = " "
            lCurrChar = lCurrChar + iDirection
        Loop

        For iTimesThroughLoop = iTotalChars - 1 To 1 Step -1

            Do While lCurrChar < Len(strText) And Mid$(strText, lCurrChar, 1) <> " "
                lCurrChar = lCurrChar + iDirection
            Loop

            Do While lCurrChar < Len(strText) And Mid$(strText, lCurrChar, 1) = " "
                lCurrChar = lCurrChar + iDirection
            Loop

        Next iTimesThroughLoop

        WordStart = lCurrChar

    End Function

End Class
