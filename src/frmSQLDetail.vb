' Shows one trace line in detail: either as formatted SQL text or, for an INSERT with a column
' list, as a grid of column and value pairs. Load picks the view from the insert type and a
' setting. DisplayGridData runs ParseInsertStatement to fill the grid, and every grid path falls
' back to DisplaySQLData when parsing fails. Next and Previous move grdTraceData's current row and
' rerun Load through OpenThisItem, and Ctrl+PageUp/PageDown and Ctrl+mouse wheel route to the same
' handlers. ShowingGrid tells Resize which view to lay out, and IsLoading blocks Resize until Load
' has cleared it.
Imports GartaFen.modTrace


Partial Friend Class frmSQLDetail
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by DisplayGridData and DisplaySQLData. Resize reads it to choose between reformatting
    ''' the grid and sizing the text box.
    ''' </summary>
    Public ShowingGrid As Boolean = True
    ''' <summary>
    ''' Starts True so that Resize events raised before Load return at once. Load clears it, and
    ''' nothing in this class sets it back.
    ''' </summary>
    Public IsLoading As Boolean = True

    ''' <summary>
    ''' Tries the grid view first. A False result means the parse failed and the controls were left
    ''' unchanged, so the SQL view is shown instead.
    ''' </summary>
    Private Sub cmdGrid_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGrid.Click
        Dim bGridAvailable As Boolean
        bGridAvailable = DisplayGridData(modTrace.CurrentFileData.CurrentTraceLine)
        If Not bGridAvailable Then
            DisplaySQLData(modTrace.CurrentFileData.CurrentTraceLine)
        End If


    End Sub

    Private Sub cmdSQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSQL.Click
        DisplaySQLData(modTrace.CurrentFileData.CurrentTraceLine)
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Advances the shared row, then lets OpenThisItem decide whether to reload or close for the
    ''' new selection.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click
        grdTraceData.CurrentRow = grdTraceData.CurrentRow + 1
        OpenThisItem()
    End Sub
	
	Private Sub cmdPrevious_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrevious.Click
        grdTraceData.CurrentRow = grdTraceData.CurrentRow - 1
        OpenThisItem()
	End Sub

    Private Sub frmSQLDetail_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        ' KeyData keeps the modifier flags in its high bits, and integer division by &H10000
        ' shifts them down. Control (&H20000) gives 2, Shift gives 1 and Alt gives 4, so Shift = 2
        ' below means Control alone; Ctrl+Shift would give 3.
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        If KeyCode = System.Windows.Forms.Keys.Escape Then
            Me.Close()
        End If

        ' Paging works only when the setting string is "1". Requiring the button to be visible and
        ' enabled ties paging to the bounds that Load set on the buttons.
        If AllSettings.txtUsePageUpDown = "1" Then
            If KeyCode = System.Windows.Forms.Keys.PageDown And Shift = 2 AndAlso (cmdNext.Visible And cmdNext.Enabled) Then
                eventArgs.SuppressKeyPress = True
                cmdNext_Click(cmdNext, New System.EventArgs())

            End If

            If KeyCode = System.Windows.Forms.Keys.PageUp And Shift = 2 AndAlso (cmdPrevious.Visible And cmdPrevious.Enabled) Then
                eventArgs.SuppressKeyPress = True
                cmdPrevious_Click(cmdPrevious, New System.EventArgs())

            End If
        End If

    End Sub

    Private Sub frmSQLDetail_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
    End Sub

    Private Sub frmSQLDetail_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
    End Sub

    ''' <summary>
    ''' Also called by OpenThisItem after each Next or Previous, so every piece of state is rebuilt
    ''' from the current trace line, including a new InsertGrid wrapper around dgInsertGrid.
    ''' </summary>
    Private Sub frmSQLDetail_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Const SHOW_GRID As Short = 1
        Const SHOW_SQL As Short = 2
        Dim bGridAvailable As Boolean
        Dim iActionToTake As Short
        Dim sInsertType As String
        Dim SelectedItem As TraceLine

        grdInsertGrid = New InsertGrid(dgInsertGrid)

        ' Cleared before any display call, so the Resize calls those methods make do lay out the
        ' controls.
        Me.IsLoading = False

        Me.ShowingGrid = False

        SelectedItem = modTrace.CurrentFileData.CurrentTraceLine

        ' Next stays enabled only before the last row. With 10 rows, CurrentRow 9 disables it.
        If grdTraceData.CurrentRow < grdTraceData.Rows - 1 Then
            cmdNext.Enabled = True
        Else
            cmdNext.Enabled = False
        End If

        If grdTraceData.CurrentRow > 0 Then
            cmdPrevious.Enabled = True
        Else
            cmdPrevious.Enabled = False
        End If


        ' The row index is 0-based, so CurrentRow 0 of 10 rows reads "1 of 10".
        lblStatementCount.Text = CStr(grdTraceData.CurrentRow + 1) & " of " & grdTraceData.Rows


        'If not an insert, don't even bother with the grid stuff
        iActionToTake = SHOW_SQL
        ' Only INSERT statements can become a grid. STANDARD with iInsertGrid = 1 picks the grid.
        ' SUBQUERY, NOCOLUMN or any other insert type keeps the SHOW_SQL default.
        If SelectedItem.Action = "INSERT" Then


            sInsertType = TraceParser.GetInsertType(SelectedItem.SQLText)
            If sInsertType = "STANDARD" Then
                If AllSettings.iInsertGrid = 1 Then
                    iActionToTake = SHOW_GRID
                Else
                    iActionToTake = SHOW_SQL
                End If
            ElseIf sInsertType = "SUBQUERY" Then
                iActionToTake = SHOW_SQL
            ElseIf sInsertType = "NOCOLUMN" Then
                MsgBox("It looks like this SQL insert statement does not have the column names declared explicity.  In other words, there just is not enough value to place this data into a grid.  Click OK to view this as raw SQL.", MsgBoxStyle.OkOnly, "This statement just won't look right...")
                iActionToTake = SHOW_SQL
            End If
        End If

        If iActionToTake = SHOW_SQL Then
            Call DisplaySQLData(SelectedItem)
        Else
            ' The grid path can still end in the SQL view if parsing fails.
            bGridAvailable = DisplayGridData(SelectedItem)
            If Not bGridAvailable Then
                DisplaySQLData(SelectedItem)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns False before touching ShowingGrid or any visible control, which leaves the caller
    ''' free to show the SQL view.
    ''' </summary>
    Private Function DisplayGridData(ByVal SelectedItem As TraceLine) As Boolean

        Dim bGridAvailable As Boolean

        bGridAvailable = ParseInsertStatement(SelectedItem.SQLText, SelectedItem.TableName)
        If Not bGridAvailable Then
            DisplayGridData = False
            Exit Function
        End If

        ShowingGrid = True

        ShowControls_Grid()
        lblTableName.Text = SelectedItem.TableName
        ' Called directly so the layout matches the view that has just become visible.
        frmSQLDetail_Resize(Me, New System.EventArgs())
        DisplayGridData = True

    End Function

    ''' <summary>
    ''' Reads the statement in two passes. The first collects the column names between the
    ''' parentheses after the table name and adds one grid row per name. The second walks the list
    ''' after VALUES and fills those rows by position. Any runtime error jumps to ErrorHandler,
    ''' which reports the problem and returns False. Only a local copy of the text is altered.
    ''' </summary>
    Function ParseInsertStatement(ByRef strInText As String, ByRef strTableName As String) As Boolean

        Dim iCurrChar As Short
        Dim iStartOfCurrWord As Short
        Dim iValueRow As Short
        Dim bInQuotes As Boolean
        Dim iNumberOfOpenParens As Short
        Dim bInLoop As Boolean
        Dim sCurrWord As String
        Dim strReturnWord As String
        Dim strInTextHolder As String
        Dim iLocation As Short

        On Error GoTo ErrorHandler


        ' The depth counter starts at -1, so the first "(" brings it to 0 and marks the list's
        ' start. Commas at depth 0 split items, and the closing parenthesis drops it to -1, which
        ' ends the pass.
        iStartOfCurrWord = -1
        iCurrChar = 0

        iNumberOfOpenParens = -1
        bInQuotes = False

        grdInsertGrid.Clear()

        strInTextHolder = strInText

        'parse out the table name
        Do Until UCase(Mid(strInTextHolder, 1, Len(strTableName))) = strTableName
            strInTextHolder = Mid(strInTextHolder, 2, Len(strInTextHolder) - 1)
        Loop

        ' Drops the table name itself, leaving e.g. " (id, name) VALUES (...)".
        strInTextHolder = Mid(strInTextHolder, Len(strTableName) + 1, Len(strInTextHolder) - Len(strTableName))

        bInLoop = True

        ' The first word after the table name. VALUES here means no column list was written.
        strReturnWord = UCase(TraceParser.GetNextWord(strInTextHolder, iLocation))

        If strReturnWord = "VALUES" Then   'like for like select thing used to insert records'
            MsgBox("It looks like this SQL insert statement does not have the column names declared explicity.  In other words, there just is not enough value to place this data into a grid.  Click OK to view this as raw SQL.", MsgBoxStyle.OkOnly, "This statement just won't look right...")

            ParseInsertStatement = False
            Me.Close()
            bInLoop = False
            Exit Function
        End If


        Do While bInLoop

            iCurrChar = iCurrChar + 1
            sCurrWord = Mid(strInTextHolder, iCurrChar, 1)

            ' A doubled quote is collapsed to one by removing its second character, and it does
            ' not toggle bInQuotes. So 'O''Brien' scans as one quoted string.
            If sCurrWord = "'" Then
                'We are in the text
                If Mid(strInTextHolder, iCurrChar, 2) = "''" Then
                    'This is just a double quote - get rid of the 2nd one
                    strInTextHolder = Mid(strInTextHolder, 1, iCurrChar) & Mid(strInTextHolder, iCurrChar + 2, Len(strInTextHolder) - iCurrChar - 1)
                ElseIf Not bInQuotes Then
                    bInQuotes = True
                Else
                    bInQuotes = False
                End If
            End If

            ' In this pass parentheses are counted whether or not they sit inside quotes.
            If sCurrWord = "(" Then
                iNumberOfOpenParens = iNumberOfOpenParens + 1
                If iNumberOfOpenParens = 0 Then
                    iStartOfCurrWord = iCurrChar + 1
                End If
            End If

            If sCurrWord = ")" Then
                iNumberOfOpenParens = iNumberOfOpenParens - 1
            End If

            ' A comma outside quotes at depth 0 ends a name. For " (id, name)": "(" at 2 sets
            ' start 3, the comma at 5 takes Mid(3, 2) = "id", giving row "ID", and start becomes
            ' 6.
            If sCurrWord = "," Then
                If Not bInQuotes And iNumberOfOpenParens = 0 Then
                    sCurrWord = UCase(Trim(Mid(strInTextHolder, iStartOfCurrWord, iCurrChar - iStartOfCurrWord)))
                    grdInsertGrid.Add(sCurrWord, "")
                    iStartOfCurrWord = iCurrChar + 1
                End If
            End If


            ' Continuing that example, ")" at 11 drops the depth to -1 and Mid(6, 5) trimmed gives
            ' "NAME". The start > 0 test ignores a ")" met before any "(", while the start is
            ' still -1.
            If iNumberOfOpenParens < 0 And iStartOfCurrWord > 0 Then
                sCurrWord = UCase(Trim(Mid(strInTextHolder, iStartOfCurrWord, iCurrChar - iStartOfCurrWord)))
                grdInsertGrid.Add(sCurrWord, "")
                bInLoop = False
            End If

        Loop

        'parsing rest of statement
        strInTextHolder = Mid(strInTextHolder, iCurrChar, Len(strInTextHolder) - iCurrChar + 1)

        ' Skips any text between the column list and the VALUES keyword.
        Do Until UCase(Mid(strInTextHolder, 1, 6)) = "VALUES"
            strInTextHolder = Mid(strInTextHolder, 2, Len(strInTextHolder) - 1)
        Loop

        ' Removes "VALUES" and trims, so the value list normally begins with "(".
        strInTextHolder = Trim(Mid(strInTextHolder, 7, Len(strInTextHolder) - 6))

        ' iValueRow counts grid rows in the order the names were added, so the nth value pairs
        ' with the nth column.
        iCurrChar = 0
        bInQuotes = False
        iNumberOfOpenParens = -1
        bInLoop = True
        iValueRow = 0

        Do While bInLoop

            iCurrChar = iCurrChar + 1
            sCurrWord = Mid(strInTextHolder, iCurrChar, 1)

            If sCurrWord = "'" Then
                'We are in the text
                If Mid(strInTextHolder, iCurrChar, 2) = "''" Then
                    'This is just a double quote - get rid of the 2nd one
                    strInTextHolder = Mid(strInTextHolder, 1, iCurrChar) & Mid(strInTextHolder, iCurrChar + 2, Len(strInTextHolder) - iCurrChar - 1)
                ElseIf Not bInQuotes Then
                    bInQuotes = True
                Else
                    bInQuotes = False
                End If
            End If

            ' Unlike the first pass, parentheses inside quoted text are ignored here, so a value
            ' such as '(x' leaves the depth alone.
            If sCurrWord = "(" Then
                If Not bInQuotes Then
                    iNumberOfOpenParens = iNumberOfOpenParens + 1
                    If iNumberOfOpenParens = 0 Then
                        iStartOfCurrWord = iCurrChar + 1
                    End If
                End If
            End If

            If sCurrWord = ")" Then
                If Not bInQuotes Then
                    iNumberOfOpenParens = iNumberOfOpenParens - 1
                End If
            End If

            ' Commas inside nested calls such as NVL(a, b) sit at depth 1 and stay within one
            ' value. Values keep their case and their quotes.
            If sCurrWord = "," Then
                If Not bInQuotes And iNumberOfOpenParens = 0 Then
                    sCurrWord = Trim(Mid(strInTextHolder, iStartOfCurrWord, iCurrChar - iStartOfCurrWord))
                    grdInsertGrid.SetValue(iValueRow, sCurrWord)
                    iValueRow = iValueRow + 1
                    iStartOfCurrWord = iCurrChar + 1
                End If
            End If


            ' The closing parenthesis stores the last value and stops, so only the first
            ' parenthesised group after VALUES is read.
            If iNumberOfOpenParens < 0 Then
                sCurrWord = Trim(Mid(strInTextHolder, iStartOfCurrWord, iCurrChar - iStartOfCurrWord))
                grdInsertGrid.SetValue(iValueRow, sCurrWord)
                iValueRow = iValueRow + 1
                bInLoop = False
            End If

        Loop

        ' Leaves no cell highlighted when the grid first appears.
        dgInsertGrid.ClearSelection()

        ParseInsertStatement = True
        Exit Function

ErrorHandler:
        MsgBox("Even though this insert statement should be displayed in a grid, something is ususual with it, preventing it from formatting correctly." & vbNewLine & vbNewLine & "Will try to open this as a standard SQL statement now.")
        ParseInsertStatement = False

    End Function

    ''' <summary>
    ''' Switches to the text view. The grid button appears only for INSERT and is enabled only for
    ''' the STANDARD type, so the user can switch back only when the parser can attempt it.
    ''' </summary>
    Private Sub DisplaySQLData(ByVal SelectedItem As TraceLine)

        ShowingGrid = False
        ShowControls_SQL()


        If SelectedItem.Action = "INSERT" Then
            cmdGrid.Visible = True
            If TraceParser.GetInsertType(SelectedItem.SQLText) = "STANDARD" Then
                cmdGrid.Enabled = True
            Else
                cmdGrid.Enabled = False
            End If
        Else
            cmdGrid.Visible = False
        End If


        Dim IntPos As Integer
        ' Layout is suspended around the text change and the Resize call, then resumed at the end.
        txtSQLStatement.SuspendLayout()
        txtSQLStatement.Focus()

        txtSQLStatement.Text = TraceParser.FormatSQL(SelectedItem.SQLText, TraceParser.FormatOutputType.Screen)

        ' With a filter active, selects the first case-insensitive match. InStr is 1-based and
        ' SelectionStart is 0-based, so a match at 5 starts the selection at 4.
        If AllSettings.Filtered Then
            IntPos = InStr(1, txtSQLStatement.Text, AllSettings.FilterText, CompareMethod.Text)

            If IntPos > 0 Then
                txtSQLStatement.SelectionStart = IntPos - 1
                txtSQLStatement.SelectionLength = Len(AllSettings.FilterText)

            End If

        Else

            ' Selecting the first character and scrolling to the caret brings the view to the top,
            ' and the selection is then dropped.
            txtSQLStatement.SelectionStart = 0
            txtSQLStatement.SelectionLength = 1
            txtSQLStatement.Select()
            txtSQLStatement.ScrollToCaret()
            txtSQLStatement.DeselectAll()
        End If

        frmSQLDetail_Resize(Me, New System.EventArgs())
        txtSQLStatement.ResumeLayout()
    End Sub

    ''' <summary>
    ''' ShowControls_SQL and ShowControls_Grid mirror each other: each shows one set of controls and
    ''' hides the other.
    ''' </summary>
    Private Sub ShowControls_SQL()
        txtSQLStatement.Visible = True
        lblSQLText.Visible = True
        cmdGrid.Visible = True

        dgInsertGrid.Visible = False
        lblTableName.Visible = False
        lblInsertHeading.Visible = False
        cmdCopy.Visible = False
        lblCopyInst.Visible = False
        cmdSQL.Visible = False

    End Sub

    Private Sub ShowControls_Grid()
        txtSQLStatement.Visible = False
        lblSQLText.Visible = False
        cmdGrid.Visible = False

        dgInsertGrid.Visible = True
        lblTableName.Visible = True
        lblInsertHeading.Visible = True
        cmdCopy.Visible = True
        lblCopyInst.Visible = True
        cmdSQL.Visible = True

    End Sub

    ''' <summary>
    ''' Advances iCurrChar, which is passed by reference, until the ")" that brings the depth back
    ''' to 0 outside quotes, or until the end of the text. It returns that position. Doubled quotes
    ''' met on the way are collapsed in strText, which is also passed by reference.
    ''' </summary>
    Function GetLogicalParenBreak(ByRef strText As String, ByRef iCurrChar As Short) As Short

        Dim bInQuotes, bInLoop As Boolean
        Dim iNumberOfOpenParens As Integer
        Dim iLenText As Short

        iNumberOfOpenParens = 0
        iLenText = Len(strText)
        bInLoop = True

        Do While bInLoop

            iCurrChar = iCurrChar + 1
            ' Reaching the length ends the loop after the current character is still examined.
            If iCurrChar >= iLenText Then bInLoop = False

            Select Case Mid(strText, iCurrChar, 1)

                Case "'"
                    'We are in the text
                    If Mid(strText, iCurrChar, 2) = "''" Then
                        'This is just a double quote - get rid of the 2nd one
                        strText = Mid(strText, 1, iCurrChar) & Mid(strText, iCurrChar + 2, Len(strText) - iCurrChar - 1)
                    ElseIf Not bInQuotes Then
                        bInQuotes = True
                    Else
                        bInQuotes = False
                    End If

                Case "("
                    iNumberOfOpenParens = iNumberOfOpenParens + 1

                Case ")"
                    iNumberOfOpenParens = iNumberOfOpenParens - 1
                    ' A ")" seen before any "(" makes the depth -1, not 0, so scanning goes on.
                    If iNumberOfOpenParens = 0 And Not bInQuotes Then
                        bInLoop = False

                    End If

            End Select

            ' Once a quote opens, the inner loop jumps to its closing quote. Parentheses inside
            ' strings are never counted, and the loop keeps going past doubled quotes.
            If bInQuotes Then

                iCurrChar = iCurrChar + 1
                If iCurrChar >= iLenText Then bInLoop = False

                Do While (Mid(strText, iCurrChar, 1) <> "'" Or Mid(strText, iCurrChar, 2) = "''") And bInLoop

                    iCurrChar = iCurrChar + 1
                    If iCurrChar >= iLenText Then bInLoop = False

                    If Mid(strText, iCurrChar, 2) = "''" Then
                        'This is just a double quote - get rid of the 2nd one
                        strText = Mid(strText, 1, iCurrChar) & Mid(strText, iCurrChar + 2, Len(strText) - iCurrChar - 1)
                    End If

                Loop

                bInQuotes = False

            End If

        Loop

        GetLogicalParenBreak = iCurrChar

    End Function

    Private Sub frmSQLDetail_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseWheel
        ' Ctrl+wheel pages through statements only when the setting string is "1".
        If AllSettings.txtUseMouseWheel = "1" And My.Computer.Keyboard.CtrlKeyDown Then
            MoveByMousewheel(e.Delta)
        End If
    End Sub


    ''' <summary>
    ''' One wheel notch is 120. Delta / 120 is a floating division rounded into an Integer, so 240
    ''' gives 2 steps back, -120 gives 1 step forward and 60 rounds to 0, giving no move. Each step
    ''' reloads the form through the click handlers.
    ''' </summary>
    Private Sub MoveByMousewheel(ByVal iDelta As Integer)

        Dim i As Integer
        Dim iWheelJumps As Integer

        iWheelJumps = iDelta / 120
        If iWheelJumps > 0 Then
            For i = 1 To iWheelJumps
                cmdPrevious_Click(cmdPrevious, New System.EventArgs())
            Next
        End If

        If iWheelJumps < 0 Then
            iWheelJumps = iWheelJumps * -1
            For i = 1 To iWheelJumps
                cmdNext_Click(cmdNext, New System.EventArgs())
            Next
        End If

    End Sub

    ''' <summary>
    ''' The text box fills the form minus fixed margins, and the buttons keep fixed offsets from the
    ''' bottom-right corner. For an 800x600 form the text box is 767 by 457, and OK sits at top 528,
    ''' left 632.
    ''' </summary>
    Private Sub frmSQLDetail_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

        Const HEIGHT_MARGIN As Short = 143
        Const WIDTH_MARGIN As Short = 33
        Dim iExpectedHeight As Short
        Dim iExpectedWidth As Short

        iExpectedHeight = 367
        iExpectedWidth = 300

        ' Resize events that arrive before Load clears IsLoading do nothing.
        If IsLoading Then
            Exit Sub
        End If

        Me.MinimumSize = New System.Drawing.Size(iExpectedWidth, iExpectedHeight)

        If ShowingGrid = True Then
            grdInsertGrid.Reformat()
        Else

            txtSQLStatement.Height = Me.Height - HEIGHT_MARGIN
            txtSQLStatement.Width = Me.Width - WIDTH_MARGIN

        End If


        cmdOK.Top = Me.Height - 72
        cmdCancel.Top = Me.Height - 72

        cmdOK.Left = Me.Width - 168
        cmdCancel.Left = Me.Width - 96

        cmdGrid.Left = Me.Width - 64
        cmdSQL.Left = Me.Width - 64

    End Sub

    ''' <summary>
    ''' frmMain decides whether the newly current row is an SQL line. If it is, Load rebuilds the
    ''' view; if not, the form closes.
    ''' </summary>
    Private Sub OpenThisItem()
        If frmMain.SelectedIsSQL() Then
            frmSQLDetail_Load(Me, New System.EventArgs())
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Copies the table name, a blank line and then the grid's clip text to the clipboard, clearing
    ''' the clipboard first.
    ''' </summary>
    Private Sub cmdCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCopy.Click

        Dim rStr As String
        rStr = lblTableName.Text
        rStr = rStr & vbCrLf & vbCrLf
        rStr = rStr & grdInsertGrid.GetClipText()
        My.Computer.Clipboard.Clear()
        My.Computer.Clipboard.SetText(rStr)


    End Sub

    Private Sub txtSQLStatement_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSQLStatement.KeyDown
        ' Modifiers must equal Control exactly, so Ctrl+Shift+A is not caught. Suppressing the key
        ' press stops the default handling of the keystroke.
        If e.Modifiers = Keys.Control And e.KeyCode = Keys.A Then
            e.SuppressKeyPress = True
            txtSQLStatement.SelectAll()
        End If
    End Sub

    Private Sub txtSQLStatement_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSQLStatement.KeyPress
    End Sub

    ''' <summary>
    ''' Repeats the form handler because the text box takes wheel events while it has focus.
    ''' </summary>
    Private Sub txtSQLStatement_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSQLStatement.MouseWheel
        If AllSettings.txtUseMouseWheel = "1" And My.Computer.Keyboard.CtrlKeyDown Then
            MoveByMousewheel(e.Delta)
        End If
    End Sub
End Class
