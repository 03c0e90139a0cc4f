''' <summary>
''' Covers the two ways a trace reaches the grid: OpenTrace, which sets the file name and loads
''' directly, and File &gt; Open through the file dialog. Both check the Action column in grid
''' order.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartOpensTraceIntoGrid()
        Run(Sub()
                ' With no stored key the license is a trial, which the caption marks before the
                ' path.
                Assert.True(TraceLicense.IsTrialLicense)
                OpenTrace("online.tracesql")
                Assert.True(CurrentFile.IsLoaded)
                Assert.Equal({"SELECT", "INSERT", "UPDATE", "SELECT", "DELETE"}, GridColumn("Action"))
                Assert.EndsWith("(UNLICENSED): " & DataFile("online.tracesql"), Main.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub FileOpenLoadsTheChosenTrace()
        Run(Sub()
                Answer(Of frmLoadOptions)(Sub(f) f.cmdOK.PerformClick(),
                                          Sub() ChooseFile(DataFile("sample.aet"), Sub() Main.mnuOpen_Click(Nothing, Nothing)))
                Assert.Equal({"UPDATE", "INSERT", "DELETE", "SELECT"}, GridColumn("Action"))
                Assert.Equal(DataFile("sample.aet"), RecentFiles(0).strFileName)
            End Sub)
    End Sub
End Class
