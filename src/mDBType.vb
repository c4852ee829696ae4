''' <summary>
''' Declares six Integer values, implicitly numbered 0 through 5 in declaration order.
''' </summary>
Public Enum mDBType
    Add
    Edit
    NORMAL
    NODATA
    TAuto
    TeditAuto
End Enum
