''' <summary>
''' On load, fills the about box's labels from a fixed name and two program-wide values.
''' </summary>
Public Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblProductName.Text = "CIRAS-3 PC Utility"
        lblVersion.Text = "Version " & gVersionNumber
        lblCopyright.Text = "Copyright " & gCopyrightYear
    End Sub

End Class
