Namespace My.Resources

    ''' <summary>The project's own pictures and texts (My/Resources.resx).</summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("AkWarmReporting.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property SOLNORIA_logo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SOLNORIA_logo", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property EHO_logo() As Global.System.Drawing.Imaging.Metafile
            Get
                Return CType(ResourceManager.GetObject("EHO_logo", resourceCulture), Global.System.Drawing.Imaging.Metafile)
            End Get
        End Property

        Friend ReadOnly Property Access_logo() As Global.System.Drawing.Imaging.Metafile
            Get
                Return CType(ResourceManager.GetObject("Access_logo", resourceCulture), Global.System.Drawing.Imaging.Metafile)
            End Get
        End Property

        Friend ReadOnly Property actual_use() As String
            Get
                Return ResourceManager.GetString("actual_use", resourceCulture)
            End Get
        End Property

    End Module

End Namespace
