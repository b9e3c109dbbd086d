<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's main window as the program does: the log is opened, the globals are set
''' and the bundled templates are copied into the per-user folders.
''' </summary>
Public Class StartedProgram
    Implements IDisposable

    Public ReadOnly Form As New MainForm

    Public Sub New()
        Form.Show()
    End Sub

    ''' <summary>
    ''' A new folder holding copies of the named bundled templates (Settings or Response).
    ''' </summary>
    Public Shared Function TemplateCopies(ByVal aKind As String, ByVal ParamArray aNames() As String) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "ciras3-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        For Each name As String In aNames
            File.Copy(Path.Combine(Application.StartupPath, aKind, name & ".xml"), Path.Combine(folder, name & ".xml"))
        Next
        Return folder
    End Function

    ''' <summary>
    ''' Puts an editor in the main window's panel the way File > Open ... Folder does.
    ''' </summary>
    Public Sub ShowEditor(ByVal aEditor As UserControl)
        Form.SplitContainer1.Panel1.Controls.Clear()
        aEditor.Size = Form.SplitContainer1.Panel1.Size
        Form.SplitContainer1.Panel1.Controls.Add(aEditor)
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
        Form.Dispose()
        If gswDebugLog IsNot Nothing Then gswDebugLog.Dispose()
        gswDebugLog = Nothing
    End Sub
End Class
