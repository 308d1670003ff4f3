''' <summary>
''' Four possible user outcomes, valued 0 to 3 in declaration order.
''' </summary>
Public Enum EUserResult
    eurNothing
    eurOK
    eurSelect
    eurAfterSelection
End Enum
