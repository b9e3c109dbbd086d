' Stand-in for part of My.Computer.FileSystem, compiled in only when the program is not built on
' Windows. Under Mono, FileSystem.CopyFile with a UIOption (the shell's copy dialogs) throws
' DirectoryNotFoundException; this copies the file with the plain two-argument form instead and
' shows no dialog. SpecialDirectories is handed on unchanged.
Namespace My

    Partial Friend Class MyComputer

        Private ReadOnly mFileSystem As New FileSystemStandIn

        Public Shadows ReadOnly Property FileSystem() As FileSystemStandIn
            Get
                Return mFileSystem
            End Get
        End Property
    End Class

    Friend Class FileSystemStandIn

        Public ReadOnly Property SpecialDirectories() As Microsoft.VisualBasic.FileIO.SpecialDirectories
            Get
                Return New Microsoft.VisualBasic.FileIO.SpecialDirectories
            End Get
        End Property

        Public Sub CopyFile(ByVal sourceFileName As String, ByVal destinationFileName As String, ByVal showUI As Microsoft.VisualBasic.FileIO.UIOption)
            Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(sourceFileName, destinationFileName)
        End Sub
    End Class

End Namespace
