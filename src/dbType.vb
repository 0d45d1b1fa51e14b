''' <summary>
''' The provider a DBConnection wraps.
''' </summary>
Public Enum dbType
    SQLClient
    OLEClient
End Enum
