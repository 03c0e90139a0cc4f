' Lets the user reorder, delete and rename entries of the shared 1-based Favorites array, whose
' live length is AllSettings.iFavoriteCount. Each button handler edits the array, then rebuilds
' the list box from it with FillFavoritesLbx, so list row r always shows Favorites(r + 1). After a
' change, frmMain.Favorites_Update is called so the main form reflects the new array. Renaming
' passes the chosen 1-based position to frmAddFavorite through its Action property.
Option Strict Off
Option Explicit On
Friend Class frmEditFavorites
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Close()
	End Sub
	
	Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
		Dim iDelCount As Short
		Dim blOneSel As Boolean
        Dim blnFound As Boolean
		
		blOneSel = False
		
		' Walks from the bottom up so removing a later entry never shifts the positions of earlier
		' selected ones; with rows 1 and 3 selected, Favorites(4) goes first, then Favorites(2).
		For iDelCount = lstFavorites.Items.Count - 1 To 0 Step -1
			If lstFavorites.GetSelected(iDelCount) Then
				blOneSel = True
				blnFound = DeleteFavorite(CShort(iDelCount + 1))
			End If
		Next iDelCount
		
		' Rebuilt once after all deletions, since each DeleteFavorite call shifts the array under
		' the list.
		FillFavoritesLbx()
		
		If Not blOneSel Then
            MsgBox("Please select an item in the list to delete", MsgBoxStyle.OkOnly, "Select item to delete")
		End If
	End Sub
	
	Private Sub cmdDown_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDown.Click
		Dim i As Short
		Dim blSelected() As Boolean
		' Takes a snapshot of the selection before the list is cleared and refilled, which drops
		' every selection.
		ReDim blSelected(lstFavorites.Items.Count)
		
		'fill the selected array
		For i = 0 To lstFavorites.Items.Count - 1
			blSelected(i) = lstFavorites.GetSelected(i)
		Next i
		
		' Can't move the last one down
        If lstFavorites.Items.Count = 0 OrElse blSelected(lstFavorites.Items.Count - 1) = True Then
			Exit Sub
        End If
		
        For i = lstFavorites.Items.Count To 0 Step -1
            If blSelected(i) Then
                MoveFavorite_Down(CShort(i + 1))
            End If
        Next
		
		FillFavoritesLbx()
		'reselect selected items
		For i = 1 To lstFavorites.Items.Count - 1
			If blSelected(i - 1) = True Then
				lstFavorites.SetSelected(i, True)
			End If
		Next i
		
		frmMain.Favorites_Update()
	End Sub
	
	Private Sub MoveFavorite_Down(ByRef i As Short)
		
		Dim TempFav As FavoriteItemData
		
		' Stops a swap with slot i + 1 past the array's upper bound.
		If i >= FAVORITES_MAX Then
			Exit Sub
        End If
		
		TempFav = Favorites(i + 1)
		Favorites(i + 1) = Favorites(i)
		Favorites(i) = TempFav
		
	End Sub
	
	''' <summary>
	''' The entry "-" is a separator and gets a readable label instead of a bare dash.
	''' </summary>
	Private Sub FillFavoritesLbx()
		
		Dim i As Short
		
		' Fill it up again
		lstFavorites.Items.Clear()
        For i = 1 To AllSettings.iFavoriteCount
            If Favorites(i).strDisplayAs = "-" Then
                lstFavorites.Items.Add("(Seperator Bar)")
            Else
                lstFavorites.Items.Add(Favorites(i).strDisplayAs)
            End If
        Next i
	End Sub
	
	Private Sub cmdRename_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRename.Click
		Dim iCount As Short
		
		For iCount = 0 To lstFavorites.Items.Count - 1
			If lstFavorites.GetSelected(iCount) Then
				' Action carries the 1-based array position as text; the dialog is shown modally
				' once for each selected row in turn.
				frmAddFavorite.Action = CStr(iCount + 1)
				System.Diagnostics.Debug.WriteLine("Action set to " & frmAddFavorite.Action)
                frmAddFavorite.ShowDialog()
			End If
		Next iCount
		
		frmMain.Favorites_Update()
		' Refilled even if the dialog made no change, so the list matches the array either way.
		FillFavoritesLbx() ' maybe didn't change, but can't hurt
	End Sub
	
	Private Sub cmdUp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUp.Click
		Dim i As Short
		Dim blSelected() As Boolean
		' Same snapshot as in the down move, because refilling the list clears the selection.
		ReDim blSelected(lstFavorites.Items.Count)
		
		'fill the selected array
		For i = 0 To lstFavorites.Items.Count - 1
			blSelected(i) = lstFavorites.GetSelected(i)
		Next i
		
		' Can't move the first one up
        If blSelected(0) = True Then
            Exit Sub
        End If
		
        For i = 1 To lstFavorites.Items.Count
            If blSelected(i) Then
                MoveFavorite_Up(CShort(i + 1))
            End If
        Next
		
		FillFavoritesLbx()
		'reselect selected items
		For i = 0 To lstFavorites.Items.Count - 1
			If blSelected(i + 1) = True Then
				lstFavorites.SetSelected(i, True)
			End If
		Next i
		
		frmMain.Favorites_Update()
	End Sub
	
	Private Sub MoveFavorite_Up(ByRef i As Short)
		
		Dim TempFav As FavoriteItemData
		
		' Slot 1 has no predecessor to swap with.
		If i <= 1 Then
			Exit Sub
        End If
		
		TempFav = Favorites(i - 1)
		Favorites(i - 1) = Favorites(i)
		Favorites(i) = TempFav
		
	End Sub
	
	'UPGRADE_WARNING: Event frmEditFavorites.Load may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
    Private Sub frmEditFavorites_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Rows are built from the array as it stands when the form loads.
        FillFavoritesLbx()
    End Sub

    ''' <summary>
    ''' Shifts every later entry back by one and shrinks the count, so the old last slot keeps a
    ''' copy that lies past the count. The result is always True.
    ''' </summary>
    Private Function DeleteFavorite(ByRef iIndex As Short) As Boolean
        Dim i As Short
        For i = iIndex To AllSettings.iFavoriteCount - 1
            Favorites(i) = Favorites(i + 1)
        Next i
		
		AllSettings.iFavoriteCount = AllSettings.iFavoriteCount - 1
        frmMain.Favorites_Update()
		
		DeleteFavorite = True
		
	End Function

    Private Sub lstFavorites_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstFavorites.SelectedIndexChanged

    End Sub

    Private Sub lstFavorites_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstFavorites.DoubleClick
        ' A double-click opens the rename dialog for the selected rows, just like the Rename
        ' button.
        cmdRename_Click(cmdRename, New System.EventArgs())
    End Sub
End Class
