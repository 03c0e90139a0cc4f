' Startup splash that shows the version and trial-use count, then holds the user in a countdown
' before enabling the continue button. The wait grows with the use count and is capped at 30
' seconds. It ends early once TraceLicense.bRegistered is true, and the form then closes itself.
' gbLockSplashOpen is cleared before each close.
Option Strict Off
Option Explicit On

Friend Class frmSplash
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdUse_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUse.Click
		If cmdUse.Enabled = True Then
			gbLockSplashOpen = False
			Me.Close()
		End If
	End Sub
	
	Private Sub frmSplash_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim dbWaitTime As Double
        Dim dbUseCount As Double
        Dim iIncrement As Integer
        Dim vMaxWait As Object = 0
        Dim vTime As Object
        Dim sBtnText As String
        lblVersion.Text = "(v. " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision & ")"
        lblCopyright.Text = "Copyright 1997 - " & Format(Now, "yyyy")
        cmdUse.Enabled = False
		cmdUse.Text = "Please wait..."
		Me.Show()
        dbUseCount = TraceLicense.dbUseCount
        lblUseCount.Text = "Trial Uses: " & dbUseCount
		If dbUseCount = 0 Then
			dbUseCount = 1
		End If
		' Worked example: 30 uses gives Round(10) = 10, so the wait is 15 seconds; from 74 uses,
		' Round(24.67) = 25 and the cap of 30 applies.
		iIncrement = System.Math.Round(dbUseCount / 3)
		vMaxWait = 5 + iIncrement
		If vMaxWait > 30 Then
			vMaxWait = 30
		End If
		lblMessage.Visible = False
		' Maximum is set before Value so that Value stays in range, and the bar starts full and
		' counts down.
		prgWaitBar.Maximum = vMaxWait
		prgWaitBar.Value = vMaxWait
		prgWaitBar.Minimum = 0
		prgWaitBar.Refresh()
		vTime = DateAndTime.Timer
		dbWaitTime = vTime + vMaxWait
		Do While DateAndTime.Timer < dbWaitTime And Not TraceLicense.bRegistered
			iIncrement = System.Math.Round(dbWaitTime - DateAndTime.Timer)
			sBtnText = "Please wait... " & iIncrement
			' The button text changes only when the rounded seconds left change, so the redraw
			' happens about once a second.
			If cmdUse.Text <> sBtnText Then
				UpdateMessage(vMaxWait, iIncrement)
				cmdUse.Text = sBtnText
				cmdUse.Refresh()
				prgWaitBar.Value = iIncrement
				prgWaitBar.Refresh()
			End If
			
			' Pumping messages keeps the form responsive, so Button1 can open registration while
			' the loop runs.
			System.Windows.Forms.Application.DoEvents()
		Loop 
		prgWaitBar.Value = 0
		cmdUse.Text = "Use GartaFen!"
		cmdUse.Enabled = True
        If TraceLicense.bRegistered Then
            gbLockSplashOpen = False
            Me.Close()
        End If
	End Sub
	
	Private Sub UpdateMessage(ByVal iTotalWait As Integer, ByRef iSecRemain As Integer)
		Dim iStage As Integer
        Dim sMsg As String = ""
		Dim iSecWaited As Integer
		' The stage advances every 3 seconds waited. Because a message needs more than 2 seconds
		' waited, stage 0 never shows. For example, a 15-second wait with 9 seconds left gives 6
		' waited, which is stage 2.
		iSecWaited = iTotalWait - iSecRemain
		iStage = System.Math.Floor(iSecWaited / 3)
		If (iSecRemain > 2) And (iSecWaited > 2) Then
			Select Case iStage
				Case 1
					sMsg = "If you register, there is no wait."
				Case 2
					sMsg = "And for free you also have the joy of doing the right thing."
				Case 3
					sMsg = "Doing the ""right thing"" in life can sometimes be very difficult."
				Case 4
					sMsg = "Enjoy that in this one case, it is very simple."
				Case 5
					sMsg = "Then again, what if you find no value in this software?"
				Case 6
					sMsg = "This is a question obviously only you can answer."
				Case Else
					sMsg = "Enjoy the software.  It was written for you."
			End Select
			lblMessage.Text = sMsg
			lblMessage.Visible = True
			lblMessage.Refresh()
		End If
	End Sub
	
	Private Sub Frame1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Frame1.Enter
		
	End Sub
	
	Private Sub Label1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.Click
		
	End Sub
	
	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
		' The modal dialog runs from inside the splash wait loop.
		frmRegister.ShowDialog()
	End Sub
End Class
