''' <summary>
''' Groups one home's inputs and result sets; the constructor creates every member except
''' EnergyRatingCertificate, which stays Nothing until assigned, so code reading it must handle
''' Nothing.
''' </summary>
<Serializable> Public Class Home
    Inherits SmartObject

    Public HmInputs As HomeInputs
    Public EnrgResults As EnergyResults
    Public CalibrationResults As BPI2400Results
    Public RateResults As BEESratingResults
    Public ImpResults As ImprovementResults
    Public EnergyRatingCertificate As EnergyRatingCertificate

    Sub New()
        HmInputs = New HomeInputs
        EnrgResults = New EnergyResults
        CalibrationResults = New BPI2400Results
        RateResults = New BEESratingResults
        ImpResults = New ImprovementResults
    End Sub

End Class
