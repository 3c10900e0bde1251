''' <summary>
''' Lower and upper bounds of the typical U-value range.
''' </summary>
Public Interface ICertifiedUValueInfo

    ReadOnly Property MinimumTypicalUValue As Single
    ReadOnly Property MaximumTypicalUValue As Single

End Interface
