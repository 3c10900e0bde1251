Public Module Constants
    Public Const MISSING As Short = -99
    Public Const ID_NONE As Short = -9
    ''' <summary>
    ''' True for either sentinel, ID_NONE (-9) or MISSING (-99).
    ''' </summary>
    Public Function NoneOrMissing(ByVal val As Int32) As Boolean
        Return val = Constants.ID_NONE Or val = Constants.MISSING
    End Function
End Module
