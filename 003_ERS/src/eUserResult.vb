''' <summary>
''' Lists three result values, numbered 0, 1 and 2 in declared order.
''' </summary>
Public Enum eUserResult
    eurSelect
    eurAfterSelection
    eurOK
End Enum
