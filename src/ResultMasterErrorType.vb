''' <summary>
''' Outcome categories for a result; None, at zero, is the default value and means no error.
''' </summary>
Public Enum ResultMasterErrorType
    None = 0
    Exception = 1
    Critical = 2
    MasterDetail = 3
    DetailGrid = 4
End Enum
