''' <summary>
''' Three result codes valued 0, 1 and 2 by default; an unassigned variable of this type holds
''' eurNothing.
''' </summary>
Public Enum EUserResult
    eurNothing
    eurOk
    eurSelect
End Enum
