''' <summary>
''' Describes one spot ventilation point: its location, whether it has a fan, continuous or
''' intermittent use, an optional tested CFM and calculated ACH, and notes. SpotVentilationList is a
''' serializable list of these points.
''' </summary>
<Serializable>
Public Class SpotVentilationSite
    Public Enum VentLocation
        Kitchen
        Bathroom
        Crawl_Space

        Other

    End Enum
    Public Enum VentOperation
        Continuous
        Intermittent
    End Enum
    Public Property Location As VentLocation
    Public Property HasFan As Boolean = True
    Public Property Use As VentOperation = VentOperation.Intermittent
    Public Property TestedCFM As Single?
    Public Property CalculatedACH As Single?
    Public Property Notes As String = ""

End Class
<Serializable>
Public Class SpotVentilationList : Inherits List(Of SpotVentilationSite)

End Class
