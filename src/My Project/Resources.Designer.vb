Namespace My.Resources

    ''' <summary>
    ''' The project's own resources, read from My Project/Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("STALKERSOUP.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property PRIBEVIO_Badge_450() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PRIBEVIO_Badge_450"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
