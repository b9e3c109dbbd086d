Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' The program starts by creating and running the main window.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Ciras3_PC.MainForm
        End Sub

    End Class

End Namespace
