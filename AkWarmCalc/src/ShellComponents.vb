' Models two building-shell components, windows or glass doors and garage doors, and derives each
' one's thermal resistance and solar heat gain coefficient from either a user-entered certified
' U-value or energy-library lookups by ID. UpdateRvalues fills the inherited mComp1R, mTotalR and
' mCompInsulationR fields, and for windows also the private mSHGC. SHGC, area summaries and HPXML
' export then read those results, so they hold current values only after UpdateRvalues has run.
' AddToHPXML appends records to the enclosure's window, skylight or door arrays, creating each
' array when it is still Nothing.
Imports System.Xml.Serialization
Imports AkWarmEnergyLibraryEntities
Imports AkWarmEnergyLibrary
Imports DataAttributes

''' <summary>Class for windows and glass doors.</summary>
<Serializable()> Public Class Sh_Window
	Inherits ShellComponent
	Implements ICertifiedUValueInfo


	Public Enum SurfaceOrientation
		South
		Not_South
		Horizontal
		East
		West
		North
	End Enum
	''' <summary>
	''' Defaults to Not_South, which AddToHPXML splits across west, east and north rather than
	''' exporting as one direction.
	''' </summary>
	Private mOrientation As SurfaceOrientation = SurfaceOrientation.Not_South
	Public Property Orientation() As SurfaceOrientation
		Get
			Return mOrientation
		End Get
		Set(ByVal value As SurfaceOrientation)
			mOrientation = value
		End Set
	End Property

	Public Enum ExternalShading
		Little
		Moderate
		Heavy
	End Enum
	Private mShading As ExternalShading = ExternalShading.Moderate
	Public Property Shading() As ExternalShading
		Get
			Return mShading
		End Get
		Set(ByVal value As ExternalShading)
			mShading = value
		End Set
	End Property

	''' <summary>
	''' -99 marks "no glass chosen"; the InvalidValue attribute turns that sentinel into a
	''' validation error.
	''' </summary>
	Private mGlassID As Short = -99
	<InvalidValue(CShort(-99), Message:="Please select a Glass type.")>
	Public Property GlassID() As Short
		Get
			Return mGlassID
		End Get
		Set(ByVal value As Short)
			mGlassID = value
		End Set
	End Property

	''' <summary>
	''' Zero means no certified value was entered, and UpdateRvalues then falls back to the library
	''' U-value built from frame, glass, gas and gap; the range check allows up to 1.4.
	''' </summary>
	Private mCertUValue As Single = 0
	<ValidNumberRange(0, 1.4, Message:="Please enter a Certified U-value between 0 and 1.4")>
	Public Property CertifiedUValue() As Single Implements ICertifiedUValueInfo.CertifiedUValue
		Get
			Return mCertUValue
		End Get
		Set(ByVal value As Single)
			mCertUValue = value
		End Set
	End Property
	''' <summary>
	''' The 0.14 to 1.1 band is narrower than the 0 to 1.4 accepted by validation and is exposed
	''' only through ICertifiedUValueInfo.
	''' </summary>
	Public ReadOnly Property MinimumTypicalUValue() As Single Implements ICertifiedUValueInfo.MinimumTypicalUValue
		Get
			Return 0.14
		End Get
	End Property
	Public ReadOnly Property MaximumTypicalUValue() As Single Implements ICertifiedUValueInfo.MaximumTypicalUValue
		Get
			Return 1.1
		End Get
	End Property


	''' <summary>
	''' Zero means no certified SHGC, so UpdateRvalues takes the SHGC from the glass library record
	''' instead.
	''' </summary>
	Private mCertSHGC As Single = 0
	<ValidNumberRange(0, 0.95, Message:="Please enter a Certified SHGC between 0 and 0.95")>
	Public Property CertSHGC() As Single
		Get
			Return mCertSHGC
		End Get
		Set(ByVal value As Single)
			mCertSHGC = value
		End Set
	End Property


	''' <summary>
	''' Carries no InvalidValue attribute, because a frame is required only when no certified
	''' U-value is given; ValidateDataWin enforces that.
	''' </summary>
	Private mFrameID As Short = -99
	Public Property FrameID() As Short
		Get
			Return mFrameID
		End Get
		Set(ByVal value As Short)
			mFrameID = value
		End Set
	End Property

	Public Enum GasGap
		Quarter_Inch
		Half_Inch
	End Enum
	Private mGap As GasGap = GasGap.Half_Inch
	Public Property Gap() As GasGap
		Get
			Return mGap
		End Get
		Set(ByVal value As GasGap)
			mGap = value
		End Set
	End Property

	Public Enum GasType
		Air
		Argon
	End Enum
	Private mGas As GasType = GasType.Air
	Public Property Gas() As GasType
		Get
			Return mGas
		End Get
		Set(ByVal value As GasType)
			mGas = value
		End Set
	End Property


	Private mLeakage As LeakageAmount = LeakageAmount.Average
	Public Property Leakage() As LeakageAmount
		Get
			Return mLeakage
		End Get
		Set(ByVal value As LeakageAmount)
			mLeakage = value
		End Set
	End Property

	Private mInteriorShadeFracHeating As Single = 1
	Public Property InteriorShadeFracHeating() As Single
		Get
			Return mInteriorShadeFracHeating
		End Get
		Set(ByVal value As Single)
			mInteriorShadeFracHeating = value
		End Set
	End Property

	Private mInteriorShadeFracCooling As Single = 1
	Public Property InteriorShadeFracCooling() As Single
		Get
			Return mInteriorShadeFracCooling
		End Get
		Set(ByVal value As Single)
			mInteriorShadeFracCooling = value
		End Set
	End Property


	''' <summary>Check that valid data exist for window objects.</summary>
	''' <param name="msgs">All messages stem from this object.</param>
	<CheckData()>
	Public Sub ValidateDataWin(msgs As MessageList)
		' A frame is needed only when the U-value comes from the library combination, i.e. when
		' CertifiedUValue is 0.
		If CertifiedUValue = 0 And FrameID = -99 Then msgs.AddMessage("FrameID", "Please select a Frame Type.", True, ValidationMessage.SeverityLevel.Error)
		' Certified U-value and SHGC must be entered together, but this pairing rule applies only
		' when the energy library version is newer than the cutoff in the condition.
		If Not CertifiedUValue = 0 And CertSHGC = 0 And EnergyLibraryVersion() > New DateTime(2014, 11, 1) Then
			msgs.AddMessage("CertSHGC", "Please enter the certified SHGC value.", True, ValidationMessage.SeverityLevel.Error)
		End If
		If CertifiedUValue = 0 And Not CertSHGC = 0 And EnergyLibraryVersion() > New DateTime(2014, 11, 1) Then
			msgs.AddMessage("CertifiedUValue", "Please enter the certified U-value.", True, ValidationMessage.SeverityLevel.Error)
		End If
	End Sub


	''' <summary>
	''' Holds the SHGC computed in UpdateRvalues and later adjusted by improvements; it ignores wind
	''' speed, so SHGC returns it unchanged for any argument.
	''' </summary>
	Private mSHGC As Single = 0
	Public Overrides Function SHGC(windspeed As Single) As Single
		Return mSHGC
	End Function
	''' <summary>Window SHGC adjusted for small loss of performance due to add-on storm window.</summary>
	''' <param name="sc">Shading Coefficient of add-on treatment (ex. storm window).</param>
	Public Sub ModifySHGCdueToAddOn(sc As Single)
		' Adjusts the current SHGC in place using the add-on's shading coefficient, so the result
		' depends on the value set before this call.
		mSHGC = EnergyUtil.ModifiedSHGC(mSHGC, sc)
	End Sub
	Public Sub SetSHGC(shgc As Single)
		mSHGC = shgc
	End Sub
	Public Sub SetSHGCbySC(sc As Single)
		mSHGC = WindowSHGCfromGlassSC(sc)
	End Sub

	''' <summary>
	''' The setter discards assignments, so the type always reads Window whatever a caller or
	''' deserializer writes.
	''' </summary>
	Public Overrides Property CompTypeID() As ShellComponent.ShellCompType
		Get
			Return ShellComponent.ShellCompType.Window
		End Get
		Set(value As ShellComponent.ShellCompType)

		End Set
	End Property

	Public Overrides ReadOnly Property ShellCateg() As ShellComponentList.ShellCategory
		Get
			Return ShellComponentList.ShellCategory.Window
		End Get
	End Property

	Public Overrides ReadOnly Property UAcateg As ShellComponentList.UAcategory
		Get
			Return ShellComponentList.UAcategory.Window
		End Get
	End Property

	Public Overrides ReadOnly Property NetToGrossCateg As ShellComponentList.NetToGrossCategory
		Get
			Return ShellComponentList.NetToGrossCategory.None
		End Get
	End Property

	Protected Overrides ReadOnly Property RisAffectedByWind() As Boolean
		Get
			Return True
		End Get
	End Property

	Public Overrides Sub AddToAreaSummary(summary As SingleDictionary2Key(Of IndoorTemp, ShellComponentList.AreaCategory))
		' Skylights count toward ceiling window area and every other orientation toward wall
		' window area, both under the component's indoor temperature zone.
		If Orientation = SurfaceOrientation.Horizontal Then
			summary(Temp).AddTo(ShellComponentList.AreaCategory.WinCeiling, GrossArea)
		Else
			summary(Temp).AddTo(ShellComponentList.AreaCategory.WinWall, GrossArea)
		End If
	End Sub

	Protected Overrides Sub UpdateRvalues()
		' Example: a certified U-value of 0.5 gives mComp1R = 1 / 0.5 = 2.0.
		If CertifiedUValue > 0 Then
			mComp1R = 1.0F / CertifiedUValue
		Else
			' The library U-value differs by orientation, so horizontal glazing is looked up
			' separately from vertical.
			Dim horizontal As Boolean = IIf(Orientation = SurfaceOrientation.Horizontal, True, False)
			mComp1R = 1.0F / WindowComboUvalue(FrameID, horizontal, GlassID, Gas, Gap)
		End If
		' A window has a single layer, so its total and insulation R-values both equal the
		' component R.
		mTotalR = mComp1R

		' mSHGC is recomputed here, so any adjustment made through ModifySHGCdueToAddOn or
		' SetSHGCbySC is replaced whenever this runs again.
		If CertSHGC > 0 Then
			mSHGC = ModifyWindowSHGCforCovering(CertSHGC)
		Else
			mSHGC = WindowSHGCfromGlassID(GlassID)
		End If

		mCompInsulationR = mComp1R
	End Sub

	''' <summary>
	''' Builds one HPXML window for a given direction, scaling the area by AreaMultiplier so a
	''' single component can be spread over several directions.
	''' </summary>
	Private Function WindowHPXML(Orientation As HPXML.OrientationType_simple, AreaMultiplier As Single) As HPXML.EnclosureWindowsWindow
		Dim oWin As New HPXML.EnclosureWindowsWindow()
		With oWin
			.SystemIdentifier = New HPXML.SystemIdentifiersInfoType
			' The direction and the indoor temperature description (spaces turned to underscores)
			' are part of the id, so the split records from one Not_South window get distinct ids.
			.SystemIdentifier.id = "ShellComp-" & ID & "-" & IDname_for_XML & "-" & Orientation.ToString() & "-" & Temp.GetEnumDescription().Replace(" ", "_")
			.extension = HPXML.HPXML.GenerateExtensionNameElement(IDname)
			' Area is rounded to one decimal; for example 33.33 square feet times 0.4 gives
			' 13.332, exported as 13.3.
			.Area = New HPXML.SurfaceArea With {.Value = Math.Round(GrossArea * AreaMultiplier, 1)}

			Dim win_glass = EnergyUtil.EnergyLibrary().GetEnergyLibraryObject(Of WindowGlass)(GlassID)
			If win_glass IsNot Nothing Then
				' Layer counts of 1, 2, 3 or more than 3 map to HPXML pane types; a count below 1
				' leaves GlassLayers unset.
				Select Case win_glass.Layers
					Case 1 : .GlassLayers = New HPXML.GlassLayers With {.Value = HPXML.GlassLayers_simple.singlepane}
					Case 2 : .GlassLayers = New HPXML.GlassLayers With {.Value = HPXML.GlassLayers_simple.doublepane}
					Case 3 : .GlassLayers = New HPXML.GlassLayers With {.Value = HPXML.GlassLayers_simple.triplepane}
					Case Is > 3 : .GlassLayers = New HPXML.GlassLayers With {.Value = HPXML.GlassLayers_simple.multilayered}
				End Select
				' The Low-E check is a case-sensitive substring match on the library glass name.
				If win_glass.Name.Contains("Low-E") Then
					.GlassType = New HPXML.GlassType With {.Value = HPXML.GlassType_simple.lowe}
				End If
			End If

			If CertifiedUValue > 0 Then
				.UFactor = New HPXML.UFactor With {.Value = Math.Round(CertifiedUValue, 3)}
				.NFRCCertified = New HPXML.HPXMLBoolean With {.Value = True}
			Else
				' A nonzero TotalR converts to True, so a zero R leaves UFactor unset instead of
				' dividing by zero.
				If TotalR Then .UFactor = New HPXML.UFactor With {.Value = Math.Round(1 / TotalR, 3)}
				.NFRCCertified = New HPXML.HPXMLBoolean With {.Value = False}
				Dim winFrame As WindowFrame = EnergyUtil.EnergyLibrary().GetEnergyLibraryObject(Of WindowFrame)(FrameID)
				If winFrame IsNot Nothing Then
					Dim frameType = New HPXML.WindowFrameType
					' Only the two exact aluminum names map to aluminum frames; any other library
					' frame name is exported as vinyl.
					Select Case winFrame.Name
						Case "Aluminum, No Thermal Break"
							Dim frameAl = New HPXML.WindowFrameTypeAluminum()
							frameAl.ThermalBreak = New HPXML.HPXMLBoolean With {.Value = False}
							frameType.Item = frameAl
						Case "Aluminum w/ Thermal Break"
							Dim frameAl = New HPXML.WindowFrameTypeAluminum()
							frameAl.ThermalBreak = New HPXML.HPXMLBoolean With {.Value = True}
							frameType.Item = frameAl
						Case Else : frameType.Item = New HPXML.WindowFrameTypeVinyl()
					End Select
					.FrameType = frameType
				End If
				Select Case Gas
					Case GasType.Air : .GasFill = New HPXML.GasFill With {.Value = HPXML.GasFill_simple.air}
					Case GasType.Argon : .GasFill = New HPXML.GasFill With {.Value = HPXML.GasFill_simple.argon}
				End Select
			End If
			If CertSHGC > 0 Then
				.SHGC = New HPXML.SHGC With {.Value = Math.Round(CertSHGC, 3)}
			Else
				' The wind-speed argument has no effect on a window's SHGC, which returns the
				' stored mSHGC.
				.SHGC = New HPXML.SHGC With {.Value = Math.Round(SHGC(15), 3)}
			End If
			.Orientation = New HPXML.OrientationType With {.Value = Orientation}
		End With
		Return oWin
	End Function

	Public Overrides Sub AddToHPXML(ByRef Enclosure As HPXML.Enclosure)
		' Horizontal windows are exported as skylights; every other orientation becomes one or
		' more window records.
		If Orientation <> SurfaceOrientation.Horizontal Then

			If Enclosure.Windows Is Nothing Then
				' Starts with an empty array so AddToArray has something to extend.
				Enclosure.Windows = New HPXML.EnclosureWindows With {.Window = {}}
			End If

			Select Case Orientation
				Case SurfaceOrientation.South
					HPXML.HPXML.AddToArray(Enclosure.Windows.Window, WindowHPXML(HPXML.OrientationType_simple.south, 1))
				Case SurfaceOrientation.East
					HPXML.HPXML.AddToArray(Enclosure.Windows.Window, WindowHPXML(HPXML.OrientationType_simple.east, 1))
				Case SurfaceOrientation.West
					HPXML.HPXML.AddToArray(Enclosure.Windows.Window, WindowHPXML(HPXML.OrientationType_simple.west, 1))
				Case SurfaceOrientation.North
					HPXML.HPXML.AddToArray(Enclosure.Windows.Window, WindowHPXML(HPXML.OrientationType_simple.north, 1))
				Case SurfaceOrientation.Not_South
					' Not_South is spread 40/40/20 over west, east and north; a 50 square foot
					' window becomes 20, 20 and 10.
					HPXML.HPXML.AddToArray(Enclosure.Windows.Window, WindowHPXML(HPXML.OrientationType_simple.west, 0.4))
					HPXML.HPXML.AddToArray(Enclosure.Windows.Window, WindowHPXML(HPXML.OrientationType_simple.east, 0.4))
					HPXML.HPXML.AddToArray(Enclosure.Windows.Window, WindowHPXML(HPXML.OrientationType_simple.north, 0.2))
			End Select

		Else	'skylights

			If Enclosure.Skylights Is Nothing Then
				Enclosure.Skylights = New HPXML.EnclosureSkylights With {.Skylight = {}}
			End If

			Dim oSkylight = New HPXML.EnclosureSkylightsSkylight
			With oSkylight
				.SystemIdentifier = New HPXML.SystemIdentifiersInfoType
				' Unlike window records, the skylight id carries no direction or temperature, its
				' area is not rounded and no extension name element is set.
				.SystemIdentifier.id = "ShellComp-" & ID & "-" & IDname_for_XML
				.Area = New HPXML.SurfaceArea With {.Value = GrossArea}

				Dim glass_record As WindowGlass = EnergyUtil.EnergyLibrary().GetEnergyLibraryObject(Of WindowGlass)(GlassID)
				If glass_record IsNot Nothing Then
					Select Case glass_record.Layers
						Case 1 : .GlassLayers = New HPXML.GlassLayers With {.Value = HPXML.GlassLayers_simple.singlepane}
						Case 2 : .GlassLayers = New HPXML.GlassLayers With {.Value = HPXML.GlassLayers_simple.doublepane}
						Case 3 : .GlassLayers = New HPXML.GlassLayers With {.Value = HPXML.GlassLayers_simple.triplepane}
						Case Is > 3 : .GlassLayers = New HPXML.GlassLayers With {.Value = HPXML.GlassLayers_simple.multilayered}
					End Select
					If glass_record.Name.Contains("Low-E") Then
						.GlassType = New HPXML.GlassType With {.Value = HPXML.GlassType_simple.lowe}
					End If
				End If

				If CertifiedUValue > 0 Then
					.UFactor = New HPXML.UFactor With {.Value = Math.Round(CertifiedUValue, 3)}
					.NFRCCertified = New HPXML.HPXMLBoolean With {.Value = True}
				Else
					' Same zero guard as for windows: UFactor is written only when TotalR is
					' nonzero.
					If TotalR Then .UFactor = New HPXML.UFactor With {.Value = Math.Round(1 / TotalR, 3)}
					.NFRCCertified = New HPXML.HPXMLBoolean With {.Value = False}
					Dim winFrame As WindowFrame = EnergyUtil.EnergyLibrary().GetEnergyLibraryObject(Of WindowFrame)(FrameID)
					If winFrame IsNot Nothing Then
						Dim frameType = New HPXML.WindowFrameType
						Select Case winFrame.Name
							Case "Aluminum, No Thermal Break"
								Dim frameAl = New HPXML.WindowFrameTypeAluminum()
								frameAl.ThermalBreak = New HPXML.HPXMLBoolean With {.Value = False}
								frameType.Item = frameAl
							Case "Aluminum w/ Thermal Break"
								Dim frameAl = New HPXML.WindowFrameTypeAluminum()
								frameAl.ThermalBreak = New HPXML.HPXMLBoolean With {.Value = True}
								frameType.Item = frameAl
							Case Else : frameType.Item = New HPXML.WindowFrameTypeVinyl()
						End Select
						.FrameType = frameType
					End If
					Select Case Gas
						Case GasType.Air : .GasFill = New HPXML.GasFill With {.Value = HPXML.GasFill_simple.air}
						Case GasType.Argon : .GasFill = New HPXML.GasFill With {.Value = HPXML.GasFill_simple.argon}
					End Select
				End If

				If CertSHGC > 0 Then
					.SHGC = New HPXML.SHGC With {.Value = Math.Round(CertSHGC, 3)}
				Else
					.SHGC = New HPXML.SHGC With {.Value = Math.Round(SHGC(15), 3)}
				End If

			End With
			HPXML.HPXML.AddToArray(Enclosure.Skylights.Skylight, oSkylight)
		End If
	End Sub

	''' <summary>
	''' The base improvement runs first, then the SHGC changes by mode: AddOrReplace = 1 adjusts the
	''' existing SHGC for an add-on layer, and any other value replaces it with one derived from the
	''' level's shading coefficient.
	''' </summary>
	Protected Overrides Sub ApplyImprovement()
		MyBase.ApplyImprovement()
		If _shellImprovementLibRec.AddOrReplace = 1 Then
			ModifySHGCdueToAddOn(_shellImprovementLibRec.SelectedLevel.ShadeCoefficient)
		Else
			SetSHGCbySC(_shellImprovementLibRec.SelectedLevel.ShadeCoefficient)
		End If
	End Sub
