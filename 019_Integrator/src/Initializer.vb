''' <summary>
''' What ComputerInformation.Initialize reads: everything, the services alone, or nothing.
''' </summary>
Public Enum Initializer
    GetAll
    GetServiceInfo
    GetNone
End Enum
