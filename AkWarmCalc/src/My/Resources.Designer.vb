Namespace My.Resources

    ''' <summary>The project's own strings (My/Resources.resx).</summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("AkWarmCalc.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property vent_warning() As String
            Get
                Return ResourceManager.GetString("vent_warning", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property warn_no_ceiling() As String
            Get
                Return ResourceManager.GetString("warn_no_ceiling", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property warn_clg_flr_imbal() As String
            Get
                Return ResourceManager.GetString("warn_clg_flr_imbal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property warn_win_wall_ratio() As String
            Get
                Return ResourceManager.GetString("warn_win_wall_ratio", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property warn_sky_clg_ratio() As String
            Get
                Return ResourceManager.GetString("warn_sky_clg_ratio", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property warn_shell_flr_ratio() As String
            Get
                Return ResourceManager.GetString("warn_shell_flr_ratio", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property warn_clg_ht_w_garage() As String
            Get
                Return ResourceManager.GetString("warn_clg_ht_w_garage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property warn_clg_ht_no_garage() As String
            Get
                Return ResourceManager.GetString("warn_clg_ht_no_garage", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
