Public Class StartTests
    <Fact>
    Public Sub StartWritesLogAndDisablesSave()
        Dim form As New MainForm
        form.Show()
        Try
            Assert.Equal("CIRAS-3 PC Utility", form.Text)
            Assert.False(form.tsmiSave.Enabled)
            Assert.False(form.tsmiSaveAs.Enabled)
            Dim log As String = File.ReadAllText(Path.Combine(gAppPath, "debuglog.txt"))
            Assert.Contains("***** starting CIRAS3_PC_Utility version 2.00", log)
        Finally
            form.Close()
        End Try
    End Sub
End Class
