Public Class TraceStatementID

    Dim iStart As Integer
    Dim iLen As Integer

    ''' <summary>
    ''' Find the ID
    ''' </summary>
    ''' <param name="FileNum"></param>
    ''' <remarks>
    '''The TraceStatementID object begins by finding out if the user specified a ID option.  It uses the parsed file to get an understanding 
    '''of the log files layout.
    ''' </remarks>
    Public Sub New(ByVal FileNum As Integer)
        ' Any option other than 0, 1 or 2 leaves iStart and iLen at 0.
        Select Case CShort(AllSettings.txtStatementIDOpt)
            Case OPT_CUSTOM 'specified pos
                iStart = AllSettings.iStatementIDStart
                iLen = AllSettings.iStatementIDLen
            Case OPT_LINE_NUMBER  'No column is used
                iStart = -1
                iLen = -1
            Case OPT_AUTO_DETERMINE
                AutoDeterminePos(FileNum)
        End Select
    End Sub

    ''' <summary>
    ''' Finds the start and length of the statement column
    ''' </summary>
    ''' <param name="iFileNum"></param>
    ''' <remarks>
    ''' The statement id is search by looking for a sequence of numbers in the first 50 characters of the file.  If no sequence of 3 is found the
    ''' parser looks for non numeric indicators (stmt, st, s).  This approach will not work for all files.  For files that do not contain characters
    ''' other than numbers for the ID this method will not be accurate.
    ''' To handle this a user specified ID is needed.
    ''' </remarks>
    Private Sub AutoDeterminePos(ByVal iFileNum As Integer)
        Dim iLine As Integer
        Dim iRow As Integer
        Dim iPos As Integer
        Dim iMatchedRows As Integer
        Dim iFilePos As Long
        Dim sLine(3) As String
        Dim sTemp As String
        ' The position is restored after sampling so the lines read here are not consumed from the
        ' file.
        iFilePos = Seek(iFileNum)
        '1. Read first few lines
        iLine = 4 + Settings.ErrorLines       'Amount of lines to read
        iRow = 0
        iMatchedRows = 0
        ' sLine holds four lines, so sampling stops after four matching lines, after 4 +
        ' ErrorLines lines read, or at end of file.
        Do Until iRow >= iLine Or iMatchedRows >= 4 Or EOF(iFileNum)
            sTemp = LineInput(iFileNum)
            iRow = iRow + 1
            ' InStr gives 0 for a missing marker, so a positive sum means at least one marker is
            ' present, in any letter case.
            iPos = InStr(1, sTemp, "Dur=", CompareMethod.Text) + InStr(1, sTemp, "Stmt=", CompareMethod.Text) + InStr(1, sTemp, "RC=", CompareMethod.Text)
            If iPos > 0 Then
                sLine(iMatchedRows) = sTemp
                iMatchedRows = iMatchedRows + 1
            End If
        Loop
        Seek(iFileNum, iFilePos)

        ' With no match no column is used. With fewer than the four matches that the sequence
        ' search compares, the first word of the last matching line is taken as the ID.
        If iMatchedRows = 0 Then
            iStart = -1
            iLen = -1
        ElseIf iMatchedRows < 4 Then
            'Something went wrong...  Take a risk.
            iStart = 1
            iLen = TraceParser.WordStart(sLine(iMatchedRows - 1), 2, 1, 1) - 1
        Else
            FindSequenceString(sLine, iStart, iLen)
            If iStart = -1 Then
                'Can't find the ID...  Just take a risk
                iStart = 1
                iLen = TraceParser.WordStart(sLine(3), 2, 1, 1) - 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks in the array of log file rows for sequence numbers.
    ''' </summary>
    ''' <param name="strLines"></param>
    ''' <param name="iPos"></param>
    ''' <param name="iLen"></param>
    ''' <remarks></remarks>
    Sub FindSequenceString(ByVal strLines() As String, ByRef iPos As Short, ByRef iLen As Short)
        Dim iPos2 As Integer
        Dim bOk As Boolean
        Dim c As Short
        Dim iCol As Integer = 0

        bOk = False               'Assume failure
        ' Scans columns 1 to 50 for a column where each sampled line's digit is one more than the
        ' line above, with 9 followed by 0. For example, the digits 8, 9, 0, 1 pass.
        Do While iCol < 50 And Not bOk         'Checks first 50 chars
            iCol = iCol + 1
            bOk = True          'found number
            For c = 0 To 2
                Dim d As Object = Mid(strLines(c), iCol, 1)
                If d <= "9" And d >= "0" Then         'Ensure is number
                    Dim sNext As String = CStr(CShort(d) + 1)
                    If sNext = "10" Then sNext = "0"
                    d = Mid(strLines(c + 1), iCol, 1)
                    If sNext <> d Then       'Next row is sequential
                        bOk = False     'Fail
                    End If
                Else
                    bOk = False
                End If
            Next
        Loop
        'Find start of word
        If bOk Then
            iPos2 = iCol
            'pick leftmost duration chr
            Do While iPos2 < Len(strLines(0)) And Mid(strLines(0), iPos2 + 1, 1) = " "
                iPos2 = iPos2 + 1
            Loop
            Do While iCol > 1 And Mid(strLines(0), iCol, 1) <> " "
                iCol = iCol - 1
            Loop
            Do While iCol > 1 And Mid(strLines(0), iCol, 1) = " "
                iCol = iCol - 1
            Loop
            ' For "ab 17 x" matched at column 5, iPos is 3 and iLen is 4, so the field is " 17 "
            ' with its spaces, and for "ab 17x" it is " 17". GetStatementID trims it.
            iLen = iPos2 - iCol
            iPos = iCol + 1
        Else
            iLen = -1
            iPos = -1
        End If

    End Sub

    ''' <summary>
    ''' Returns the log files pace ID.  This is only used if the parser won't auto detect 
    ''' the file format.
    ''' </summary>
    ''' <param name="strLine"></param>
    ''' <returns></returns>
    ''' <remarks>
    '''Returns "###" if the ID column does not fit within the line.
    ''' </remarks>
    Public Function GetStatementID(ByRef strLine As String) As String
        If iStart = -1 Then
            GetStatementID = ""
        Else
            ' A line too short for the column gives "###". For example, iStart 3 and iLen 3
            ' need a line of at least 5 characters.
            If iStart + iLen - 1 > Len(strLine) Then
                GetStatementID = "###"
            Else
                GetStatementID = Trim(Mid(strLine, iStart, iLen))
            End If
        End If
    End Function

