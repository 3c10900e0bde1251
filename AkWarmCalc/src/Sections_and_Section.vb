Public Class SectionList
    Inherits List(Of Section)

    Public ReadOnly Property Uvalue As Single
        Get
            ' Parallel-path sum: each section's U is weighted by its area fraction.
            Return Sum(Function(s) s.WtdUvalue)
        End Get
    End Property

    Public ReadOnly Property Rvalue As Single
        Get
            Return 1 / Uvalue
        End Get
    End Property

    Public ReadOnly Property ResidualFraction As Single
        Get
            Return 1 - Sum(Function(s) s.Fraction)
        End Get
    End Property
End Class

Public Class Section
    ''' <summary>
    ''' The default MaxValue makes an unset section add almost no U.
    ''' </summary>
    Private mRValue As Single = Single.MaxValue
    Public Property RValue As Single
        Get
            Return mRValue
        End Get
        Set(value As Single)
            mRValue = value
        End Set
    End Property

    Public Sub AddR(moreR As Single)
        If RValue = Single.MaxValue Then RValue = 0
        RValue += moreR
    End Sub

    Private mFraction As Single = 0
    Public Property Fraction As Single
        Get
            Return mFraction
        End Get
        Set(value As Single)
            mFraction = value
        End Set
    End Property

    Public Sub CalcFraction(TotLen As Single, SpLen As Single, ThLen As Single,
                            Spacing As Single, FrThick As Single)
        'Add the length of the spans (SpLen) plus one more frame,
        'for each of the Multiple spans.
        Dim lenIncrement = (24.0F / Spacing - 1) * SpLen

        'Add the whole frame length (TotLen) minus  the boundary member frames (Thlen),
        'for the one Single span.  This is the increation the length needed for insulation,
        'because it requires two connection members (full height) for each wall.
        Fraction = (FrThick * (ThLen + lenIncrement) + 1.5F * (TotLen - ThLen)) / 12.0F
    End Sub

    Public ReadOnly Property WtdUvalue As Single
        Get
            ' Fraction divided by R is the fraction times U.
            Return Fraction / RValue
        End Get
    End Property

    Public Sub New()
    End Sub

    Public Sub New(fraction As Single, r_value As Single)
        Me.Fraction = fraction
        Me.RValue = r_value
    End Sub
End Class
