''' <summary>
''' Exercises the main form's File menu: Save As, Delete with its reset choices, View in an external
''' editor, the recent-files list, and the Favorites menu with its add and edit dialogs. Each body
''' goes through Run, which starts from default settings. Dialogs and message boxes are answered
''' through Answer, Messages and ChooseFile while the menu handler waits inside them. Traces are
''' opened with OpenTrace. Wherever a test writes to or empties a trace, it works on temp copies so
''' the shared data files stay as they are. Results are read back from AllSettings, RecentFiles,
''' Favorites, the menu texts and the files on disk.
''' </summary>
Public Class FileTests
    ''' <summary>
    ''' Builds a path in the temp folder that no earlier call returned, by putting a GUID in its
    ''' 32-hex-digit "N" form between a fixed prefix and the given extension; the file itself is not
    ''' created here.
    ''' </summary>
    Private Shared Function TempName(extension As String) As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), "gartafen_" & Guid.NewGuid().ToString("N") & extension)
    End Function

    ''' <summary>
    ''' Copies a data file to a fresh temp name with the same extension, so a test can truncate or
    ''' reload it without changing the data file other tests read.
    ''' </summary>
    Private Shared Function TempCopy(name As String) As String
        Dim path As String = TempName(IO.Path.GetExtension(name))
        IO.File.Copy(DataFile(name), path)
        Return path
    End Function

    ''' <summary>
    ''' Save As first copies a fully loaded trace line for line. Then, after a load limited to a
    ''' custom amount of 1, it copies only the tail from where that load began, and its message
    ''' reports this as the last 1K.
    ''' </summary>
    <Fact>
    Public Sub SaveAsCopiesTheLoadedPartAndListsTheCopy()
        Run(Sub()
                Dim copy As String = TempName(".tracesql")
                OpenTrace("online.tracesql")
                ' ChooseFile answers the save dialog with the copy's path, while Messages collects
                ' the confirmation box that Save As shows once the copy is written.
                Dim texts As List(Of String) = Messages(Sub() ChooseFile(copy, Sub() Main.mnuSaveAs_Click(Nothing, Nothing)))
                Assert.Equal({"A copy of your active trace file has been saved as " & copy & "."}, texts)
                Assert.Equal(IO.File.ReadAllLines(DataFile("online.tracesql")), IO.File.ReadAllLines(copy))
                ' The open trace stays first in the recent list and the new copy enters second,
                ' under it.
                Assert.Equal({DataFile("online.tracesql"), copy}, {RecentFiles(0).strFileName, RecentFiles(1).strFileName})

                ' A trace opened in part is copied from where its load began.
                AllSettings.strTraceFilename = DataFile("online.tracesql")
                ' A custom amount of 1 makes the load begin near the end of the file instead of at
                ' its start.
                Answer(Of frmLoadOptions)(Sub(f)
                                              f.optLoadOpt3Custom.Checked = True
                                              f.txtCustomAmt.Text = "1"
                                              f.cmdOK.PerformClick()
                                          End Sub, Sub() CurrentFile.LoadTraceFile(TraceFile.LoadAction.LoadNew))
                ' A new temp name keeps the second copy from overwriting the first.
                copy = TempName(".tracesql")
                texts = Messages(Sub() ChooseFile(copy, Sub() Main.mnuSaveAs_Click(Nothing, Nothing)))
                Assert.Equal({"Saved the last 1K of " & DataFile("online.tracesql") & " as " & copy & "."}, texts)
                ' The copy holds at least the 1024 bytes asked for; the bound of 1100 leaves a
                ' little room for where the partial load actually began.
                Assert.InRange(New IO.FileInfo(copy).Length, 1024, 1100)
            End Sub)
    End Sub

    ''' <summary>
    ''' Delete opens the reset dialog. OK with no option chosen is refused with a message. Option 1
    ''' records the file's current length as the last save point, both in the settings and in the
    ''' first recent entry. Option 0 empties the trace file on disk.
    ''' </summary>
    <Fact>
    Public Sub DeleteAsksForAChoiceThenMarksTheSavePointOrEmptiesTheTrace()
        Run(Sub()
                ' A temp copy is used because option 0 truncates the file it is given to zero
                ' bytes.
                Dim path As String = TempCopy("sample.aet")
                OpenTrace(path)
                Dim texts As List(Of String) = Nothing
                Answer(Of frmResetOptions)(Sub(f)
                                               ' The first OK comes before any option is checked;
                                               ' it must raise the prompt and leave the dialog
                                               ' open, so the later presses on the same form still
                                               ' work.
                                               texts = Messages(Sub() f.cmdOK.PerformClick())
                                               f._optResetOption_1.Checked = True
                                               f.cmdOK.PerformClick()
                                           End Sub, Sub() Main.mnuDelete_Click(Nothing, Nothing))
                Assert.Equal({"Select one of the options to reset"}, texts)
                ' Option 1 puts the save point at the current end of the file, which is the copy's
                ' whole size in bytes.
                Assert.Equal(New IO.FileInfo(path).Length, AllSettings.lLastSavePos)
                Assert.Equal(AllSettings.lLastSavePos, RecentFiles(0).lLastSavePos)

                ' Messages wraps the whole chain so any box shown on the way is closed with OK,
                ' and any load options dialog that follows the reset is answered with OK too.
                Messages(Sub() Answer(Of frmLoadOptions)(Sub(f) f.cmdOK.PerformClick(),
                                                         Sub() Answer(Of frmResetOptions)(Sub(f)
                                                                                              f._optResetOption_0.Checked = True
                                                                                              f.cmdOK.PerformClick()
                                                                                          End Sub, Sub() Main.mnuDelete_Click(Nothing, Nothing))))
                ' The file still exists but has zero length, so the trace is emptied rather than
                ' deleted.
                Assert.True(IO.File.Exists(path))
                Assert.Equal(0, New IO.FileInfo(path).Length)
            End Sub)
    End Sub

    ''' <summary>
    ''' View hands the trace's path to the configured editor. A shell script set as the editor
    ''' copies the file it receives, so the test can compare that file with the trace. A file over
    ''' the size limit asks first when the editor is Notepad, and an editor that cannot be started
    ''' is reported.
    ''' </summary>
    <Fact>
    Public Sub ViewOpensTheTraceInTheChosenEditorAndWarnsForLargeFilesInNotepad()
        Run(Sub()
                Dim seen As String = TempName(".txt")
                Dim editor As String = TempName(".sh")
                ' The script copies its first argument to the path in seen; chmod gives it the
                ' execute bit it needs before it can be started as a program.
                IO.File.WriteAllText(editor, "#!/bin/sh" & vbLf & "cp ""$1"" " & seen & vbLf)
                Process.Start("chmod", "+x " & editor).WaitForExit()
                OpenTrace("sample.aet")
                AllSettings.txtTextEditor = editor
                Main.mnuViewTraceFile_Click(Nothing, Nothing)
                Dim waited As Integer = 0
                ' The editor runs as a separate process, so the test polls every 100 ms, up to 100
                ' times (about 10 seconds), for seen to appear.
                Do While Not IO.File.Exists(seen) AndAlso waited < 100
                    Threading.Thread.Sleep(100)
                    waited += 1
                Loop
                ' The file appearing does not mean cp has finished writing it, so there is a short
                ' extra wait before its text is read.
                Threading.Thread.Sleep(200)
                Assert.Equal(IO.File.ReadAllText(DataFile("sample.aet")), IO.File.ReadAllText(seen))

                ' The file gets its size from SetLength without any data being written: one byte
                ' over 5 MiB, that is 5,242,881 bytes. The assertion below shows this is enough
                ' for the Notepad warning.
                Dim big As String = TempName(".tracesql")
                Using stream As New IO.FileStream(big, IO.FileMode.Create)
                    stream.SetLength(5 * 1024 * 1024 + 1)
                End Using
                ' View is pointed at the big file only through the file name setting, without
                ' loading it.
                AllSettings.strTraceFilename = big
                AllSettings.txtTextEditor = "Notepad.exe"
                ' No opens nothing, so the missing Notepad is never started.
                Dim texts As List(Of String) = Messages(Sub() Main.mnuViewTraceFile_Click(Nothing, Nothing), DialogResult.No)
                Assert.Single(texts)
                Assert.StartsWith("Do you really want to open this file in Notepad?", texts(0))
                ' An editor that is not there is reported.
                AllSettings.txtTextEditor = TempName(".sh")
                ' A temp name that was never created cannot be started, and the handler reports
                ' this with exactly one message.
                Assert.Equal({"Error opening your trace file in the specified viewer."}, Messages(Sub() Main.mnuViewTraceFile_Click(Nothing, Nothing)))
                IO.File.Delete(big)
            End Sub)
    End Sub

    ''' <summary>
    ''' The recent list holds four slots with the open file first. Opening three traces lists them
    ''' newest first and leaves the fourth slot empty. Opening the third entry from its menu moves
    ''' it to the top and shifts the others down.
    ''' </summary>
    <Fact>
    Public Sub RecentFilesKeepTheCurrentFileFirstAndOpenFromTheMenu()
        Run(Sub()
                Dim online As String = DataFile("online.tracesql")
                OpenTrace("online.tracesql")
                OpenTrace("sample.aet")
                Dim copy As String = TempCopy("sample.aet")
                OpenTrace(copy)
                ' The unused fourth slot holds an empty string, and its menu item is hidden, as
                ' the next assertions check.
                Assert.Equal({copy, DataFile("sample.aet"), online, ""}, RecentFiles.Select(Function(r) r.strFileName))
                ' A long path is shown on the menu as an accelerator with its 1-based position,
                ' then its first 3 characters, an ellipsis and its last 32; for a 50-character
                ' path the middle 15 are dropped.
                Assert.Equal("&3 " & online.Substring(0, 3) & "..." & online.Substring(online.Length - 32), Main.mnuLast3.Text)
                Assert.False(Main.mnuLast4.Available)

                ' Clicking a recent entry reloads it through the load options dialog, which is
                ' answered with OK.
                Answer(Of frmLoadOptions)(Sub(f) f.cmdOK.PerformClick(), Sub() Main.mnuLast3.PerformClick())
                ' The window caption ends with the path of the trace now loaded.
                Assert.EndsWith(online, Main.Text)
                Assert.Equal({online, copy, DataFile("sample.aet"), ""}, RecentFiles.Select(Function(r) r.strFileName))

                ' Another name goes second, under the open file; one already listed moves there.
                Settings.RecentFiles_Add("/e.trc", -1)
                ' Trace: adding /e.trc gives online, /e.trc, copy, sample, and the empty slot is
                ' gone. Adding sample again takes it out of fourth place and puts it second, so
                ' the list becomes online, sample, /e.trc, copy with no duplicate.
                Settings.RecentFiles_Add(DataFile("sample.aet"), -1)
                Assert.Equal({online, DataFile("sample.aet"), "/e.trc", copy}, RecentFiles.Select(Function(r) r.strFileName))
            End Sub)
    End Sub

    ''' <summary>
    ''' Add to Favorites needs a display name unless the entry is a separator. Each entry appears on
    ''' the Favorites menu with a numbered accelerator and opens its file when clicked. Entries are
    ''' written to the settings store. Once 30 exist, a new one is refused.
    ''' </summary>
    <Fact>
    Public Sub FavoritesNeedANameOpenFromTheMenuAndStopAtThirty()
        Run(Sub()
                OpenTrace("sample.aet")
                Dim texts As List(Of String) = Nothing
                Answer(Of frmAddFavorite)(Sub(f)
                                              ' OK with an empty display name is refused with a
                                              ' message, and the dialog stays open for the name to
                                              ' be typed.
                                              texts = Messages(Sub() f.cmdOK.PerformClick())
                                              f.txtDisplayAs.Text = "Sample"
                                              f.cmdOK.PerformClick()
                                          End Sub, Sub() Main.mnuAddToFavorites_Click(Nothing, Nothing))
                Assert.Equal({"Please give this favorite a name to display on the menu."}, texts)
                Answer(Of frmAddFavorite)(Sub(f)
                                              ' With the separator box checked, OK is accepted
                                              ' without a name, and the entry becomes a dash on
                                              ' the menu.
                                              f.chkSeperatorBar.CheckState = CheckState.Checked
                                              f.cmdOK.PerformClick()
                                          End Sub, Sub() Main.mnuAddToFavorites_Click(Nothing, Nothing))
                ' The next one starts with the separator box clear again.
                Dim cleared As Boolean
                Answer(Of frmAddFavorite)(Sub(f)
                                              ' The third opening must start with the separator
                                              ' box clear and the name box enabled; it is then
                                              ' cancelled, so no third entry is added.
                                              cleared = Not f.chkSeperatorBar.Checked AndAlso f.txtDisplayAs.Enabled
                                              f.cmdCancel.PerformClick()
                                          End Sub, Sub() Main.mnuAddToFavorites_Click(Nothing, Nothing))
                Assert.True(cleared)
                ' Menu entries are numbered from 1: the named favorite gets &1, while the
                ' separator shows only a dash.
                Assert.Equal({"&1 Sample", "-"}, {Main.mnuFavoriteItem(1).Text, Main.mnuFavoriteItem(2).Text})
                Assert.False(Main.mnuFavoriteItem(3).Available)

                OpenTrace("online.tracesql")
                ' The separator opens nothing.
                Main.mnuFavoriteItem(2).PerformClick()
                ' The caption still names online.tracesql, so clicking the separator loaded
                ' nothing.
                Assert.EndsWith(DataFile("online.tracesql"), Main.Text)
                ' Clicking a named favorite loads its location through the load options dialog.
                Answer(Of frmLoadOptions)(Sub(f) f.cmdOK.PerformClick(), Sub() Main.mnuFavoriteItem(1).PerformClick())
                Assert.EndsWith(DataFile("sample.aet"), Main.Text)

                ' Entry 1 is blanked in memory before the settings are reread. This shows that
                ' both favorites and the count of 2 came from the saved settings, not from what
                ' memory still held.
                Favorites(1) = New FavoriteItemData()
                Settings.GetSettings()
                Assert.Equal(2, AllSettings.iFavoriteCount)
                Assert.Equal({"Sample", DataFile("sample.aet")}, {Favorites(1).strDisplayAs, Favorites(1).strLocation})

                ' With the count at the limit of 30, Add refuses with a message, so no add dialog
                ' has to be answered here.
                AllSettings.iFavoriteCount = 30
                texts = Messages(Sub() Main.mnuAddToFavorites_Click(Nothing, Nothing))
                Assert.Single(texts)
                Assert.StartsWith("Sorry, no more than 30 items can be added to the Favorites menu.", texts(0))
            End Sub)
    End Sub

    ''' <summary>
    ''' Edit Favorites refuses Delete while nothing is selected. Up, Down, Rename and Delete then
    ''' act on the selected row. The edited order is written back to the Favorites array, the count
    ''' and the menu.
    ''' </summary>
    <Fact>
    Public Sub EditFavoritesMovesRenamesAndDeletes()
        Run(Sub()
                ' Three favorites, A, B and C, are made at /1, /2 and /3 with save points 100, 200
                ' and 300. The menu is rebuilt from them before the dialog opens.
                For i As Integer = 1 To 3
                    Favorites(i) = New FavoriteItemData With {.strDisplayAs = "ABC".Substring(i - 1, 1), .strLocation = "/" & i, .lLastSavePos = i * 100}
                Next
                AllSettings.iFavoriteCount = 3
                Main.Favorites_Update()
                Dim texts As List(Of String) = Nothing
                Answer(Of frmEditFavorites)(Sub(f)
                                                texts = Messages(Sub() f.cmdDelete.PerformClick())
                                                ' Trace of the edits: moving C up gives A, C, B;
                                                ' moving A down gives C, A, B; renaming row 2 gives
                                                ' C, A, Bee; deleting row 0 leaves A, Bee.
                                                f.lstFavorites.SetSelected(2, True)
                                                f.cmdUp.PerformClick()
                                                ' The selection is cleared before each new pick, so
                                                ' only the newly chosen row is selected for the next
                                                ' command.
                                                f.lstFavorites.ClearSelected()
                                                f.lstFavorites.SetSelected(0, True)
                                                f.cmdDown.PerformClick()
                                                f.lstFavorites.ClearSelected()
                                                f.lstFavorites.SetSelected(2, True)
                                                ' Rename takes the new name through the add-favorite
                                                ' dialog.
                                                Answer(Of frmAddFavorite)(Sub(a)
                                                                              a.txtDisplayAs.Text = "Bee"
                                                                              a.cmdOK.PerformClick()
                                                                          End Sub, Sub() f.cmdRename.PerformClick())
                                                f.lstFavorites.ClearSelected()
                                                f.lstFavorites.SetSelected(0, True)
                                                f.cmdDelete.PerformClick()
                                                ' Close leaves the edited list in place; the count
                                                ' drops to 2 and the third menu item is hidden.
                                                f.cmdClose.PerformClick()
                                            End Sub, Sub() Main.mnuDeleteFavorite_Click(Nothing, Nothing))
                Assert.Equal({"Please select an item in the list to delete"}, texts)
                Assert.Equal(2, AllSettings.iFavoriteCount)
                Assert.Equal({"&1 A", "&2 Bee"}, {Main.mnuFavoriteItem(1).Text, Main.mnuFavoriteItem(2).Text})
                Assert.Equal({"/1", "/2"}, {Favorites(1).strLocation, Favorites(2).strLocation})
                ' The renamed one keeps its save point.
                Assert.Equal(200, Favorites(2).lLastSavePos)
                Assert.False(Main.mnuFavoriteItem(3).Available)
            End Sub)
    End Sub
End Class
