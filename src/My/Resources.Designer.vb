Namespace My.Resources

    ''' <summary>
    ''' The resources of src/My/Resources.resx.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>
        ''' The cover shown when the folder has no images, or while the cover is hidden.
        ''' </summary>
        Friend ReadOnly Property Cover() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Cover"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
