Imports System.Drawing.Imaging

''' <summary>
''' Fonts, colors, contact line and logos that the printed forms share.
''' </summary>
Public Module SOLNORIA_Style_Defaults

    Public ReadOnly AHFCgreen As Color = Color.FromArgb(0, 122, 61)

    ' Bold face for titles (drawn with FontStyle.Regular), regular face for body text.
    Public Const FontFamilyBold As String = "Arial Black"
    Public Const FontFamilyRegular As String = "Arial"

    Public Const SOLNORIA_Contact_Info As String = "SOLNORIA Home Energy Rating Program"
    Public ReadOnly SOLNORIA_Contact_Font As New Font(FontFamilyRegular, 8, FontStyle.Regular, GraphicsUnit.Point)

    ''' <summary>
    ''' Equal housing opportunity logo for form footers.
    ''' </summary>
    Public ReadOnly Property EHO_Logo As Metafile
        Get
            Return My.Resources.EHO_logo
        End Get
    End Property

    ''' <summary>
    ''' Accessibility logo for form footers.
    ''' </summary>
    Public ReadOnly Property Access_Logo As Metafile
        Get
            Return My.Resources.Access_logo
        End Get
    End Property

End Module

Partial Public Class PrintableReport

    ''' <summary>
    ''' Draws the agency logo, 1.4 wide and 1.0 high, with its top right corner at topRight, and
    ''' returns its top left corner and its bottom left corner.
    ''' </summary>
    Protected Sub DrawSOLNORIALogo(ByRef topLeft As PointF, ByVal topRight As PointF, ByRef bottom As PointF)
        Const W As Single = 1.4F, H As Single = 1.0F
        topLeft = New PointF(topRight.X - W, topRight.Y)
        bottom = New PointF(topLeft.X, topRight.Y + H)
        G.DrawImage(My.Resources.SOLNORIA_logo, topLeft.X, topLeft.Y, W, H)
    End Sub

End Class
