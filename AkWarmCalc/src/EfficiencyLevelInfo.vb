Public Class EfficiencyLevelInfo
	Implements IComparable(Of EfficiencyLevelInfo)
	''' <summary>
	''' Not sure what this ID corresponds to
	''' </summary>
	Public ID As Integer
	''' <summary>
	''' This will really only apply to Storage Tank Water Heaters
	''' </summary>
	Public LevelDescription As String
	''' <summary>
	''' The initial cost is equivelent to the usage bracket's 
	'''		'EfficiencyScalar' x 'CostOfUnit'
	''' </summary>
	Public InitialCost As Single
	''' <summary>
	''' DIY cost adjustment.
	''' </summary>
	Public DIYadjustment As Single
	''' <summary>
	''' This sort key should reflect the 
	''' relative efficiency of a given level.
	''' </summary>
	Public EfficiencySortKey As Single		
	Public Overloads Function CompareTo(ByVal other As EfficiencyLevelInfo) As Integer Implements IComparable(Of EfficiencyLevelInfo).CompareTo
		' A null other counts as smaller, so nulls sort first.
		If other Is Nothing Then Return 1

		' Only the sort key is compared, so levels with equal keys count as equal whatever their
		' cost or ID.
		Return Me.EfficiencySortKey.CompareTo(other.EfficiencySortKey)
	End Function
End Class