End Class


Public Class TraceDuration

    Public StartPos As Integer 'Starting position of the duration column.
    Public Len As Integer      'Length of the duration column.

    Public Sub New()
        Select Case CShort(AllSettings.txtDurationOpt)
            Case OPT_CUSTOM
                'Parser will be looking for a specific duration.  Put the needed data here.
                StartPos = AllSettings.iDurationStart
                Len = AllSettings.iDurationLen
            Case OPT_AUTO_DETERMINE
                'Parser defaults to searching for a column titled "DUR=".  This function will find the duration for us.
        End Select
    End Sub

    Public Function GetDuration(ByRef strLine As String) As Double
        Dim strDuration As String  'Used to store the value of the duration as a string.
        Dim dResult As Double   'Used to store the value of the duration as a double.

        dResult = 0
        strDuration = ""


        If CShort(AllSettings.txtDurationOpt) = OPT_AUTO_DETERMINE Then
            StartPos = InStr(1, UCase(strLine), "DUR=", CompareMethod.Text)
            If StartPos > 0 Then
                StartPos = StartPos + 4
                Dim sLine As String = Mid(strLine, StartPos)
                ' IndexOf is zero-based, so it equals the count of characters before the space and
                ' works as the Mid length. "12.5 X" gives 4, so the result is "12.5".
                Dim iSpacePos As Integer = sLine.IndexOf(" ")
                If iSpacePos < 0 Then
                    strDuration = sLine
                Else
                    strDuration = Mid(sLine, 1, iSpacePos)
                End If
            End If
        Else
            strDuration = Trim(UCase(Mid(strLine, StartPos, Len)))
        End If

        ' Empty or non-numeric text yields 0, the same as a zero duration.
        If IsNumeric(strDuration) Then dResult = strDuration
        GetDuration = dResult
    End Function

End Class
