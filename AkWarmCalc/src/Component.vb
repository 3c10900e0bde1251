Imports AkWarmEnergyLibraryEntities

''' <summary> Data of a component </summary>
<Serializable()>
Public Class ShellComponent_out
    Inherits SmartObject

#Region "Properties"

    ''' <summary> Gross Area of the component </summary>
    Public GrossArea As Single = 0

    ''' <summary> Net area of the component </summary>
    Public NetArea As Single = 0

    ''' <summary> Insulation R-value of the component </summary>
    Public Comp1R As Single = 0

    ''' <summary> R-value of the Total Solid Stud wall </summary>
    Public Comp2R As Single = 0

    ''' <summary> Total R-value of the component </summary>
    Public TotalR As Single = 0

    ''' <summary> SHGC of the component </summary>
    Public SHGC As Single = 0
#End Region

End Class

''' <summary> Frame Cavity of the Wall </summary>
<Serializable()> Public Class FrameCavity : Inherits SmartObject
    ''' <summary> Wall Frame Type </summary>
    Private mFrameType As Short = -99
    ''' <summary>
    ''' FrameThickness and FrameWidth are looked up from EnergyUtil by this value.
    ''' </summary>
    Public Property FrameType() As Short
        Get
            Return mFrameType
        End Get
        Set(ByVal value As Short)
            mFrameType = value
        End Set
    End Property

    ''' <summary> Spacing of the Frame </summary>
    Private mSpacing As Single = 16
    Public Property Spacing() As Single
        Get
            Return mSpacing
        End Get
        Set(ByVal value As Single)
            mSpacing = value
        End Set
    End Property


    ''' <summary> Insulation Type </summary>
    Private mInsulation As New InsulLayer
    Public Property Insulation() As InsulLayer
        Get
            Return mInsulation
        End Get
        Set(ByVal value As InsulLayer)
            mInsulation = value
        End Set
    End Property

    ''' <summary> Frame thickness </summary>
    ReadOnly Property FrameThickness() As Single
        Get
            Return EnergyUtil.FramingThickness(FrameType)
        End Get
    End Property

    ''' <summary> Frame depth for R-computation </summary>
    ReadOnly Property FrameWidth() As Single
        Get
            Return EnergyUtil.FramingWidth(FrameType)
        End Get
    End Property

    ''' <summary> R-value of Cavity </summary>
    Public Function CavityR(ByVal dir As EnergyUtil.FlowDir) As Single
        ' This is the insulation R plus the air gap for the frame depth the insulation does
        ' not fill. A 5.5 frame holding 3.5 of insulation adds the R of a 2.0 gap for the
        ' given flow direction.
        Return (Insulation.Rvalue +
                EnergyUtil.AirGapR(FrameWidth - Insulation.Thickness, dir))
    End Function

    ''' <summary> R-value of Frame.  Relatively weak proxy for thermal bridging effects </summary>
    Public Function FrameR() As Single
        ' This is a flat 1.25 per unit of frame width, so a width of 3.5 gives 4.375.
        Return FrameWidth * 1.25
    End Function


    ''' <summary> Write a StudProperties XML element in the HPXML Schema format </summary>
    Public Function AsHPXML_StudProperties() As HPXML.StudProperties

        Dim studProperties As New HPXML.StudProperties

        With studProperties

            ' Material is always written as wood stud, whatever the frame type.
            .Material = New HPXML.StudMaterial With {.Value = HPXML.StudMaterial_simple.wood}

            .Spacing = New HPXML.LengthMeasurement With {.Value = Me.Spacing}

            ' Only frames 1.5 thick map to a standard size, and any other thickness is written
            ' as custom. Widths are matched exactly, so a width not in the list is also
            ' custom.
            If Me.FrameThickness <> 1.5 Then
                .Size = New HPXML.StudSize With {.Value = HPXML.StudSize_simple.other}
            Else
                Select Case Me.FrameWidth
                    Case 1.5
                        .Size = New HPXML.StudSize With {.Value = HPXML.StudSize_simple.Item2x2}
                    Case 3.5
                        .Size = New HPXML.StudSize With {.Value = HPXML.StudSize_simple.Item2x4}
                    Case 5.5
                        .Size = New HPXML.StudSize With {.Value = HPXML.StudSize_simple.Item2x6}
                    Case 7.25
                        .Size = New HPXML.StudSize With {.Value = HPXML.StudSize_simple.Item2x8}
                    Case 9.25
                        .Size = New HPXML.StudSize With {.Value = HPXML.StudSize_simple.Item2x10}
                    Case 11.25
                        .Size = New HPXML.StudSize With {.Value = HPXML.StudSize_simple.Item2x12}
                    Case 13.25
                        .Size = New HPXML.StudSize With {.Value = HPXML.StudSize_simple.Item2x14}
                    Case 15.25
                        .Size = New HPXML.StudSize With {.Value = HPXML.StudSize_simple.Item2x16}
                    Case Else
                        .Size = New HPXML.StudSize With {.Value = HPXML.StudSize_simple.other}
                End Select

            End If

        End With

        Return studProperties
    End Function

End Class

''' <summary> One Layer of Insulation for a Framed Assembly section </summary>
<Serializable()> Public Class InsulLayer : Inherits SmartObject
    ''' <summary> Type of Insulation in layer </summary>
    Private mInsulID As Short = -9

    ''' <summary> Thickness of Insulation in layer. If = -99, then _mInsulID is an ID for FlatInsulation.  Otherwise _mInsulID is an ID for BattInsulation </summary>
    Private mThickness As Single = 0.0

