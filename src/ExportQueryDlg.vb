''' <summary>
''' Records which of three buttons closed the form in the public UserSelection field for the caller
''' to read once it closes; closing the form any other way leaves the initial eCancel.
''' </summary>
Public Class ExportQueryDlg
    Public Enum SelectionTypes
        eSettings
        eScripts
        eCancel
    End Enum
    Public UserSelection As SelectionTypes = SelectionTypes.eCancel

    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        UserSelection = SelectionTypes.eSettings
        Me.Close()
    End Sub

    Private Sub btnScripts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScripts.Click
        UserSelection = SelectionTypes.eScripts
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        UserSelection = SelectionTypes.eCancel
        Me.Close()
    End Sub
End Class
