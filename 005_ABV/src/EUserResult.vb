''' <summary>
''' Outcomes of a user step; the shared UserResult field holds one of them.
''' </summary>
Public Enum EUserResult
    eurNothing = 0
    eurOK = 1
    eurSelect = 2
    eurAfterSelect = 3
    eurReinfGeneration = 4
End Enum
