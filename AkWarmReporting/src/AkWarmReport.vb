''' <summary>
''' Base class for reports. Subclasses supply the title and description, and may override the help
''' topic and the set-up step. They also fill the shared section list, whose Included flags the
''' report looks up by title.
''' </summary>
Public MustInherit Class AkWarmReport

    'Display title of report.
    MustOverride ReadOnly Property Title As String

    'Activities encompassed by this report.
    MustOverride ReadOnly Property Description As String

    Overridable ReadOnly Property HelpTopic As String
        Get
            Return ""
        End Get
    End Property

    Protected _ReportSections As New List(Of AkWarmReportSection)

    Public Overridable Sub SetUp() 'Occurs after report is opened or created.

    End Sub

#Region " ReportSections "

    ReadOnly Property ReportSections As List(Of AkWarmReportSection)
        Get
            Return _ReportSections
        End Get
    End Property

#End Region

    Protected Function IsSectionIncluded(ByVal pTitle As String) As Boolean
        ' Returns False when no section has the title; if several sections share it, the flag of
        ' the last one wins.
        IsSectionIncluded = False
        For Each s As AkWarmReportSection In _ReportSections
            If s.Title = pTitle Then IsSectionIncluded = s.Included
        Next
    End Function

End Class
