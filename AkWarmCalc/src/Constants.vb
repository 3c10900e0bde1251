Public Module Constants
    Public Const MISSING As Short = -99
    Public Const ID_NONE As Short = -9
    Public Const Missing_Int As Integer = -99
    Public Const Missing_Single As Single = -99
    ''' <summary>
    ''' Thickness, in inches, written to HPXML for a masonry foundation wall.
    ''' </summary>
    Public Const PrimaryWallThickness As Single = 8
    ''' <summary>
    ''' True for either sentinel, ID_NONE (-9) or MISSING (-99).
    ''' </summary>
    Public Function NoneOrMissing(ByVal val As Int32) As Boolean
        Return val = Constants.ID_NONE Or val = Constants.MISSING
    End Function
End Module
