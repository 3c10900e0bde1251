''' <summary>
''' A certified U-value (0 when none) with the lower and upper bounds of the typical range.
''' </summary>
Public Interface ICertifiedUValueInfo

    Property CertifiedUValue As Single
    ReadOnly Property MinimumTypicalUValue As Single
    ReadOnly Property MaximumTypicalUValue As Single

End Interface
