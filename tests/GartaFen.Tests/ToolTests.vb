''' <summary>
''' Drives the Tools menu dialogs and the help, about and settings commands of the main form. The
''' options dialog is checked for the values it shows from default settings, for each field check
''' that refuses Apply with a message, and for what Apply and OK write to the settings store. Other
''' tests cover file association in the registry, the SQL formatter with the clipboard, help links,
''' registration with a bad key, and resetting to defaults. Saved settings are read back with
''' GetSettings before the assertions.
''' </summary>
Public Class ToolTests
    ''' <summary>
    ''' Trims trailing spaces from each CRLF-separated line and from the end, so formatted SQL
    ''' compares equal whatever padding the formatter leaves. Lines are split only on CRLF, so a
    ''' lone LF stays inside its line.
    ''' </summary>
    Private Shared Function WithoutTrailingSpaces(text As String) As String
        Return String.Join(vbCrLf, text.Split({vbCrLf}, StringSplitOptions.None).Select(Function(s) s.TrimEnd())).TrimEnd()
    End Function

    ''' <summary>
    ''' Opens Tools &gt; Options on default settings and applies a sequence of bad and good values,
    ''' collecting each refusal in order. It then cancels after changing error lines to 200, a
    ''' change that must not be saved.
    ''' </summary>
    <Fact>
    Public Sub OptionsShowTheSettingsCheckTheirFieldsAndApply()
        Run(Sub()
                Dim shown As New List(Of String)
                Dim texts As New List(Of String)
                ' A box saved off stays off beside its saved text.
                AllSettings.iInsComment = 0
                Answer(Of frmToolsOptions)(Sub(f)
                                               ' Values shown from the defaults: 5000 error lines,
                                               ' the trace file types, Notepad as the editor, ID
                                               ' option 2 selected, and both comment boxes clear.
                                               shown.AddRange({f.txtErrorLines.Text, f.txtTraceFileTypes.Text, f.lblTextEditor.Text, CStr(f._optIDOpt_2.Checked),
                                                               CStr(f.chkCommentInsert.Checked), CStr(f.chkPrefixReport.Checked)})
                                               ' Option 1 uses the start box, so 'abc' is refused
                                               ' as not a number and '0' as not greater than 0.
                                               f._optIDOpt_1.Checked = True
                                               f.txtIDStart.Text = "abc"
                                               ' Each Apply is wrapped in Messages, so a refusal
                                               ' box is closed with OK and the dialog stays open
                                               ' for the next attempt.
                                               texts.AddRange(Messages(Sub() f.cmdApply.PerformClick()))
                                               f.txtIDStart.Text = "0"
                                               texts.AddRange(Messages(Sub() f.cmdApply.PerformClick()))
                                               ' Letters left in a box that the chosen option does not use are not saved.
                                               f.txtIDStart.Text = "abc"
                                               ' With option 2 chosen, the 'abc' left in the start
                                               ' box goes unused; this Apply complains only about
                                               ' the empty prefix character.
                                               f._optIDOpt_2.Checked = True
                                               f.chkPrefixReport.Checked = True
                                               f.txtPrefixRepChar.Text = ""
                                               texts.AddRange(Messages(Sub() f.cmdApply.PerformClick()))
                                               f.txtPrefixRepChar.Text = "#"
                                               ' More lines than the setting can hold would reset every setting on the next read.
                                               f.txtErrorLines.Text = "50000"
                                               ' 50000 is above 32767, the largest Short value, so
                                               ' Apply refuses it.
                                               texts.AddRange(Messages(Sub() f.cmdApply.PerformClick()))
                                               f.txtErrorLines.Text = "100"
                                               ' Each load reads both sizes as numbers.
                                               f.txtLargeFileSize.Text = "3x00"
                                               f.txtReadEndAmt.Text = "1x0"
                                               ' Both sizes are bad, but one Apply reports only one
                                               ' of them. Fixing the large file size and applying
                                               ' again then reports the read-end amount.
                                               texts.AddRange(Messages(Sub() f.cmdApply.PerformClick()))
                                               f.txtLargeFileSize.Text = "3000"
                                               texts.AddRange(Messages(Sub() f.cmdApply.PerformClick()))
                                               ' The selected tab index is recorded after the
                                               ' read-end amount is refused; the expected value is
                                               ' 1.
                                               shown.Add(CStr(f.tbsOptions.SelectedIndex))
                                               f.txtReadEndAmt.Text = "100"
                                               ' This Apply succeeds and saves 100 error lines and
                                               ' '#' as the prefix; the 200 typed afterwards is
                                               ' dropped by Cancel.
                                               f.cmdApply.PerformClick()
                                               f.txtErrorLines.Text = "200"
                                               f.cmdCancel.PerformClick()
                                           End Sub, Sub() Main.mnuToolsOptions_Click(Nothing, Nothing))
                Assert.Equal({"5000", "*.trc; *.tracesql; *.AET", "Notepad.exe", "True", "False", "False", "1"}, shown)
                Assert.Equal({"Please enter only numbers for this field.", "Enter a number greater than 0.",
                              "Comment using what character?  Please specify in the box below the option.",
                              "Enter a number no greater than 32767.", "Please enter only numbers for this field.",
                              "Please enter only numbers for this field."}, texts)
                Settings.GetSettings()
                ' The read-back reflects the last successful Apply: 100 lines, '#' with the prefix
                ' option on ('1'), insert comment still off, and a statement ID start of 0, since
                ' neither refused value was stored.
                Assert.Equal({"100", "#", "1", "0", "0"}, {AllSettings.txtErrorLines, AllSettings.txtPrefixRepChar, AllSettings.txtPrefixReport, CStr(AllSettings.iInsComment), CStr(AllSettings.iStatementIDStart)})
            End Sub)
    End Sub

    ''' <summary>
    ''' OK in Options saves the editor picked through the file dialog. Because the statement ID
    ''' option changes from 2 to 0, OK also reloads the open trace; this shows up as a load options
    ''' dialog, and Answer reports that it opened.
    ''' </summary>
    <Fact>
    Public Sub OptionsOkSavesTheChosenEditorAndReloadsWhenTheStatementIdChanges()
        Run(Sub()
                OpenTrace("online.tracesql")
                Dim reloaded As Boolean = Answer(Of frmLoadOptions)(
                    Sub(l) l.cmdOK.PerformClick(),
                    Sub() Answer(Of frmToolsOptions)(Sub(f)
                                                         ' ChooseFile types /bin/sh into the file dialog that
                                                         ' the choose-editor button opens.
                                                         ChooseFile("/bin/sh", Sub() Press(f.cmdChooseEditor))
                                                         f._optIDOpt_0.Checked = True
                                                         f.cmdOK.PerformClick()
                                                     End Sub, Sub() Main.mnuToolsOptions_Click(Nothing, Nothing)))
                Assert.True(reloaded)
                Assert.True(CurrentFile.IsLoaded)
                Settings.GetSettings()
                ' Option 0 is stored as the text '0' in txtStatementIDOpt.
                Assert.Equal({"/bin/sh", "0"}, {AllSettings.txtTextEditor, AllSettings.txtStatementIDOpt})
            End Sub)
    End Sub

    ''' <summary>
    ''' Associate asks once per extension and then reports the list. With *.gfa; *.gfb and Yes to
    ''' every question, three boxes appear: one per extension, then the summary naming 2.
    ''' </summary>
    <Fact>
    Public Sub AssociateRegistersEachAcceptedExtension()
        Run(Sub()
                Dim texts As List(Of String) = Nothing
                Answer(Of frmToolsOptions)(Sub(f)
                                               f.txtTraceFileTypes.Text = "*.gfa; *.gfb"
                                               ' Yes answers every confirmation, so each listed
                                               ' extension is associated.
                                               texts = Messages(Sub() Press(f.cmdAssociate), DialogResult.Yes)
                                               f.cmdCancel.PerformClick()
                                           End Sub, Sub() Main.mnuToolsOptions_Click(Nothing, Nothing))
                Assert.Equal(3, texts.Count)
                Assert.StartsWith("Are you sure you want to associate all files with the extension .gfb ", texts(1))
                Assert.Equal("The following 2 extension(s) have been associated with GartaFen: *.gfa; *.gfb", texts(2))
                ' Each extension's default value names the program's class key, whose open command
                ' quotes the executable path and the file argument %1.
                Dim root As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot
                Assert.Equal("GartaFen.1", root.OpenSubKey(".gfb").GetValue(""))
                Assert.EndsWith("GartaFen.exe"" ""%1""", CStr(root.OpenSubKey("GartaFen.1\Shell\Open\command").GetValue("")))
            End Sub)
    End Sub

    ''' <summary>
    ''' The SQL formatter opens with the clipboard's text already formatted; then Clear, Copy,
    ''' Paste, Format, Copy and Esc are pressed in turn. seen records the text box after opening,
    ''' after Clear and after Paste, and the clipboard after the last Copy.
    ''' </summary>
    <Fact>
    Public Sub FormatterFormatsClipboardSqlPastesCopiesAndClears()
        Run(Sub()
                Clipboard.SetText("select a, b from ps_x where c = 1")
                Dim seen As New List(Of String)
                Dim formatter As frmFormatter = Nothing
                Answer(Of frmFormatter)(Sub(f)
                                            formatter = f
                                            seen.Add(f.txtSQLText.Text)
                                            Press(f.btnClear)
                                            seen.Add(f.txtSQLText.Text)
                                            ' Copy with nothing to copy does nothing.
                                            Press(f.btnCopy)
                                            ' The literal 'o''neil' carries a doubled quote, whose
                                            ' handling is checked in the formatted result below.
                                            Clipboard.SetText("delete from ps_y where n = 'o''neil' and k = 1")
                                            Press(f.btnPaste)
                                            seen.Add(f.txtSQLText.Text)
                                            Press(f.btnFormat)
                                            ' The clipboard is emptied first, so any text read
                                            ' back can only have come from Copy.
                                            Clipboard.Clear()
                                            Press(f.btnCopy)
                                            seen.Add(Clipboard.GetText())
                                            Key(f, Keys.Escape)
                                        End Sub, Sub() Main.mnuFormatSQL.PerformClick())
                ' Esc closes the dialog; disposing it instead leaves the main window disabled under Mono.
                Assert.False(formatter.Visible OrElse formatter.IsDisposed)
                ' Keywords and names outside string literals are upper-cased, each clause starts a
                ' line, and list items after the first go on their own indented line; trailing
                ' spaces are ignored.
                Assert.Equal("SELECT A," & vbCrLf & "  B" & vbCrLf & "FROM PS_X" & vbCrLf & "WHERE C = 1", WithoutTrailingSpaces(seen(0)))
                Assert.Equal({"", "delete from ps_y where n = 'o''neil' and k = 1"}, {seen(1), seen(2)})
                ' A doubled quote keeps the rest of its literal as it is, and the text after it is read as SQL.
                Assert.Equal("DELETE" & vbCrLf & "FROM PS_Y" & vbCrLf & "WHERE N = 'o'neil'" & vbCrLf & "  AND K = 1", WithoutTrailingSpaces(seen(3)))
            End Sub)
    End Sub

    ''' <summary>
    ''' Contents and Quick Guide each show one message, in menu order, when the jump to their page
    ''' fails.
    ''' </summary>
    <Fact>
    Public Sub HelpLinksSayWhenTheyCannotJump()
        Run(Sub()
                Dim texts As List(Of String) = Messages(Sub()
                                                            Main.mnuContents_Click(Nothing, Nothing)
                                                            Main.mnuQuickGuide_Click(Nothing, Nothing)
                                                        End Sub)
                Assert.Equal({"Error jumping to:http://www.sqltools.example/support/",
                              "Error jumping to:http://www.sqltools.example/support/doc/quick/"}, texts)
            End Sub)
    End Sub

    ''' <summary>
    ''' About shows the version and the trial text. Register refuses an invalid key with one
    ''' message, and afterwards the license is still a trial and not full.
    ''' </summary>
    <Fact>
    Public Sub AboutShowsTheTrialAndRegisterRefusesAWrongKey()
        Run(Sub()
                ' The stored license string is kept and restored in Finally, so the registration
                ' attempt leaves no changed key behind for later tests.
                Dim stored As String = GartaFen.My.MySettings.Default.LicenseString
                Dim seen As New List(Of String)
                Dim texts As List(Of String) = Nothing
                Try
                    Answer(Of frmAbout)(Sub(a)
                                            seen.AddRange({a.lblVersion.Text, a.lblRegText.Text})
                                            Answer(Of frmRegister)(Sub(r)
                                                                       r.txtLicenseKey.Text = "[BEGIN]NOT-A-REAL-KEY-1234[END]"
                                                                       texts = Messages(Sub() r.cmdOK.PerformClick())
                                                                       r.cmdCancel.PerformClick()
                                                                   End Sub, Sub() Press(a.cmdRegister))
                                            ' Command1 is pressed last to leave the About dialog,
                                            ' so mnuAbout_Click returns and the outer Answer can
                                            ' finish.
                                            a.Command1.PerformClick()
                                        End Sub, Sub() Main.mnuAbout_Click(Nothing, Nothing))
                Finally
                    TraceLicense.StoreLicense(stored)
                End Try
                Assert.Equal("1.0.0.0", seen(0))
                Assert.Contains("Initial Product Trial", seen(1))
                Assert.Single(texts)
                Assert.StartsWith("Sorry, the registration key you provided is not valid.", texts(0))
                Assert.True(TraceLicense.IsTrialLicense)
                Assert.False(TraceLicense.IsFullLicense)
            End Sub)
    End Sub

    ''' <summary>
    ''' Saved settings survive a Ctrl+R answered No. CreateDefaults then brings back the defaults:
    ''' 5000 error lines, step names on, an empty first recent entry, and 0 for the SQL view 1
    ''' setting.
    ''' </summary>
    <Fact>
    Public Sub SettingsAreReadBackAndCtrlRAsksBeforeDefaultsClearThem()
        Run(Sub()
                AllSettings.txtErrorLines = "100"
                AllSettings.bRepCobolIdent = False
                RecentFiles(0).strFileName = "/x.trc"
                ' Checking SQL view 1 is saved as iSQLSystemInsert 1, as the read-back below
                ' shows.
                Main.chkSQLViews(1).Checked = True
                Settings.SaveSettings()
                ' Ctrl+R answered No leaves the settings as saved.
                Assert.Equal({"Reset registry?"}, Messages(Sub() Key(Main, Keys.Control Or Keys.R), DialogResult.No))
                Settings.GetSettings()
                Assert.Equal({"100", "False", "/x.trc", "1"}, {AllSettings.txtErrorLines, CStr(AllSettings.bRepCobolIdent), RecentFiles(0).strFileName, CStr(AllSettings.iSQLSystemInsert)})

                ' What Ctrl+R and /reset do before the program ends.
                Settings.CreateDefaults()
                Settings.GetSettings()
                Assert.Equal({"5000", "True", "", "0"}, {AllSettings.txtErrorLines, CStr(AllSettings.bRepCobolIdent), RecentFiles(0).strFileName, CStr(AllSettings.iSQLSystemInsert)})
            End Sub)
    End Sub
End Class
