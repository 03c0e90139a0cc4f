Public Class StartTests
    <Fact>
    Public Sub StartOpensTraceIntoGrid()
        Run(Sub()
                Assert.True(TraceLicense.IsTrialLicense)
                OpenTrace("online.tracesql")
                Assert.True(CurrentFile.IsLoaded)
                Assert.Equal({"SELECT", "INSERT", "UPDATE", "SELECT", "DELETE"}, GridColumn("Action"))
                Assert.EndsWith("(UNLICENSED): " & DataFile("online.tracesql"), Main.Text)
            End Sub)
    End Sub
End Class
