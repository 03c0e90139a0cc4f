Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test body on one STA thread, where the program keeps its default form instances,
''' and answers the program's dialogs and message boxes as a user would.
''' </summary>
Public Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private Worker As Thread
    Private Started As Boolean

    Public ReadOnly Property Main As frmMain
        Get
            Return GartaFen.My.MyProject.Forms.frmMain
        End Get
    End Property

    Public Function DataFile(name As String) As String
        Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", name)
    End Function

    Public Sub Run(body As Action)
        If Worker Is Nothing Then
            Worker = New Thread(Sub()
                                    For Each job In Work.GetConsumingEnumerable()
                                        job()
                                    Next
                                End Sub)
            Worker.SetApartmentState(ApartmentState.STA)
            Worker.IsBackground = True
            Worker.Start()
        End If
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         If Not Started Then
                             Started = True
                             Start()
                         End If
                         Fresh()
                         body()
                     Catch ex As Exception
                         failure = ExceptionDispatchInfo.Capture(ex)
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' What frmMain_Load does once the licence check and splash are behind it.
    ''' </summary>
    Private Sub Start()
        ' Mono's file dialog falls back to the desktop folder when the folder it used last is gone,
        ' and then refuses every typed path while that folder is missing too.
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
        CurrentFile = New TraceFile
        grdTraceData = New TraceGridMain(Main.dgTraceGrid)
        CurrentFileData = New TraceData
        Main.StatusBar = New TraceStatus(Main.ssStatusBar)
        TraceLicense = New License()
        Answer(Of frmDisclaimer)(Sub(f) f.Command1.PerformClick(), Sub() Settings = New TraceSettings())
        Main.MainElements_DefineDisplay()
        Main.ViewAdvancedBasic(False)
    End Sub

    ''' <summary>
    ''' Every test starts from the default settings, as after /reset, with no filter on.
    ''' </summary>
    Private Sub Fresh()
        Settings.CreateDefaults()
        Settings.GetSettings()
        GartaFen.My.MySettings.Default.AdvancedView = False
        GartaFen.My.MySettings.Default.DurationBelow = True
        Main.HiddenTables = Nothing
        Main.chkUseFilter.Checked = False
        Main.chkRegEx.Checked = False
        Main.chkUpdatedRows.Checked = False
        AllSettings.Filtered = False
        ' As in frmMain_Load, the saved settings go on the form before it counts as loaded.
        Dim loaded As FieldInfo = GetType(frmMain).GetField("bFormLoaded", BindingFlags.NonPublic Or BindingFlags.Instance)
        loaded.SetValue(Main, False)
        Main.MainElements_DefineDisplay()
        loaded.SetValue(Main, True)
    End Sub

    ''' <summary>
    ''' Clicks a control as the user does; the main window is never shown in tests.
    ''' </summary>
    Public Sub Press(ctl As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, {EventArgs.Empty})
    End Sub

    Public Sub Key(ctl As Control, keyData As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, {New KeyEventArgs(keyData)})
    End Sub

    ''' <summary>
    ''' Runs body; when a form of type T (named typeName, when given) opens meanwhile, reply is
    ''' given to it. Returns whether it opened.
    ''' </summary>
    Public Function Answer(Of T As Form)(reply As Action(Of T), body As Action, Optional typeName As String = Nothing) As Boolean
        Dim answered As Boolean = False
        Dim tick As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler tick.Tick, Sub()
                                  For Each f As Form In Application.OpenForms
                                      If TypeOf f Is T AndAlso f.Visible AndAlso (typeName Is Nothing OrElse f.GetType().Name = typeName) Then
                                          tick.Stop()
                                          answered = True
                                          reply(DirectCast(f, T))
                                          Exit For
                                      End If
                                  Next
                              End Sub
        tick.Start()
        Try
            body()
        Finally
            tick.Stop()
            tick.Dispose()
        End Try
        Return answered
    End Function

    ''' <summary>
    ''' Runs body, closing each message box it shows with the given result; returns their texts.
    ''' </summary>
    Public Function Messages(body As Action, Optional result As DialogResult = DialogResult.OK) As List(Of String)
        Dim texts As New List(Of String)
        Dim tick As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler tick.Tick, Sub()
                                  For Each f As Form In Application.OpenForms
                                      If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                                          texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                          f.DialogResult = result
                                          Exit For
                                      End If
                                  Next
                              End Sub
        tick.Start()
        Try
            body()
        Finally
            tick.Stop()
            tick.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>
    ''' Runs body; when a file dialog opens meanwhile, path is typed as its file name and its Open
    ''' or Save button is pressed.
    ''' </summary>
    Public Sub ChooseFile(path As String, body As Action)
        Answer(Of Form)(Sub(f)
                            Dim all As New List(Of Control)
                            Dim queue As New Queue(Of Control)({f})
                            Do While queue.Count > 0
                                For Each c As Control In queue.Dequeue().Controls
                                    all.Add(c)
                                    queue.Enqueue(c)
                                Next
                            Loop
                            all.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                            all.OfType(Of Button)().First(Function(b) {"Open", "Save"}.Contains(b.Text.Replace("&", ""))).PerformClick()
                        End Sub, body, "DialogForm")
    End Sub

    ''' <summary>
    ''' Opens a trace as File > Open does after the file dialog, taking OK in the load options.
    ''' </summary>
    Public Sub OpenTrace(name As String, Optional action As TraceFile.LoadAction = TraceFile.LoadAction.LoadNew)
        AllSettings.strTraceFilename = If(IO.Path.IsPathRooted(name), name, DataFile(name))
        Answer(Of frmLoadOptions)(Sub(f) f.cmdOK.PerformClick(), Sub() CurrentFile.LoadTraceFile(action))
    End Sub

    Public Function GridColumn(name As String) As List(Of String)
        Dim values As New List(Of String)
        For Each row As DataGridViewRow In Main.dgTraceGrid.Rows
            values.Add(CStr(row.Cells(name).Value))
        Next
        Return values
    End Function
End Module
