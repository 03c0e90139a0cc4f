''' <summary>
''' Update finds the three labels by the names LEFT and RIGHT, so those names must stay.
''' </summary>
Public Class TraceStatus
    Private ssTraceStatus As StatusStrip

    Public Sub New(ByRef ssStatusBar As StatusStrip)

        'Set module variable to passed-in status strip
        ssTraceStatus = ssStatusBar

        'Create three labels to display in the bar
        Dim LeftLabel As New ToolStripStatusLabel("")
        LeftLabel.Name = "LEFT"
        ssTraceStatus.Items.Add(LeftLabel)

        Dim MidLabel As New ToolStripStatusLabel("")
        MidLabel.Name = "MIDDLE"
        ' Spring makes the middle label take the spare width, pushing RIGHT to the far edge.
        MidLabel.Spring = True
        ssTraceStatus.Items.Add(MidLabel)

        Dim RightLabel As New ToolStripStatusLabel("")
        RightLabel.Name = "RIGHT"
        ssTraceStatus.Items.Add(RightLabel)
    End Sub

    Public Sub Update()
        'Updates the statusbar based on the current grid position
        'And whether any file is currently loaded

        If Not IsNothing(grdTraceData) Then
            If grdTraceData.Rows > 0 Then
                ' Adds one to CurrentRow for display, e.g. 0 with 25 rows shows "1 of 25". With no
                ' rows, both labels keep their previous text.
                ssTraceStatus.Items("LEFT").Text = (grdTraceData.CurrentRow + 1) & " of " & grdTraceData.Rows
                ssTraceStatus.Items("RIGHT").Text = CurrentFile.LoadInfo.LastModified.ToString
            End If
        End If
    End Sub
End Class
