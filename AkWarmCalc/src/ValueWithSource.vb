''' <summary>
''' Pairs a nullable Single with a flag saying whether the number was estimated, measured or not
''' available. Assigning Source turns a zero Value into Nothing.
''' </summary>
<Serializable()>
Public Class ValueWithSource
    Inherits SmartObject

    Sub New()
        Value = 0
    End Sub

    Sub New(ByVal initValue As Single)
        Value = initValue
    End Sub

    Private _Value As Single? = Nothing
    Property Value As Single?
        Get
            Return _Value
        End Get
        Set(newValue As Single?)
            _Value = newValue
        End Set
    End Property

    Public Enum ValueSource
        Not_Available
        Estimated
        Measured
    End Enum

    Private _Source As ValueSource = ValueSource.Estimated
    Property Source As ValueSource
        Get
            Return _Source
        End Get
        Set(newSource As ValueSource)
            _Source = newSource
            ' Because New() sets Value to 0, assigning any Source on a fresh object, even
            ' Measured, clears it to Nothing; a null Value stays null because Nothing = 0 is not
            ' True.
            If Value = 0 Then Value = Nothing
        End Set
    End Property
End Class
