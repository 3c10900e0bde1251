' Estimates a heating distribution system's efficiency from where its ducts or pipes run, whether
' they are insulated and, for forced air, how leaky the ducts are. Calculate looks up a loss
' fraction for each location in a shared table and weights it by the share of the system there and
' by how much of that loss counts as unusable. It then stores one minus the total. A value given
' to SetEfficiency survives Calculate only while EfficManuallySet is true; until either runs,
' Efficiency holds -99.
Imports System.Math
Imports AkWarmCalc.EnergyCalcComm
Imports AkWarmEnergyLibrary
Imports AkWarmCalc.EnergyUtil
Imports AkWarmEnergyLibraryEntities.EnergyLibraryEntities
Imports DataAttributes

<Serializable>
Public Class HtrDistribution
	Inherits SmartObject
	''' <summary>
	''' Standard distribution types
	''' </summary>
       Public Enum DistributionType As Integer
           Missing = -99
           Forced_Air = 1
           Hydronic
           Direct_to_Space
       End Enum
       Public Enum DuctLeakageQuality As Integer
           Tight
           Moderate
           Leaky
       End Enum
       Public Enum DistributionTemperature As Integer
           <EnumDescriptionAttribute(" ")> Unknown = -99
           <EnumDescriptionAttribute("High (> 130° F)")> High_Temp = -98
           <EnumDescriptionAttribute("Low (< 130° F)")> Low_Temp = -97
       End Enum

       Private Const n As String = vbCrLf
	''' <summary>
	''' Each row starts with the key ConductKey builds: the distribution type name, the location
	''' name and True/False for insulated, separated by single spaces. The loss fraction follows, so
	''' the names must match the enum members exactly.
	''' </summary>
	Private Shared conductTblString As String = "Forced_Air Unconditioned_Space True 0.031" & n _
											& "Forced_Air Unconditioned_Space False 0.506" & n _
											& "Forced_Air Semi_Conditioned_Space True 0.024" & n _
											& "Forced_Air Semi_Conditioned_Space False 0.394" & n _
											& "Forced_Air Conditioned_Space True 0.020" & n _
											& "Forced_Air Conditioned_Space False 0.339" & n _
											& "Hydronic Unconditioned_Space True 0.046" & n _
											& "Hydronic Unconditioned_Space False 0.164" & n _
											& "Hydronic Semi_Conditioned_Space True 0.037" & n _
											& "Hydronic Semi_Conditioned_Space False 0.121" & n _
											& "Hydronic Conditioned_Space True 0.033" & n _
                                               & "Hydronic Conditioned_Space False 0.110"

       Private Shared conductLoss As _
		New LookupTable(conductTblString)

       ''' <summary>
       ''' This table differs from the current one only in the three insulated forced-air rows,
       ''' which carry higher losses.
       ''' </summary>
       Private Shared conductTblStringOld As String = "Forced_Air Unconditioned_Space True 0.087" & n _
	        & "Forced_Air Unconditioned_Space False 0.506" & n _
	        & "Forced_Air Semi_Conditioned_Space True 0.067" & n _
	        & "Forced_Air Semi_Conditioned_Space False 0.394" & n _
	        & "Forced_Air Conditioned_Space True 0.057" & n _
	        & "Forced_Air Conditioned_Space False 0.339" & n _
	        & "Hydronic Unconditioned_Space True 0.046" & n _
	        & "Hydronic Unconditioned_Space False 0.164" & n _
	        & "Hydronic Semi_Conditioned_Space True 0.037" & n _
	        & "Hydronic Semi_Conditioned_Space False 0.121" & n _
	        & "Hydronic Conditioned_Space True 0.033" & n _
	        & "Hydronic Conditioned_Space False 0.110"


       Private Shared conductLossOld As _
        New LookupTable(conductTblStringOld)

       ''' <summary>
       ''' This table lists the fraction of heat that is lost by leaky ducts when located in an unconditioned space.
       ''' </summary>
       Private Shared ductLeakFrac As _
		New SingleDictionary(Of DuctLeakageQuality)(New DuctLeakageQuality() _
		    {DuctLeakageQuality.Tight, DuctLeakageQuality.Moderate, DuctLeakageQuality.Leaky}, _
		     New Single() {0.05, 0.15, 0.3})

       ''' <summary>
       ''' Share of a location's loss that counts against efficiency: all of it when unconditioned,
       ''' a fifth when semi-conditioned, none when conditioned.
       ''' </summary>
       Private Shared UnuseableFrac As _
		New SingleDictionary(Of HomeInputs.LocationCondx)(New HomeInputs.LocationCondx() _
		    {HomeInputs.LocationCondx.Unconditioned_Space, HomeInputs.LocationCondx.Semi_Conditioned_Space, HomeInputs.LocationCondx.Conditioned_Space}, _
		     New Single() {1, 0.2, 0.0})

       Public Sub New()
       End Sub


       Public Property DistribType() As DistributionType = DistributionType.Missing
	Public Property SignificantThermalIntertia() As Boolean = False
       ''' <summary>
       ''' Applies to MBH
       ''' </summary>
       ''' <returns></returns>
       Public Property DistribTemperature As DistributionTemperature = DistributionTemperature.Unknown
       Public Property LocationPctUnCondx() As Single = 0.0F
	Public Property LocationPctSemiCondx() As Single = 0.0F
	Public Property InsulatedUnCondx() As Boolean = False
	Public Property InsulatedSemiCondx() As Boolean = False
       Public Property HasDuctworkInGarage As Boolean = False
	Public Property DuctQuality() As DuctLeakageQuality = DuctLeakageQuality.Tight
	Public Property DuctLeakTest() As Single = 0.0F
	Public Property MeetsIECCreducedLeakage() As Boolean = False
	Public Property EfficManuallySet() As Boolean = False

	Public ReadOnly Property Efficiency() As Single
		Get
			Return mEfficiency
		End Get
	End Property
	Private mEfficiency As Single = -99.0F

	Public Sub SetEfficiency(ByVal effic As Single)
		mEfficiency = effic
	End Sub
	Private Shared Function ConductKey(ByVal distribType As DistributionType, ByVal location As HomeInputs.LocationCondx, ByVal insulated As Boolean) As String
		Return String.Format("{0} {1} {2}", distribType, location, insulated)
	End Function

	''' <summary>
	''' Popluates the results object.
	''' </summary>
	''' <remarks></remarks>
	Public Sub Calculate()
		' A hand-set efficiency is left untouched. Direct_to_Space systems have no distribution
		' losses and get exactly 1.
		If Not EfficManuallySet Then
			If DistribType = DistributionType.Direct_to_Space Then
				mEfficiency = 1
			Else
				Dim denom As New SingleDictionary(Of HomeInputs.LocationCondx)
                   ' Library versions dated before the first cutoff, and the one version matching
                   ' the second date exactly, use the older table. Every other version uses the
                   ' current one.
                   Dim conductLossTable As LookupTable

                   'Here we must use cutoff dates in case this same version of EnergyLibrary is also used for a previous year.
                   If EnergyUtil.EnergyLibraryVersion < #11/1/2015# Then
                       conductLossTable = conductLossOld
                   ElseIf EnergyUtil.EnergyLibraryVersion = #11/26/2024# Then
                       conductLossTable = conductLossOld
                   Else
                       conductLossTable = conductLoss
                   End If

                   denom(HomeInputs.LocationCondx.Unconditioned_Space) = conductLossTable(ConductKey(DistribType, HomeInputs.LocationCondx.Unconditioned_Space, InsulatedUnCondx))
				denom(HomeInputs.LocationCondx.Semi_Conditioned_Space) = conductLossTable(ConductKey(DistribType, HomeInputs.LocationCondx.Semi_Conditioned_Space, InsulatedSemiCondx))
				' Conditioned-space losses are always looked up as uninsulated. Their unusable
				' fraction is 0, so they never change the result.
				denom(HomeInputs.LocationCondx.Conditioned_Space) = conductLossTable(ConductKey(DistribType, HomeInputs.LocationCondx.Conditioned_Space, False))

				If DistribType = DistributionType.Forced_Air Then
					For Each loc As HomeInputs.LocationCondx In denom.KeyArray
						' For forced air, leakage and conduction combine as independent losses.
						' With conduction 0.031 and moderate leakage 0.15, the fraction kept is
						' 0.969 × 0.85 = 0.824, so the loss becomes 0.176.
						denom(loc) = 1.0F - (1 - denom(loc)) * (1 - ductLeakFrac(DuctQuality))
					Next
				End If

				Dim location As New SingleDictionary(Of HomeInputs.LocationCondx)

				location(HomeInputs.LocationCondx.Unconditioned_Space) = LocationPctUnCondx / 100.0F
				location(HomeInputs.LocationCondx.Semi_Conditioned_Space) = LocationPctSemiCondx / 100.0F
				' Conditioned space takes whatever the two entered percentages leave. If they add
				' up to more than 100 this share goes negative, but it is multiplied by an
				' unusable fraction of 0.
				location(HomeInputs.LocationCondx.Conditioned_Space) = 1 - location(HomeInputs.LocationCondx.Unconditioned_Space) - location(HomeInputs.LocationCondx.Semi_Conditioned_Space)

				Dim ineff As Single = 0.0F
				For Each loc As HomeInputs.LocationCondx In denom.KeyArray
					' Example, using the current table: forced air, 40% in insulated unconditioned
					' space, none semi-conditioned, moderate leakage. Unconditioned space adds
					' 0.176 × 1 × 0.4 ≈ 0.071 and the others add nothing, so efficiency is about
					' 0.93.
					ineff += denom(loc) * UnuseableFrac(loc) * location(loc)
				Next

				mEfficiency = 1.0F - ineff
			End If
		End If
	End Sub

	<CheckDataAttribute()> _
	Public Sub ValidateData(ByVal msgs As MessageList)
		' Hydronic systems with an unknown temperature get a warning only for library versions on
		' or after the cutoff. And binds tighter than AndAlso, so both type checks are evaluated
		' together before the version test.
		If DistribType = DistributionType.Hydronic And _
               DistribTemperature = DistributionTemperature.Unknown _
               AndAlso EnergyUtil.EnergyLibraryVersion >= #1/1/2018# Then
               msgs.AddMessage("DistribTemperature", "Please select the heating system distribution temperature.", _
                               True, ValidationMessage.SeverityLevel.Warning)
           End If
       End Sub

End Class
