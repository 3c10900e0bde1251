' Models one piece of a building envelope (above- or below-grade wall, door, window, attic or
' cathedral ceiling, floor) as an abstract base that turns a size expression and layer R-values
' into areas, R-values and conductance, and that lets an insulation upgrade from the energy
' library be priced, applied and optimized. Subclasses supply R-value calculation, categories,
' area summaries and HPXML export. Calculate is the driver: it stores an optional net-to-gross
' multiplier, reloads the upgrade record when the chosen upgrade ID changes, recomputes R-values
' unless they were set by hand, layers the upgrade on when Applied, and copies results into
' Output. The cost, life and description members read the cached upgrade record, so they reflect
' whatever Calculate or GetLevels last loaded. ExistingSysDescription and OptimizeEfficiencyLevel
' temporarily change Applied and recalculate, then restore the flag and calculate again.
Imports System.Xml.Serialization
Imports AkWarmEnergyLibraryEntities
Imports DataAttributes
Imports DataAttributes.DAMath
Imports DataAttributes.Utilities
Imports System.Xml


''' <summary>
''' Each XmlInclude names a concrete subclass so XmlSerializer can write and read components held
''' through this abstract base type; a new subclass needs its own entry here or serialization
''' through the base type will fail for it.
''' </summary>
<Serializable(), XmlInclude(GetType(Sh_AboveWall)), XmlInclude(GetType(Sh_BelowWall)), XmlInclude(GetType(Sh_ExternalDoor)), _
	XmlInclude(GetType(Sh_GarageDoor)), XmlInclude(GetType(Sh_Window)), XmlInclude(GetType(Sh_CeilingAttic)), XmlInclude(GetType(Sh_CeilingCathedral)), _
	XmlInclude(GetType(Sh_AboveFloor)), XmlInclude(GetType(Sh_BelowFloorPerim)), XmlInclude(GetType(Sh_BelowFloorCenter))> _
Public MustInherit Class ShellComponent
	Inherits SmartObject
	Implements IImprovement
	Implements IHasLibraryImprovementCosts

	''' <summary>
	''' Which side of the component is being conditioned; the Cool member is shown to users as
	''' "Garage".
	''' </summary>
	Public Enum IndoorTemp
		<EnumDescription("Living Space")> Living_Space	'ALSO USED BY HPXML
		<EnumDescription("Garage")> Cool	'ALSO USED BY HPXML (unconditioned space)
	End Enum

	Public Enum FramingType
		Standard
		Advanced
	End Enum

	Public Enum LeakageAmount 'ALSO USED BY HPXML
		Tight
		Average
		Leaky
	End Enum

	''' <summary>
	''' Besides selecting the subclass cast in ExistingSysDescription, the numeric value of each
	''' member is passed as the ID of a ShellType library record in Location, so members should keep
	''' their positions.
	''' </summary>
	Public Enum ShellCompType
		<EnumDescription("Above Grade Wall")> Above_grade_Wall
		<EnumDescription("Below Grade Wall")> Below_grade_Wall
		<EnumDescription("Exterior Door")> External_Door
		<EnumDescription("Garage Door")> Garage_Door
		<EnumDescription("Window")> Window
		<EnumDescription("Ceiling with Attic")> Ceiling_with_Attic
		<EnumDescription("Cathedral Ceiling")> Cathedral_Ceiling
		<EnumDescription("Above Grade Floor")> Above_grade_Floor
		<EnumDescription("Below Grade Floor Perimeter")> Below_grade_Floor_Perimeter
		<EnumDescription("Below Grade Floor Center")> Below_grade_Floor_Center
	End Enum

	Public MustOverride Property CompTypeID As ShellCompType
	Public MustOverride ReadOnly Property ShellCateg As ShellComponentList.ShellCategory
	Public MustOverride ReadOnly Property UAcateg As ShellComponentList.UAcategory
	Public MustOverride ReadOnly Property NetToGrossCateg As ShellComponentList.NetToGrossCategory
	''' <summary>
	''' When True, UA corrects TotalR for the difference between the outside air film at the actual
	''' wind speed and at 15.
	''' </summary>
	Protected MustOverride ReadOnly Property RisAffectedByWind() As Boolean

	''' <summary>
	''' Each subclass adds its own area into the summary keyed by indoor temperature and area
	''' category.
	''' </summary>
	Public MustOverride Sub AddToAreaSummary(summary As SingleDictionary2Key(Of ShellComponent.IndoorTemp, ShellComponentList.AreaCategory))
	''' <summary>
	''' Called by Calculate before any upgrade is applied; it must leave mComp1R and mTotalR set for
	''' the existing construction, because ApplyImprovement builds on Comp1R.
	''' </summary>
	Protected MustOverride Sub UpdateRvalues()
	''' <summary>
	''' Each subclass writes its own element into the HPXML enclosure passed by reference.
	''' </summary>
	Public MustOverride Sub AddToHPXML(ByRef Enclosure As HPXML.Enclosure)

	Protected Sub New()
	End Sub

	''' <summary>
	''' Numeric identifier of the component; nothing in this class reads it.
	''' </summary>
	Private mID As Short = 0
	Public Property ID() As Short
		Get
			Return mID
		End Get
		Set(ByVal Value As Short)
			mID = Value
		End Set
	End Property


	''' <summary>
	''' Defaults to "House"; the validation attribute rejects an empty name.
	''' </summary>
	Private mIDname As String = "House"
	<NotZeroLengthAttribute([Message]:="Please Enter an ID Name for this Component.")> Public Property IDname() As String
		Get
			Return mIDname
		End Get
		Set(ByVal Value As String)
			mIDname = Value
		End Set
	End Property

	''' <summary>
	''' Spaces become underscores first, then XmlConvert.EncodeName escapes any remaining characters
	''' not allowed in an XML name, so "Main Wall" becomes "Main_Wall".
	''' </summary>
	Protected ReadOnly Property IDname_for_XML As String
		Get
			Return System.Xml.XmlConvert.EncodeName(Me.IDname.Replace(" ", "_"))
		End Get
	End Property

	Private mTemp As ShellComponent.IndoorTemp = ShellComponent.IndoorTemp.Living_Space
	Public Property Temp() As ShellComponent.IndoorTemp
		Get
			Return mTemp
		End Get
		Set(ByVal Value As ShellComponent.IndoorTemp)
			mTemp = Value
		End Set
	End Property

	''' <summary>
	''' Area is entered as an arithmetic expression; GrossArea uses its evaluated Value and
	''' ValidateData inspects its Subtotals text.
	''' </summary>
	Private mSize As New ArithExpression
	Public Property Size() As ArithExpression
		Get
			Return mSize
		End Get
		Set(ByVal Value As ArithExpression)
			mSize = Value
		End Set
	End Property


	Private mShape As New AreaCalculatorShape
	Public Property Shape As AreaCalculatorShape
		Get
			Return mShape
		End Get
		Set(ByVal Value As AreaCalculatorShape)
			mShape = Value
		End Set
	End Property

	''' <summary>
	''' ExistingSysDescription reports the quality only when it differs from OK.
	''' </summary>
	Private mInsulQuality As EnergyUtil.InsulationQuality = EnergyUtil.InsulationQuality.OK
	Public Property InsulQuality As EnergyUtil.InsulationQuality
		Get
			Return mInsulQuality
		End Get
		Set(value As EnergyUtil.InsulationQuality)
			mInsulQuality = value
		End Set
	End Property

	''' <summary>
	''' When True, Calculate leaves the R-values alone, so values pushed in through SetComp1R,
	''' SetComp2R and SetTotalR survive recalculation and no upgrade is layered on.
	''' </summary>
	Private mRvaluesManuallySet As Boolean = False
	Public Property RvaluesManuallySet As Boolean
		Get
			Return mRvaluesManuallySet
		End Get
		Set(value As Boolean)
			mRvaluesManuallySet = value
		End Set
	End Property

	''' <summary>
	''' User inputs for the upgrade: the library upgrade ID, cost adjustments, DIY flag, excluded
	''' levels, location override, note and boilerplate.
	''' </summary>
	Private mShellImprovement As New ImprovementInputs
	Public Property ShellImprovement As ImprovementInputs
		Get
			Return mShellImprovement
		End Get
		Set(value As ImprovementInputs)
			mShellImprovement = value
		End Set
	End Property

	''' <summary>
	''' Below-grade walls skip the area check entirely; for the rest, an expression whose subtotal
	''' text contains "error" in any case is reported first, and only a parsable expression is then
	''' checked for a positive area, so 0 or a negative result is rejected.
	''' </summary>
	<CheckDataAttribute()> _
	Public Sub ValidateData(msgs As MessageList)

		If Me.CompTypeID = ShellComponent.ShellCompType.Below_grade_Wall Then Exit Sub
		If Me.Size.Subtotals.ToLower.Contains("error") Then
			msgs.AddMessage("Size", "Please enter a valid expression for the area of this component.", True, ValidationMessage.SeverityLevel.Error)
		ElseIf Me.Size.Value <= 0 Then
			msgs.AddMessage("Size", "Please enter the area of the shell component.", True, ValidationMessage.SeverityLevel.Error)
		End If
	End Sub


	'WHOLE COMPONENT AREAS
	Public Overridable ReadOnly Property GrossArea As Single
		Get
			' Subclasses built from several parts override this; the base simply evaluates the
			' size expression.
			Return Size.Value	'Area of the component including windows and doors, etc.
			'there are also composite components like Ceiling with Attic.
		End Get
	End Property


	''' <summary>
	''' Stays 1 unless a trade-off calculation sets it, so NetArea equals GrossArea by default.
	''' </summary>
	Protected mNetToGrossMult As Single = 1
	' Set by shell component list during trade-off calculations
	' used in Shell list summaries
	Public Sub SetNetToGrossMult(ntg As Single)
		' Stores the multiplier without recalculating; Output keeps the old NetArea until
		' Calculate runs again.
		mNetToGrossMult = ntg
	End Sub

	''' <summary>
	''' For example, a gross area of 200 with a multiplier of 0.85 gives a net area of 170, which
	''' UA, InitialCost and MaintenanceCost all use.
	''' </summary>
	Public Overridable ReadOnly Property NetArea As Single
		Get
			' If the component was never associated with the ShellComponent List 
			' or if the calculation is not a trade-off calculation, mNetToGrossMult = 1.
			Return Me.GrossArea * mNetToGrossMult  'Net Imrpovement Area
		End Get
	End Property

	''' <summary>
	''' The base has no solar gain; window subclasses override this, and Calculate stores the value
	''' at a wind speed of 15.
	''' </summary>
	Public Overridable Function SHGC(ByVal windspeed As Single) As Single
		Return 0.0
	End Function

	''' <summary>
	''' -99 is the "not supplied" marker; because CInt rounds, any multiplier that rounds to -99 is
	''' treated as missing and the stored multiplier is kept.
	''' </summary>
	Public Sub Calculate(Optional NetToGrossMult As Single = -99)

		' Intended only to be called by a Shell comp list during
		' trade off calculations.
		If CInt(NetToGrossMult) <> -99 Then
			Me.mNetToGrossMult = NetToGrossMult
		End If

		' The library record is fetched again only when the upgrade ID has changed since the last
		' fetch; _currentShellImpID starts at -9, which forces the first call to fetch.
		If Me.ShellImprovement.ImproveID <> _currentShellImpID Then
			_currentShellImpID = Me.ShellImprovement.ImproveID
			RetrieveShellImprovementInfo()
		End If

		' The order matters: UpdateRvalues must run first so ApplyImprovement starts from the
		' existing construction; running ApplyImprovement twice without it would add the upgrade
		' R-value twice in Add mode.
		If Not RvaluesManuallySet Then
			UpdateRvalues()
			If Applied Then
				ApplyImprovement()
			End If
		End If


		' save results for access by other outside objects
		Output.GrossArea = GrossArea
		' Output is a snapshot taken at the end of each Calculate, for callers outside the
		' component.
		Output.NetArea = NetArea
		Output.Comp1R = Comp1R
		Output.Comp2R = Comp2R
		Output.TotalR = TotalR
		Output.SHGC = SHGC(15)

	End Sub

	Public ReadOnly Property Comp1R As Single
		Get
			Return mComp1R

		End Get
	End Property

	''' <summary>
	''' Only writes the field; TotalR is not refreshed until UpdateTotalR or SetTotalR runs.
	''' </summary>
	Public Sub SetComp1R(ByVal Rvalue As Single)
		mComp1R = Rvalue
	End Sub

	Public ReadOnly Property Comp2R As Single
		Get
			Return mComp2R
		End Get
	End Property

	Public Sub SetComp2R(ByVal Rvalue As Single)
		mComp2R = Rvalue
	End Sub

	'TOTAL R VALUE
	Public ReadOnly Property TotalR As Single
		Get
			Return mTotalR
		End Get
	End Property

	Public Sub SetTotalR(ByVal Rvalue As Single)
		mTotalR = Rvalue
	End Sub

	''' <summary>
	''' The base treats the first component R-value as the whole assembly; subclasses with several
	''' layers or sections override this to combine them.
	''' </summary>
	Public Overridable Sub UpdateTotalR()
		mTotalR = mComp1R
	End Sub


	'OTHER INFORMATION IN MODEL
	Public ReadOnly Property CompInsulationR As Single
		Get
			' Falls back to Comp1R when no separate insulation-only R-value was set.
			If mCompInsulationR.HasValue Then
				Return mCompInsulationR.Value
			Else
				Return mComp1R
			End If
		End Get
	End Property

	''' <summary>
	''' Conductance is net area divided by effective R. With a net area of 100 and TotalR 20 on a
	''' component not affected by wind, UA is 5. At a wind speed of 15 the adjustment is zero, since
	''' both film terms are evaluated at 15.
	''' </summary>
	Public ReadOnly Property UA(ByVal SurfaceWind As Single) As Single
		Get
			Dim windAdjustment As Single = 0.0
			If Me.RisAffectedByWind Then windAdjustment = MovingAirFilmR(SurfaceWind) - MovingAirFilmR(15)
			Return Me.NetArea / (Me.TotalR + windAdjustment)
		End Get
	End Property

	''' <summary>
	''' Overridable so subclasses can report only the part of UA that goes to outside air.
	''' </summary>
	Public Overridable Function UAair(ByVal SurfaceWind As Single) As Single
		Return Me.UA(SurfaceWind)
	End Function

	Public ReadOnly Property UAground(ByVal SurfaceWind As Single) As Single
		Get
			' Zero unless a subclass overrides UAair; whatever UAair leaves out of UA is counted
			' as loss to the ground.
			Return UA(SurfaceWind) - UAair(SurfaceWind)
		End Get
	End Property


	''' <summary>
	''' Maps the component type to a short key for boilerplate text; both below-grade floor types
	''' share "blwfloor", and any value not listed yields "none".
	''' </summary>
	Public ReadOnly Property BoilerplateCategory As String
		Get
			Dim type As ShellComponent.ShellCompType = Me.CompTypeID
			Dim cat As String
			Select Case type
				Case ShellComponent.ShellCompType.Ceiling_with_Attic
					cat = "attic"
				Case ShellComponent.ShellCompType.Cathedral_Ceiling
					cat = "cathedral"
				Case ShellComponent.ShellCompType.External_Door
					cat = "extdoor"
				Case ShellComponent.ShellCompType.Garage_Door
					cat = "gardoor"
				Case ShellComponent.ShellCompType.Above_grade_Floor
					cat = "abvfloor"
				Case ShellComponent.ShellCompType.Below_grade_Floor_Center, ShellComponent.ShellCompType.Below_grade_Floor_Perimeter
					cat = "blwfloor"
				Case ShellComponent.ShellCompType.Above_grade_Wall
					cat = "abvwall"
				Case ShellComponent.ShellCompType.Below_grade_Wall
					cat = "blwwall"
				Case ShellComponent.ShellCompType.Window
					cat = "window"
				Case Else
					cat = "none"
			End Select
			Return cat
		End Get
	End Property

#Region "IImprovement and IHasLibraryImprovementCosts Implementation"

	''' <summary>
	''' Upgrade ID the cached record was loaded for; -9 until the first load.
	''' </summary>
	Private _currentShellImpID As Integer = -9
	''' <summary>
	''' Cached library upgrade with its levels filled; Nothing when no upgrade is chosen or the
	''' library has no record for the ID.
	''' </summary>
	Protected _shellImprovementLibRec As ShellImprovement = Nothing


	Private Sub RetrieveShellImprovementInfo()

		' A none-or-missing ID clears the cache, so every cost member then returns its default.
		If Constants.NoneOrMissing(_currentShellImpID) Then
			_shellImprovementLibRec = Nothing
			Return
		End If

		_shellImprovementLibRec = EnergyLibrary.GetEnergyLibraryObject(Of ShellImprovement)(_currentShellImpID)
		If _shellImprovementLibRec IsNot Nothing Then
			' Levels are filled and the selected level is later changed on the object returned by
			' Clone, not on the record the library handed back.
			_shellImprovementLibRec = DirectCast(_shellImprovementLibRec.Clone(), ShellImprovement)
			_shellImprovementLibRec.FillLevels(EnergyLibrary.GetEnergyLibraryObjectAll(Of ShellImprovementLevel)())
		End If
	End Sub

	Private _ImprovementApplied As Boolean = False

	Protected Overridable Sub ApplyImprovement()
		' AddOrReplace = 1 means the level R-value is added to the existing one; any other value
		' replaces it. With Comp1R 19 and a level of R-30, Add gives 49 and Replace gives 30.
		' TotalR is then rebuilt from the new Comp1R.
		Dim AddR As Boolean? = _shellImprovementLibRec.AddOrReplace = 1 ' Add=1
		If AddR Then
			SetComp1R(Comp1R + _shellImprovementLibRec.SelectedLevel.RValue)
		Else
			SetComp1R(_shellImprovementLibRec.SelectedLevel.RValue)
		End If
		UpdateTotalR()
	End Sub

	Public Function Available() As Boolean Implements IImprovement.Available
		' True whenever the user has chosen an upgrade ID, even before the library record has been
		' loaded.
		Return Not Constants.NoneOrMissing(Me.ShellImprovement.ImproveID)
	End Function

	''' <summary>
	''' Not serialized, so a loaded component always starts with the upgrade not applied.
	''' </summary>
	<XmlIgnore()> _
	Public Property Applied() As Boolean Implements IImprovement.Applied
		Get
			Return _ImprovementApplied
		End Get
		Set(value As Boolean)
			_ImprovementApplied = value
		End Set
	End Property

	Public Function Description() As String Implements IImprovement.Description
		If _shellImprovementLibRec IsNot Nothing Then
			Return _shellImprovementLibRec.Description
		End If
		Return ""
	End Function

	Public Function GetAddOrReplace() As Short?
		' Without a loaded record the result is 0, which ApplyImprovement's test would treat as
		' Replace.
		If _shellImprovementLibRec IsNot Nothing Then Return _shellImprovementLibRec.AddOrReplace
		Return 0S
	End Function

	' Category and SubCategory used for organizing. 
	' This combination of cat/subCat should uniquely identify the object.
	Public Function Category() As ImprovementItemResults.ImproveCategory Implements IImprovement.Category
		' Every shell component reports the Shell category; SubCategory then tells the subclasses
		' apart.
		Return ImprovementItemResults.ImproveCategory.Shell
	End Function

	Public Function SubCategory() As String Implements IImprovement.SubCategory
		' Drops the first three characters of the runtime type name, so Sh_AboveWall gives
		' "AboveWall"; this assumes every subclass name carries a three-character prefix.
		Return TypeName(Me).Substring(3)
	End Function

	'EXISTING CONDITIONS
	'Could be in Review Section
	Public Function ExistingSysDescription() As String Implements IImprovement.ExistingSysDescription
		' The description must show the existing construction, so Applied is cleared and the
		' component recalculated before TotalR and SHGC are read; afterwards the flag is restored
		' and Calculate runs again so R-values and Output match the caller's state.
		Dim desc As String = ""

		'Use Existing Not Improvement
		Dim appliedHold As Boolean = Applied
		Applied = False
		Calculate()

		Select Case CompTypeID
			Case ShellComponent.ShellCompType.Above_grade_Floor
				' Each branch casts Me to the subclass matching CompTypeID, so a subclass must
				' report its own type ID or the cast fails.
				Dim flr As Sh_AboveFloor = DirectCast(Me, Sh_AboveFloor)

				If flr.FrameType = ShellComponent.FramingType.Standard Then
					AppendPropertyText(desc, "Framing Type", "2 x Lumber")
				Else
					AppendPropertyText(desc, "Framing Type", "I-Joist (TJI)")
				End If

				AppendPropertyText(desc, "Insulating Sheathing", GetInsulationDescription(flr.InsulSheathing), IndentLevel:=3)
				AppendPropertyText(desc, "Top Insulation Layer", GetInsulationDescription(flr.InsideInsul), IndentLevel:=3)
				AppendPropertyText(desc, "Bottom Insulation Layer", GetInsulationDescription(flr.OutsideInsul), IndentLevel:=3)

				If flr.InsulQuality <> EnergyUtil.InsulationQuality.OK Then
					AppendPropertyText(desc, "Insulation Quality", GetEnumDescription(flr.InsulQuality))
				End If
			Case ShellComponent.ShellCompType.Above_grade_Wall
				Dim awall As Sh_AboveWall = DirectCast(Me, Sh_AboveWall)
				' Which layers are listed depends on the wall type; log walls show only the
				' diameter, and Other shows only the library construction name.
				AppendPropertyText(desc, "Wall Type", GetEnumDescription(awall.WallType))

				Select Case awall.WallType
					Case Sh_AboveWall.AboveWallType.Double_Wall
						AppendPropertyText(desc, "Siding Configuration", GetEnumDescription(awall.SidingConfig))
						AppendPropertyText(desc, "Insul. Sheathing", GetInsulationDescription(awall.InsulSheathing))
						AppendPropertyText(desc, "Structural Wall", LookupLibraryValue(awall.MainWall.FrameType, "Framing", "Name") & ", " & awall.MainWall.Spacing & " inches on center")
						' An empty caption adds the insulation line with no label beneath the
						' framing line.
						AppendPropertyText(desc, "", GetInsulationDescription(awall.MainWall.Insulation), "", 4)
						AppendPropertyText(desc, "Middle Layer", GetInsulationDescription(awall.MidWall))
						AppendPropertyText(desc, "Other Wall", LookupLibraryValue(awall.OtherWall.FrameType, "Framing", "Name"))
						AppendPropertyText(desc, "", GetInsulationDescription(awall.OtherWall.Insulation), "", 4)

						AppendPropertyText(desc, "Window and door headers", If(awall.HasHeaderInsul, "Insulated", "Not Insulated"))
					Case Sh_AboveWall.AboveWallType.Log
						AppendPropertyText(desc, "Log Diameter", awall.LogDiameter & " inches")
					Case Sh_AboveWall.AboveWallType.Other
						AppendPropertyText(desc, "Wall Construction", LookupLibraryValue(awall.OtherID, "OtherAboveWall", "Name"))
					Case Sh_AboveWall.AboveWallType.Single_Stud
						AppendPropertyText(desc, "Siding Configuration", GetEnumDescription(awall.SidingConfig))
						AppendPropertyText(desc, "Insul. Sheathing", GetInsulationDescription(awall.InsulSheathing))
						AppendPropertyText(desc, "Structural Wall", LookupLibraryValue(awall.MainWall.FrameType, "Framing", "Name") & ", " & awall.MainWall.Spacing & " inches on center")
						AppendPropertyText(desc, "", GetInsulationDescription(awall.MainWall.Insulation), "", 4)
						AppendPropertyText(desc, "Window and door headers", If(awall.HasHeaderInsul, "Insulated", "Not Insulated"))
					Case Sh_AboveWall.AboveWallType.Standoff
						AppendPropertyText(desc, "Siding Configuration", GetEnumDescription(awall.SidingConfig))
						AppendPropertyText(desc, "Insul. Sheathing", GetInsulationDescription(awall.InsulSheathing))
						AppendPropertyText(desc, "Structural Wall", LookupLibraryValue(awall.MainWall.FrameType, "Framing", "Name") & ", " & awall.MainWall.Spacing & " inches on center")
						AppendPropertyText(desc, "", GetInsulationDescription(awall.MainWall.Insulation), "", 4)
						AppendPropertyText(desc, "Stand-Off Wall", LookupLibraryValue(awall.OtherWall.FrameType, "Framing", "Name"))
						AppendPropertyText(desc, "", GetInsulationDescription(awall.OtherWall.Insulation), "", 4)
						AppendPropertyText(desc, "Window and door headers", If(awall.HasHeaderInsul, "Insulated", "Not Insulated"))
					Case Sh_AboveWall.AboveWallType.Strapped_Log
						AppendPropertyText(desc, "Log Diameter", awall.LogDiameter & " inches")
						AppendPropertyText(desc, "Furring Layer", LookupLibraryValue(awall.OtherWall.FrameType, "Framing", "Name"))
						AppendPropertyText(desc, "", GetInsulationDescription(awall.OtherWall.Insulation), "", 4)
					Case Sh_AboveWall.AboveWallType.Strapped_Stud
						AppendPropertyText(desc, "Siding Configuration", GetEnumDescription(awall.SidingConfig))
						AppendPropertyText(desc, "Insul. Sheathing", GetInsulationDescription(awall.InsulSheathing))
						AppendPropertyText(desc, "Structural Wall", LookupLibraryValue(awall.MainWall.FrameType, "Framing", "Name") & ", " & awall.MainWall.Spacing & " inches on center")
						AppendPropertyText(desc, "", GetInsulationDescription(awall.MainWall.Insulation), "", 4)
						AppendPropertyText(desc, "Furring Layer", LookupLibraryValue(awall.OtherWall.FrameType, "Framing", "Name"))
						AppendPropertyText(desc, "", GetInsulationDescription(awall.OtherWall.Insulation), "", 4)
						AppendPropertyText(desc, "Window and door headers", If(awall.HasHeaderInsul, "Insulated", "Not Insulated"))
					Case Sh_AboveWall.AboveWallType.Stressed_Skin_Panel
						AppendPropertyText(desc, "Siding Configuration", GetEnumDescription(awall.SidingConfig))
						AppendPropertyText(desc, "Panel Insulation", GetInsulationDescription(awall.InsulSheathing))
					Case Sh_AboveWall.AboveWallType.Masonry
						AppendPropertyText(desc, "Siding Configuration", GetEnumDescription(awall.SidingConfig))
						AppendPropertyText(desc, "Outside Insul. Sheathing", GetInsulationDescription(awall.InsulSheathing))
						AppendPropertyText(desc, "Masonry Wall", LookupLibraryValue(awall.Masonry, "Masonry", "Name"))
						AppendPropertyText(desc, "Inside Insul. Sheathing", GetInsulationDescription(awall.InsideInsulSheathing))
						AppendPropertyText(desc, "Furring Layer", LookupLibraryValue(awall.OtherWall.FrameType, "Framing", "Name"))
						AppendPropertyText(desc, "", GetInsulationDescription(awall.OtherWall.Insulation), "", 4)
				End Select

				If awall.InsulQuality <> EnergyUtil.InsulationQuality.OK Then
					AppendPropertyText(desc, "Insulation Quality", GetEnumDescription(awall.InsulQuality))
				End If
			Case ShellComponent.ShellCompType.Below_grade_Floor_Center
				Dim Bflr As Sh_BelowFloorCenter = DirectCast(Me, Sh_BelowFloorCenter)
				AppendPropertyText(desc, "Center Insulation", GetInsulationDescription(Bflr.Insul), "")
				If Bflr.InsulQuality <> EnergyUtil.InsulationQuality.OK Then
					AppendPropertyText(desc, "Insulation Quality", GetEnumDescription(Bflr.InsulQuality))
				End If

			Case ShellComponent.ShellCompType.Below_grade_Floor_Perimeter
				Dim Pflr As Sh_BelowFloorPerim = DirectCast(Me, Sh_BelowFloorPerim)

				AppendPropertyText(desc, "Insulation for 0' to 2' Perimeter", GetInsulationDescription(Pflr.Insul_0to2), "")
				AppendPropertyText(desc, "Insulation for 2' to 4' Perimeter", GetInsulationDescription(Pflr.Insul_2to4), "")
				If Pflr.InsulQuality <> EnergyUtil.InsulationQuality.OK Then
					AppendPropertyText(desc, "Insulation Quality", GetEnumDescription(Pflr.InsulQuality))
				End If


			Case ShellComponent.ShellCompType.Below_grade_Wall
				Dim bwall As Sh_BelowWall = DirectCast(Me, Sh_BelowWall)
				AppendPropertyText(desc, "Wall Type", GetEnumDescription(bwall.WallType))
				AppendPropertyText(desc, "Insul. Sheathing", GetInsulationDescription(bwall.InsulSheathing))
				' Masonry appears for both masonry types, and the framed section for all-weather
				' wood and strapped masonry, so strapped masonry lists both.
				If bwall.WallType = Sh_BelowWall.BelowWallType.Masonry Or bwall.WallType = Sh_BelowWall.BelowWallType.Strapped_Masonry Then
					AppendPropertyText(desc, "Masonry Wall", LookupLibraryValue(bwall.Masonry, "Masonry", "Name"))
				End If
				If bwall.WallType = Sh_BelowWall.BelowWallType.All_Weather_Wood Or bwall.WallType = Sh_BelowWall.BelowWallType.Strapped_Masonry Then
					AppendPropertyText(desc, "Framed Wall", LookupLibraryValue(bwall.FrameSection.FrameType, "Framing", "Name") & ", " & bwall.FrameSection.Spacing & """ on center")
					AppendPropertyText(desc, "", GetInsulationDescription(bwall.FrameSection.Insulation), "", 4)
				End If
				If bwall.InsulQuality <> EnergyUtil.InsulationQuality.OK Then
					AppendPropertyText(desc, "Insulation Quality", GetEnumDescription(bwall.InsulQuality))
				End If
			Case ShellComponent.ShellCompType.Cathedral_Ceiling
				Dim ccei As Sh_CeilingCathedral = DirectCast(Me, Sh_CeilingCathedral)
				If ccei.FrameType = ShellComponent.FramingType.Standard Then
					AppendPropertyText(desc, "Framing Type", "Standard")
				Else
					AppendPropertyText(desc, "Framing Type", "I-Beam (TJI)")
				End If
				AppendPropertyText(desc, "Framing Spacing", ccei.FrameSpacing & " inches")

				AppendPropertyText(desc, "Insulated Sheathing", GetInsulationDescription(ccei.InsulSheathing))
				AppendPropertyText(desc, "Bottom Insulation Layer", GetInsulationDescription(ccei.InsideInsul))
				AppendPropertyText(desc, "Top Insulation Layer", GetInsulationDescription(ccei.OutsideInsul))

				If ccei.InsulQuality <> EnergyUtil.InsulationQuality.OK Then
					AppendPropertyText(desc, "Insulation Quality", GetEnumDescription(ccei.InsulQuality))
				End If


			Case ShellComponent.ShellCompType.Ceiling_with_Attic
				Dim acei As Sh_CeilingAttic = DirectCast(Me, Sh_CeilingAttic)
				If acei.FrameType = ShellComponent.FramingType.Standard Then
					AppendPropertyText(desc, "Framing Type", "Standard")
				Else
					AppendPropertyText(desc, "Framing Type", "Energy Truss")
				End If
				AppendPropertyText(desc, "Framing Spacing", acei.FrameSpacing & " inches")
				AppendPropertyText(desc, "Insulated Sheathing", GetInsulationDescription(acei.InsulSheathing))
				AppendPropertyText(desc, "Bottom Insulation Layer", GetInsulationDescription(acei.InsideInsul))
				AppendPropertyText(desc, "Top Insulation Layer", GetInsulationDescription(acei.OutsideInsul))

				If acei.InsulQuality <> EnergyUtil.InsulationQuality.OK Then
					AppendPropertyText(desc, "Insulation Quality", GetEnumDescription(acei.InsulQuality))
				End If

			Case ShellComponent.ShellCompType.External_Door
				Dim extDoor As Sh_ExternalDoor = DirectCast(Me, Sh_ExternalDoor)
				AppendPropertyText(desc, "Door Type", LookupLibraryValue(extDoor.DoorID, "Door", "Name"))
			Case ShellComponent.ShellCompType.Garage_Door
				Dim gdoor As Sh_GarageDoor = DirectCast(Me, Sh_GarageDoor)
				AppendPropertyText(desc, "Door Type", LookupLibraryValue(gdoor.DoorID, "Door", "Name"))
				AppendPropertyText(desc, "Insulating Blanket", If(gdoor.InsulBlanket, "Installed", "None"))
			Case ShellComponent.ShellCompType.Window
				Dim win As Sh_Window = DirectCast(Me, Sh_Window)
				AppendPropertyText(desc, "Glass", LookupLibraryValue(win.GlassID, "WindowGlass", "Name"))
				' A certified U-value above zero replaces the frame, gap and gas details;
				' otherwise the modeled U is 1 / TotalR, so TotalR 2.5 shows 0.40, and a zero
				' TotalR skips that line.
				If win.CertifiedUValue > 0 Then
					AppendPropertyText(desc, "Certified U-Value", win.CertifiedUValue, "0.00")
				Else
					AppendPropertyText(desc, "Frame", LookupLibraryValue(win.FrameID, "WindowFrame", "Name"))
					AppendPropertyText(desc, "Spacing Between Layers", GetEnumDescription(win.Gap))
					AppendPropertyText(desc, "Gas Fill Type", GetEnumDescription(win.Gas))
					If win.TotalR <> 0 Then
						AppendPropertyText(desc, "Modeled U-Value", 1 / win.TotalR, "0.00")
					End If
				End If
				If win.CertSHGC > 0 Then
					AppendPropertyText(desc, "Certified SHGC", win.CertSHGC, "0.000")
				End If
				AppendPropertyText(desc, "Solar Heat Gain Coefficient including Window Coverings", win.SHGC(15), "0.00")
		End Select
		' Windows are described by U-value and SHGC above, so only the other types get a modeled
		' R-value.
		If Me.CompTypeID <> ShellComponent.ShellCompType.Window Then
			AppendPropertyText(desc, "Modeled R-Value", Me.TotalR, "##0.#")
		End If

		'Restore Applied Status
		Applied = appliedHold
		Calculate()
		Return desc
	End Function

	Protected Sub AppendPropertyText(ByRef OriginalText As String, ByVal Caption As String,
			 ByVal Value As Object, Optional FormatString As String = "",
			 Optional ByVal IndentLevel As Short = 0, Optional ByVal NewlineAfter As Boolean = True)
		' Nothing is appended for a value that is Nothing or converts to an empty string, which
		' lets lookups that return "" drop a whole line, caption included.
		If Value Is Nothing OrElse Value.ToString = "" Then Exit Sub

		Dim sb As New System.Text.StringBuilder(OriginalText)
		If Caption <> "" Then sb.Append(Caption & ": ")
		If FormatString <> "" Then
			' Numbers are formatted with the VB Format pattern when one is given, for example 0.4
			' with "0.00" gives "0.40".
			sb.Append(Format(Value, FormatString))
		Else
			sb.Append(Value.ToString)
		End If
		If NewlineAfter Then sb.AppendLine()
		OriginalText = sb.ToString
	End Sub


	''' <summary>
	''' When the library has no value, ID -9 reads as "None", ID -99 as "" (so AppendPropertyText
	''' drops the line), and any other ID as "[Error]".
	''' </summary>
	Public Function LookupLibraryValue(ByVal ID As Long, ByVal LibraryClassName As String, ByVal FieldName As String) As String
		Dim retval = EnergyLibrary.LookupEnergyLibraryValue(LibraryClassName, ID, FieldName)
		If retval Is Nothing Then
			If ID = -9L Then Return "None"
			If ID = -99L Then Return ""
			Return "[Error]"
		Else
			Return CType(retval, String)
		End If
	End Function


	Private Function GetInsulationDescription(ByVal theInsulation As InsulLayer) As String

		' A thickness of -99 is left out; a name of "None" or "" also drops the thickness, so only
		' real insulation prints as "name, 3.5 inches".
		Dim ret As String = LookupLibraryValue(theInsulation.InsulID, "Insulation", "Name")
		Dim Thickness As String = If(theInsulation.Thickness <> -99.0F, ", " & theInsulation.Thickness & " inches", "")

		If ret = "None" Or ret = "" Then Thickness = ""
		ret = ret & Thickness
		Return ret
	End Function


	''' <summary>
	''' Cost per unit area is interpolated between the level's low and high cost for the city cost
	''' level, scaled by the percent adjustment and DIY factor, shifted by the absolute adjustment,
	''' then multiplied by net area.
	''' </summary>
	Public Function InitialCost(ByVal CityCostLevel As Integer) As Single Implements IImprovement.InitialCost
		If _shellImprovementLibRec IsNot Nothing Then
			Dim improve As ShellImprovement = _shellImprovementLibRec
			If improve.SelectedLevel Is Nothing Then Return 0.0

			Dim level As ShellImprovementLevel = improve.SelectedLevel
			Dim diyAdj As Single
			' DIYAdjustment is added to 1, so -0.3 gives a factor of 0.7; a null adjustment gives
			' 1.
			If Me.ShellImprovement.DIYcost Then
				diyAdj = 1.0 + ChgNull(level.DIYAdjustment, 0.0F)
			Else
				diyAdj = 1.0F
			End If

			Dim CostAdj As Single = CSng(1 + Me.ShellImprovement.CostAdj / 100.0)
			Dim ret As Single = InterpolatedCost(level.LowCost.Value, level.HighCost.Value, CityCostLevel)
			' For example, unit cost 2.0, CostAdj 10 (factor 1.1), DIY factor 0.7, absolute
			' adjustment 0.5 and net area 100 give (2.0 * 1.1 * 0.7 + 0.5) * 100 = 204.
			ret = (ret * CostAdj * diyAdj + Me.ShellImprovement.CostAdjAbsolute) * Me.NetArea


			' Perimeter locations 1 and 2 halve the cost, so the 204 above becomes 102.
			If improve.PerimInsulLocation = 1 Or improve.PerimInsulLocation = 2 Then
				ret = CSng(ret * 0.5)
			End If

			Return ret
		End If
		Return 0.0
	End Function

	Public Function MaintenanceCost(CityCostLevel As Integer) As Single Implements IImprovement.MaintenanceCost
		If _shellImprovementLibRec Is Nothing OrElse _shellImprovementLibRec.SelectedLevel Is Nothing Then Return 0.0
		Dim diyAdj As Single
		If Me.ShellImprovement.DIYcost Then
			diyAdj = 1.0 + ChgNull(_shellImprovementLibRec.SelectedLevel.DIYAdjustment, 0.0F)
		Else
			diyAdj = 1.0F
		End If
		' Maintenance is the interpolated unit cost times the DIY factor, net area and maintenance
		' fraction; the percent and absolute cost adjustments are not used here, and a null
		' fraction gives zero.
		Return CSng(InterpolatedCost(_shellImprovementLibRec.SelectedLevel.LowCost.Value, _shellImprovementLibRec.SelectedLevel.HighCost.Value, CityCostLevel) * (diyAdj * Me.NetArea) * ChgNull(_shellImprovementLibRec.SelectedLevel.MaintenanceFraction, 0.0F))
	End Function

	Public Function Life() As Integer Implements IImprovement.Life
		' Defaults to 30 years when no record is loaded or its life is null; the optimizer uses
		' this same life for present-value factors.
		Return CInt(If(_shellImprovementLibRec IsNot Nothing, ChgNull(_shellImprovementLibRec.Life, 30), 30))
	End Function

	Public Function DescriptionFile() As String Implements IImprovement.DescriptionFile
		Return CStr(If(_shellImprovementLibRec IsNot Nothing, ChgNull(_shellImprovementLibRec.DetailedDescription, ""), ""))
	End Function


	Public Function ImproveID() As Short Implements IImprovement.ImproveID
		' -99 stands for no upgrade when no record is loaded.
		Return CShort(If(_shellImprovementLibRec IsNot Nothing, _shellImprovementLibRec.ID, -99S))
	End Function

	Public Function OptimalID() As Short Implements IImprovement.OptimalID
		Return CShort(If(_shellImprovementLibRec IsNot Nothing, If(_shellImprovementLibRec.SelectedLevel IsNot Nothing, _shellImprovementLibRec.SelectedLevel.ID, -99S), -99S))
	End Function


	Public Function Location() As String Implements IImprovement.Location
		' A user-entered location wins; otherwise the library ShellType name for this component
		' type is joined to IDname, for example "<type name>: North Wall".
		If Me.ShellImprovement.Location.Length > 0 Then Return Me.ShellImprovement.Location
		Return EnergyLibrary.GetEnergyLibraryObject(Of ShellType)(Me.CompTypeID).Name & ": " & Me.IDname
	End Function


	Public Function Note() As String Implements IImprovement.Note
		Return Me.ShellImprovement.Note
	End Function

	Public Function SelectedBoilerplate() As List(Of String) Implements IImprovement.SelectedBoilerplate
		Return Me.ShellImprovement.SelectedBoilerplate
	End Function

	''' <summary>
	''' Each level not excluded is tried in turn with Applied forced True, so the candidate level
	''' counts whenever this component is calculated during the whole-building run; the life-cycle
	''' cost is the present-value energy cost plus initial cost plus maintenance times its
	''' present-value factor.
	''' </summary>
	Public Sub OptimizeEfficiencyLevel(energyCalculator As IEnergyCalculator, cityCostLevel As Integer) Implements IImprovement.OptimizeEfficiencyLevel
		Dim applyHold As Boolean = Applied
		Dim bestCost As Single = Single.PositiveInfinity
		Dim currentCost As Single
		Dim bestLevel As ShellImprovementLevel = Nothing

		Applied = True
		For Each level As ShellImprovementLevel In _shellImprovementLibRec.Levels
			If Me.ShellImprovement.ExcludedLevels.Contains(level.ID) Then Continue For

			_shellImprovementLibRec.SelectedLevel = level
			energyCalculator.Calculate()
			currentCost = CSng(energyCalculator.EnergyCostPV(Me.Life()) + Me.InitialCost(cityCostLevel) + Me.MaintenanceCost(cityCostLevel) * MaintenancePVfactor(Me.Life(), 0))

			' Strict less-than keeps the earliest level when two levels cost the same.
			If currentCost < bestCost Then
				bestCost = currentCost
				bestLevel = level
			End If
		Next
		' If every level was excluded, bestLevel stays Nothing and becomes the selection; the
		' caller's Applied flag is then restored and the component recalculated.
		_shellImprovementLibRec.SelectedLevel = bestLevel
		Applied = applyHold
		Me.Calculate()
	End Sub

	Public Function GetLevels(cityCostLevel As Integer) As List(Of EfficiencyLevelInfo) Implements IHasLibraryImprovementCosts.GetLevels
		' Unlike Calculate, this always reloads the library record, so a fresh clone replaces the
		' cached one and any level chosen earlier is lost.
		_currentShellImpID = Me.ShellImprovement.ImproveID
		RetrieveShellImprovementInfo()
		Dim ret As New List(Of EfficiencyLevelInfo)
		If _shellImprovementLibRec Is Nothing Then Return ret

		For Each level As ShellImprovementLevel In _shellImprovementLibRec.Levels
			Dim li As New EfficiencyLevelInfo()
			li.ID = level.ID
			li.DIYadjustment = CSng(ChgNull(level.DIYAdjustment, 0.0))
			li.LevelDescription = level.LevelText
			' Initial cost here is only the interpolated unit cost, without area, cost adjustments
			' or the DIY factor.
			li.InitialCost = InterpolatedCost(level.LowCost.Value, level.HighCost.Value, cityCostLevel)
			' for sorting levels, insulation R values are effectively A values
			li.EfficiencySortKey = level.RValue.Value
			ret.Add(li)
		Next
		' Sorts using EfficiencyLevelInfo's own comparison, which can use EfficiencySortKey.
		ret.Sort()
		Return ret
	End Function

#End Region


#Region "SHELL PROPERTIES"

	''' <summary>
	''' These start at -99 until UpdateRvalues, ApplyImprovement or a setter assigns them.
	''' </summary>
	Protected mComp1R As Single = -99 'R value for the thickest insulation or effective R-Value for entire wall
	Protected mComp2R As Single = -99 'R value for the second thickest insulation layer
	Protected mTotalR As Single = -99 ' Weighted R Value
	''' <summary>
	''' Nullable so CompInsulationR can tell "not set" from zero and fall back to Comp1R.
	''' </summary>
	Protected mCompInsulationR As Single? ' R value for account insulation items, does not include film values
#End Region


	''' <summary>
	''' Filled at the end of each Calculate; it is a new object per component and is never replaced
	''' here.
	''' </summary>
	Public Output As New ShellComponent_out

End Class
