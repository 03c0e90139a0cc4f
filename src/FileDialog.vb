''' <summary>
''' Shows a standard open or save file dialog chosen by the action and keeps the outcome in the
''' public fields, so callers construct an instance and then read FileName, bGotFile and Response.
''' Filters and starting folders come from the shared AllSettings values, and the open case also
''' prefills the current file's name. An action outside the enum returns before any dialog is shown,
''' leaving bGotFile False and FileName unset.
''' </summary>
Public Class FileDialog

    Public FileName As String
    Public bGotFile As Boolean = False
    Public Response As DialogResult

    Public Enum Action
        OpenTraceFile = 1
        SaveTraceFile = 2
        SaveReportFile = 3
    End Enum

    Public Sub New(ByRef iAction As Action, ByRef strTitle As String)

        Dim d As System.Windows.Forms.FileDialog
        Dim strFileTypes As String 'Holds a number of possible trace file extensions
        Dim strExtension As String

        Select Case iAction
            Case FileDialog.Action.OpenTraceFile
                d = New OpenFileDialog

                ' A filter is made of display text and pattern pairs joined by "|", so the
                ' trailing "|" lets the text and all-files pairs follow.
                strFileTypes = "Trace Files (" & AllSettings.txtTraceFileTypes & ")|" & AllSettings.txtTraceFileTypes & "|"
                d.Filter = strFileTypes & "Text Files (*.txt)|*.txt|All Files (*.*)|*.*"
                ' Any value other than "0" uses the fixed folder from settings.
                If AllSettings.txtTraceDirOption = "0" Then  'Use last directory
                    d.InitialDirectory = AllSettings.strLastOpenDir
                Else
                    d.InitialDirectory = AllSettings.txtTraceDirSpecify
                End If

            Case FileDialog.Action.SaveTraceFile
                d = New SaveFileDialog
                ' The extension comes from the current trace file's name, so the first filter
                ' matches the type being saved.
                strExtension = TraceFile.GetFileExtension(AllSettings.strTraceFilename)
                strFileTypes = "Trace File (*." & strExtension & ")|*." & strExtension & "|"
                d.Filter = strFileTypes & "Text File (*.txt)|*.txt|All Files (*.*)|*.*"
                d.InitialDirectory = AllSettings.strLastSaveDir

            Case FileDialog.Action.SaveReportFile
                d = New SaveFileDialog
                strExtension = AllSettings.txtRepFileType
                strFileTypes = "Trace Report (*." & strExtension & ")|*." & strExtension & "|"
                d.Filter = strFileTypes & "Text File (*.txt)|*.txt|All Files (*.*)|*.*"
                d.InitialDirectory = AllSettings.strLastReportDir

            Case Else
                Exit Sub

        End Select

        ' FilterIndex counts from 1, so this selects the first pair, the trace or report type.
        d.FilterIndex = 1
        d.Title = strTitle

        'Set filename for open dialogs
        If iAction = FileDialog.Action.OpenTraceFile Then
            d.FileName = CurrentFile.FileName
        Else
            d.FileName = ""
        End If
        Response = d.ShowDialog
        ' The name is read before Dispose, while the dialog is still usable.
        FileName = d.FileName
        d.Dispose()

        ' A cancelled dialog blanks the name even if one was typed, so bGotFile stays False.
        If Response = DialogResult.Cancel Then
            FileName = ""
        End If

        If FileName <> "" Then
            bGotFile = True
        End If
    End Sub
End Class
