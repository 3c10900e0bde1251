''' <summary>
''' Names one report section and records whether it is switched on; the title is fixed when the
''' section is built and the flag starts as included.
''' </summary>
Public Class AkWarmReportSection

    Private _Title As String = "" 'Display title of report section.
    Private _Included As Boolean = True

    ReadOnly Property Title As String
        Get
            Return _Title
        End Get
    End Property

    Property Included As Boolean
        Get
            Return _Included
        End Get
        Set(value As Boolean)
            _Included = value
        End Set
    End Property

    Public Sub New(ByVal SectionTitle As String)
        _Title = SectionTitle
    End Sub

End Class
