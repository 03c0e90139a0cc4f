' Lets the user add a favorite menu entry or edit an existing one. The caller sets Action to "ADD"
' or to the favorite's index as text before the form loads. Load fills the fields from that mode.
' The separator checkbox switches the entry between a "-" separator with no location and a normal
' item. OK writes the result into the Favorites array and closes the form.
Option Strict Off
Option Explicit On
Friend Class frmAddFavorite
	Inherits System.Windows.Forms.Form
	
    Private mvar_Action As String ' The Action to perform once OK is selected -- "ADD", or the Favorite item # to edit

    ''' <summary>
    ''' Any value other than "ADD" is passed to CShort as a favorite index, so it must be numeric.
    ''' </summary>
    Public Property Action() As String
        Get
            Action = mvar_Action
        End Get
        Set(ByVal Value As String)
            mvar_Action = Value
        End Set
    End Property
	
	Private Sub chkSeperatorBar_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSeperatorBar.CheckStateChanged
		' Under Option Strict Off, any non-zero CheckState counts as ticked, including
		' Indeterminate.
		If chkSeperatorBar.CheckState Then
			txtDisplayAs.Text = "-"
			txtDisplayAs.Enabled = False
			txtFilename.Text = ""
		Else
			txtDisplayAs.Text = ""
			txtDisplayAs.Enabled = True
			txtFilename.Text = AllSettings.strTraceFilename
			' In add mode the location stays locked to the current trace file, as Load set it.
			If Action <> "ADD" Then txtFilename.Enabled = True
		End If
	End Sub
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		
		Dim OneFavorite As FavoriteItemData
		Dim ThisFavorite As Short
		Dim GoodResult As Boolean
		
		' A separator passes this check because its display text is "-".
		If Len(txtDisplayAs.Text) < 1 Then
			MsgBox("Please give this favorite a name to display on the menu.")
			Exit Sub
		End If
		
		If Action = "ADD" Then
			OneFavorite.lLastSavePos = AllSettings.lLastSavePos
			OneFavorite.strDisplayAs = txtDisplayAs.Text
			OneFavorite.strLocation = txtFilename.Text
			
			' The count is raised first, so the new entry takes the next slot: with 4 favorites it
			' is stored at index 5.
			AllSettings.iFavoriteCount = AllSettings.iFavoriteCount + 1
			GoodResult = Add_Favorite(OneFavorite, AllSettings.iFavoriteCount)
			Me.Close()
			
		Else
			' The stored favorite is the base, so its type and save point are kept.
			OneFavorite = Favorites(CShort(Action))
			OneFavorite.strDisplayAs = txtDisplayAs.Text
            OneFavorite.strLocation = txtFilename.Text
            ThisFavorite = CShort(Action) ' display this menu item
            Favorites(ThisFavorite) = OneFavorite

            Me.Close()
			
		End If
		
		
	End Sub
	
	Private Sub frmAddFavorite_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim iFound As Short
		
		giAnswer = - 1
		' The form is reused, so a separator ticked last time is cleared before this favorite is shown.
		chkSeperatorBar.CheckState = System.Windows.Forms.CheckState.Unchecked
        If Action = "ADD" Then
            Me.Text = "Add favorite..."
            txtFilename.Enabled = False
            txtDisplayAs.Text = ""
            txtFilename.Text = AllSettings.strTraceFilename
        Else
            Me.Text = "Edit favorite..."
            ' A non-numeric Action throws InvalidCastException here.
            iFound = CShort(Action)
            txtFilename.Enabled = True
            txtDisplayAs.Text = Favorites(iFound).strDisplayAs
            txtFilename.Text = Favorites(iFound).strLocation
            ' A display name of "-" marks a separator, so the form reopens in separator mode with
            ' both fields locked.
            If txtDisplayAs.Text = "-" Then
                txtDisplayAs.Enabled = False
                txtFilename.Enabled = False
                chkSeperatorBar.CheckState = System.Windows.Forms.CheckState.Checked
            End If
        End If
	End Sub
	
	''' <summary>
	''' Stores the favorite at the given index, then has the main form rebuild its favorites menu.
	''' </summary>
	Private Function Add_Favorite(ByRef ThisFavorite As FavoriteItemData, ByRef iFavoriteNum As Short) As Boolean
		
		Dim strTempName As String
		
        Favorites(iFavoriteNum) = ThisFavorite
		
		If iFavoriteNum < 10 Then
			strTempName = "&" & CStr(iFavoriteNum) & " "
		Else
			strTempName = ""
		End If
		
		frmMain.Favorites_Update()
		
	End Function
End Class