End Class


''' <summary>Class for garage doors.</summary>
<Serializable()> Public Class Sh_GarageDoor
	Inherits ShellComponent
	Implements ICertifiedUValueInfo


	''' <summary>
	''' -99 means no door type selected and is rejected by the InvalidValue attribute.
	''' </summary>
	Private mDoorID As Short = -99
	<InvalidValue(CShort(-99), Message:="Please select a Door type.")>
	Public Property DoorID() As Short
		Get
			Return mDoorID
		End Get
		Set(ByVal value As Short)
			mDoorID = value
		End Set
	End Property

	''' <summary>
	''' Zero means no certified value, so UpdateRvalues uses the library door R-value; no range
	''' attribute is applied to this property.
	''' </summary>
	Private mCertifiedUValue As Single = 0
	Public Property CertifiedUValue() As Single Implements ICertifiedUValueInfo.CertifiedUValue
		Get
			Return mCertifiedUValue
		End Get
		Set(ByVal value As Single)
			mCertifiedUValue = value
		End Set
	End Property
	Public ReadOnly Property MinimumTypicalUValue() As Single Implements ICertifiedUValueInfo.MinimumTypicalUValue
		Get
			Return 0.125
		End Get
	End Property
	Public ReadOnly Property MaximumTypicalUValue() As Single Implements ICertifiedUValueInfo.MaximumTypicalUValue
		Get
			Return 1.1
		End Get
	End Property

	Private mInsulBlanket As Boolean = False
	Public Property InsulBlanket() As Boolean
		Get
			Return mInsulBlanket
		End Get
		Set(ByVal value As Boolean)
			mInsulBlanket = value
		End Set
	End Property

	Private mLeakage As LeakageAmount = LeakageAmount.Average
	Public Property Leakage() As LeakageAmount
		Get
			Return mLeakage
		End Get
		Set(ByVal value As LeakageAmount)
			mLeakage = value
		End Set
	End Property

	''' <summary>
	''' New garage doors are named "Garage" and assigned to the Cool indoor temperature zone by
	''' default.
	''' </summary>
	Public Sub New()
		IDname = "Garage"
		Temp = IndoorTemp.Cool
	End Sub

	Public Overrides Function SHGC(windspeed As Single) As Single
		' The opaque SHGC depends on TotalR, so it is correct only after UpdateRvalues has run.
		Return OpaqueSHGC(TotalR, windspeed)
	End Function

	Public Overrides Property CompTypeID() As ShellComponent.ShellCompType
		Get
			Return ShellComponent.ShellCompType.Garage_Door
		End Get
		Set(value As ShellComponent.ShellCompType)

		End Set
	End Property

	Public Overrides ReadOnly Property ShellCateg() As ShellComponentList.ShellCategory
		Get
			Return ShellComponentList.ShellCategory.Door
		End Get
	End Property

	Public Overrides ReadOnly Property UAcateg As ShellComponentList.UAcategory
		Get
			Return ShellComponentList.UAcategory.WallDoor
		End Get
	End Property

	Public Overrides ReadOnly Property NetToGrossCateg As ShellComponentList.NetToGrossCategory
		Get
			Return ShellComponentList.NetToGrossCategory.None
		End Get
	End Property

	Protected Overrides ReadOnly Property RisAffectedByWind() As Boolean
		Get
			Return True
		End Get
	End Property

	Public Overrides Sub AddToAreaSummary(summary As SingleDictionary2Key(Of IndoorTemp, ShellComponentList.AreaCategory))
		' Garage door area is added to both the general door total and the garage door total.
		summary(Temp).AddTo(ShellComponentList.AreaCategory.Door, GrossArea)
		summary(Temp).AddTo(ShellComponentList.AreaCategory.GarageDoor, GrossArea)
	End Sub

	Protected Overrides Sub UpdateRvalues()
		If CertifiedUValue > 0 Then
			mComp1R = 1.0F / CertifiedUValue
		Else
			' The library door record supplies the R-value directly rather than a U-value.
			mComp1R = DoorR(DoorID)
		End If
		' The blanket adds R-3.5 even when a certified U-value is used; a certified U of 0.5 with
		' a blanket gives R = 2.0 + 3.5 = 5.5.
		If InsulBlanket Then mComp1R += 3.5
		mTotalR = mComp1R
		mCompInsulationR = mComp1R
	End Sub

	''' <summary>
	''' Exported as an exterior door with TotalR as its R-value, so TotalR is expected to be above
	''' zero here.
	''' </summary>
	Public Overrides Sub AddToHPXML(ByRef Enclosure As HPXML.Enclosure)
		If Enclosure.Doors Is Nothing Then
			Enclosure.Doors = New HPXML.EnclosureDoors With {.Door = {}}
		End If
		Dim oDoor = New HPXML.EnclosureDoorsDoor
		With oDoor
			.SystemIdentifier = New HPXML.SystemIdentifiersInfoType
			.SystemIdentifier.id = "ShellComp-" & ID & "-" & IDname_for_XML
			.extension = HPXML.HPXML.GenerateExtensionNameElement(IDname)
			.Area = New HPXML.SurfaceArea With {.Value = GrossArea}
			.RValue = New HPXML.RValueGreaterThanZero With {.Value = TotalR}
			.DoorType = New HPXML.DoorType With {.Value = HPXML.DoorType_simple.exterior}
		End With
		HPXML.HPXML.AddToArray(Enclosure.Doors.Door, oDoor)
	End Sub

End Class
