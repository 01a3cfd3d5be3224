Namespace My.Resources

    ''' <summary>
    ''' Strongly typed access to the images of My Project\Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Quasano.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Folder_Open_icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Folder_Open_icon"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