#Region "Properties"

    ''' <summary> Insulation ID </summary>
    Public Property InsulID() As Short
        Get
            Return mInsulID
        End Get
        Set(ByVal value As Short)
            mInsulID = value
        End Set
    End Property

    ''' <summary> Thickness is the the value in _mThickness if _mThickness <> -99, otherwise, it is the value in the insulation library thickness </summary>
    Public Property Thickness() As Single
        Get
            ' -99 marks a layer that takes its thickness from the insulation library's batt
            ' thickness instead of the stored value.
            If mThickness <> -99 Then
                Return mThickness
            Else
                Return EnergyUtil.BattThickness(InsulID)
            End If
        End Get
        Set(ByVal value As Single)
            mThickness = value
        End Set
    End Property

    ''' <summary> R-value of the insulation layer, a function of insulation and thickness </summary>
    Public ReadOnly Property Rvalue() As Single
        Get
            ' This passes the stored mThickness rather than the Thickness property, so the -99
            ' marker reaches InsulationR unchanged.
            Return EnergyUtil.InsulationR(mInsulID, mThickness)
        End Get
    End Property

    ''' <summary> The element's library object </summary>
    Public ReadOnly Property LibraryObject() As Insulation
        Get
            ' Returns Nothing when there is no insulation; a failed library lookup is passed
            ' on to the caller.
            If NoneOrMissing(InsulID) Then
                Return Nothing
            Else
                Return EnergyUtil.EnergyLibrary.GetEnergyLibraryObject(Of Insulation)(CType(InsulID, Integer))
            End If
        End Get
    End Property
#End Region

#Region "write as HPXML Schema object"


    ''' <summary>Provides a common method for all the concrete Layer element forms of the Insulation layer to be written.</summary>
    ''' <comments>
    ''' Concrete write methods dispatch to this common method</comments>
    Private Sub Set_HPXML_Layer_Properties(ByRef HPXML_Layer_Object As Object, Optional InstallationType As HPXML.InstallationType_simple? = Nothing)

        ' The layer argument is an Object, so its members are bound at run time. This lets the
        ' four HPXML layer types share one routine, but a member that one type lacks fails
        ' only when it is reached.
        With HPXML_Layer_Object

            If NoneOrMissing(InsulID) Then

                ' A layer with no insulation is written as material None with an R of 0 and no
                ' thickness.
                .InsulationMaterial = New HPXML.InsulationMaterial With {.Item = New HPXML.HPXMLString With {.Value = "None"}, .ItemElementName = HPXML.ItemChoiceType5.Other}
                .NominalRValue = New HPXML.RValue With {.Value = 0}

            Else
                .Thickness = New HPXML.LengthMeasurement With {.Value = Me.Thickness}
                ' R-value is rounded to two decimals, so 13.456 becomes 13.46.
                .NominalRValue = New HPXML.RValue With {.Value = Math.Round(Me.Rvalue, 2)}
                ' The material name comes from the library entry for InsulID.
                .InsulationMaterial = New HPXML.InsulationMaterial With {.Item = New HPXML.HPXMLString With {.Value = Me.LibraryObject.Name}, .ItemElementName = HPXML.ItemChoiceType5.Other}

            End If

            ' InstallationType is written only when the caller supplies one.
            If InstallationType IsNot Nothing Then
                .InstallationType = New HPXML.InstallationType With {.Value = InstallationType}
            End If

        End With

    End Sub

    ''' <summary> Write an InsulationLayerInfo XML element in the HPXML Schema format </summary>
    Public Function AsHPXML_InsulationLayer(Optional InstallationType As HPXML.InstallationType_simple? = Nothing) As HPXML.InsulationLayerInfo

        Dim Layer As New HPXML.InsulationLayerInfo

        Set_HPXML_Layer_Properties(Layer, InstallationType)

        Return Layer

    End Function
    ''' <summary> Write an UnderSlabInsulationLayerInfo XML element in the HPXML Schema format </summary>
    Public Function AsHPXML_UnderSlabInsulationLayer(Optional InstallationType As HPXML.InstallationType_simple? = Nothing) As HPXML.UnderSlabInsulationLayerInfo

        Dim Layer As New HPXML.UnderSlabInsulationLayerInfo

        Set_HPXML_Layer_Properties(Layer, InstallationType)

        Return Layer

    End Function
    ''' <summary> Write a FoundationWallInsulationLayerInfo XML element in the HPXML Schema format </summary>
    Public Function AsHPXML_FoundationWallInsulationLayer(Optional InstallationType As HPXML.InstallationType_simple? = Nothing) As HPXML.FoundationWallInsulationLayerInfo

        Dim Layer As New HPXML.FoundationWallInsulationLayerInfo

        Set_HPXML_Layer_Properties(Layer, InstallationType)

        Return Layer

    End Function
    ''' <summary> Write a SlabPerimeterInsulationLayerInfo XML element in the HPXML Schema format</summary>
    Public Function AsHPXML_SlabPerimeterInsulationLayer(Optional InstallationType As HPXML.InstallationType_simple? = Nothing) As HPXML.SlabPerimeterInsulationLayerInfo

        Dim Layer As New HPXML.SlabPerimeterInsulationLayerInfo

        Set_HPXML_Layer_Properties(Layer, InstallationType)

        Return Layer

    End Function

#End Region

End Class
