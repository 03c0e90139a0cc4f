Option Explicit On

Imports System.Text.RegularExpressions
Imports System.Windows.Forms

''' <summary>
''' Loads an Application Engine trace. Lines starting with UPDATE, INSERT, DELETE or %Select begin a
''' statement, and the next timed line after a statement is stored gives its end time.
''' </summary>
Public Class LoadFileTypeAET
    Inherits TraceFileLoader


    Public Sub New(ByRef FileDetails As LoadDetails)
        MyBase.New(FileDetails)

        LoadFileData()

    End Sub

    ''' <summary>
    ''' Converts the first " hh.mm.ss " found, such as " 13.05.22 ", to a Date. It returns False and
    ''' leaves ReturnTime unchanged when there is none, and skips lines of 10 characters or fewer.
    ''' </summary>
    Public Function TimeFromAETString(ByVal strLine As String, ByRef ReturnTime As Date) As Boolean

        Dim strTime As String = ""
        Dim bRetVal As Boolean = False

        If strLine.Length > 10 Then
            DateMatch = DateRegex.Match(strLine)

            If DateMatch.Success Then
                strTime = DateMatch.ToString.Replace(".", ":")
                ReturnTime = CType(strTime, Date)
                bRetVal = True
            End If
        End If

        Return bRetVal

    End Function

    Public Sub LoadFileData()

        Dim stmt As New TraceLine()
        Dim bGotDateFirst As Boolean
        Dim bWasSelect As Boolean
        Dim dTime As Date
        ' Set once the "/" line ending the statement text was read
        Dim bTextEnded As Boolean
        Dim strLine As String
        Dim strPreviousLine As String = ""
        Dim strRowsUpdated As String
        Dim strSQL As String = ""
        Dim bDataFollows As Boolean = False

        strRowsUpdated = "-- Row(s) affected:"
        bGotDateFirst = True
        strLine = GetNextLine()
        Dim iStepStart As Integer
        Dim iStepEnd As Integer


        Do While bContinueLoad

            Application.DoEvents()

            If Not bGotDateFirst Then
                If TimeFromAETString(strLine, dTime) Then
                    bGotDateFirst = True
                    ' This time ends the previous statement, so update its end time.
                    CurrentFileData.UpdateDuration(dTime)
                End If
            End If


            If bDataFollows Then

                ' A %Select statement whose text has ended is stored now, unless this line gives its
                ' rows affected, which stores it below.
                If bWasSelect And bTextEnded And Not strLine.StartsWith(strRowsUpdated) Then

                    bDataFollows = False

                    stmt.SQLText = strSQL
                    stmt.RowsUpdated = 0
                    CurrentFileData.AddTraceLine(stmt)
                    bGotDateFirst = False

                End If

                If strLine.StartsWith(strRowsUpdated) Then
                    ' we have reached the end of a multiline DML statement

                    bDataFollows = False

                    stmt.SQLText = strSQL
                    Try
                        ' The count follows the prefix and one space: "-- Row(s) affected: 3"
                        ' gives 3. Text that does not parse gives 0.
                        stmt.RowsUpdated = Int64.Parse(strLine.Substring(strRowsUpdated.Length + 1))
                    Catch
                        stmt.RowsUpdated = 0
                    End Try
                    CurrentFileData.AddTraceLine(stmt)
                    bGotDateFirst = False

                ElseIf bTextEnded Then
                    ' After the statement text, lines give parameter values in the form
                    ' "name) value"; lines starting with "-- Bind " or without a ")" are skipped.

                    If Not strLine.StartsWith("-- Bind ") And Not bWasSelect And strLine.IndexOf(")") > 0 Then

                        ' "-- 1) ABC" gives the name "1" and the value "ABC", and the first ":1"
                        ' becomes 'ABC'.
                        Dim strParameterName As String = strLine.Substring(0, strLine.IndexOf(")"))
                        strParameterName = strParameterName.TrimStart("-"c).TrimStart(" "c)
                        Dim strParameterValue As String = strLine.Substring(strLine.IndexOf(")") + 2)

                        ' Put all parameters in quotes, unless they are whole numbers.
                        Dim x As Long
                        Dim bIsNumeric As Boolean = True

                        Try
                            ' Only whole numbers parse, so "1.5" is quoted.
                            x = Int64.Parse(strParameterValue)

                        Catch
                            bIsNumeric = False
                        End Try

                        If bIsNumeric Then
                            strSQL = ReplaceFirst(strSQL, ":" + strParameterName, strParameterValue)
                        Else
                            strSQL = ReplaceFirst(strSQL, ":" + strParameterName, "'" + strParameterValue + "'")
                        End If
                    End If '(does NOT begin with "-- Bind ")

                Else

                    If strLine.Equals("/") Then
                        bTextEnded = True
                    Else
                        strSQL = strSQL & " " & strLine
                    End If

                End If

            End If

            ' Lines beginning with UPDATE, INSERT, DELETE or %Select start a new statement.

            If strLine.StartsWith("UPDATE ") _
                Or strLine.StartsWith("INSERT ") _
                Or strLine.StartsWith("DELETE ") _
                Or strLine.StartsWith("%Select") Then

                stmt = New TraceLine
                stmt.FileLineNum = gLineNumber

                If strPreviousLine <> "" Then

                    ' The step name is the text between the first "(" and ")" of the previous
                    ' line, and that line's time becomes the start time if it has one.
                    iStepStart = strPreviousLine.IndexOf("(") + 1
                    iStepEnd = strPreviousLine.IndexOf(")")

                    If iStepEnd > iStepStart And iStepEnd > 0 Then
                        stmt.StepName = strPreviousLine.Substring(iStepStart, iStepEnd - iStepStart)
                    End If

                    TimeFromAETString(strPreviousLine, stmt.dStartTime)

                End If
                If strLine.StartsWith("%Select") Then
                    ' Skip to the first line with a ")" and keep the text after it.

                    bWasSelect = True
                    ' Lines are skipped until one has ")" after its first character.
                    While strLine.IndexOf(")") <= 0
                        strLine = GetNextLine()
                    End While
                    strSQL = strLine.Substring(strLine.IndexOf(")") + 1)
                Else

                    bWasSelect = False
                    strSQL = strLine
                End If
                bDataFollows = True
                bTextEnded = False

            End If

            ' Stop at the end of the Application Engine run
            If strLine.Contains("Application Engine ended") _
                Or strLine.Contains("PeopleSoft Application Engine Timings") Then
                bContinueLoad = False
            End If

            If EOF(FileInfo.FileNum) Then
                bContinueLoad = False
            Else
                ' The previous line is kept for the next statement's step name and start time.
                strPreviousLine = strLine
                strLine = GetNextLine()
            End If
        Loop
        bLoaded = True
    End Sub
End Class
