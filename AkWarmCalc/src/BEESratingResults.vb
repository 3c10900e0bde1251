' Holds the results of a BEES rating: rating points and stars, combined points and stars, a
' failure flag, the compliance status and accumulated message text.
Imports System.Math
Imports AkWarmEnergyLibraryEntities

<Serializable()> _
Public Class BEESratingResults
    Inherits SmartObject
    Public RatingPoints As Single = 0
    Public RatingStars As Single = 0
    Public CombinedRatingPoints As Single = 0
    Public CombinedRatingStars As Single = 0
    Public FailsBEES As Boolean = False
    ''' <summary>
    ''' Compliance starts as Unknown and stays that way until a caller sets it through
    ''' BEES_Compliance.
    ''' </summary>
    Private mBEES_Compliance As BEESrating.BEES_Compliance_Status = BEESrating.BEES_Compliance_Status.Unknown
    Public RatingMessages As String = ""
    Public RatingWarningMessages As String = ""

    Public Property BEES_Compliance() As BEESrating.BEES_Compliance_Status
        Get
            Return mBEES_Compliance
        End Get
        Set(ByVal value As BEESrating.BEES_Compliance_Status)
            mBEES_Compliance = value
        End Set
    End Property
End Class
