Namespace My.Resources

    ''' <summary>
    ''' The images of Resources.resx.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Ciras3_PC.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property openToolStripMenuItem_Image() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("openToolStripMenuItem_Image"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property saveToolStripMenuItem_Image() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("saveToolStripMenuItem_Image"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
