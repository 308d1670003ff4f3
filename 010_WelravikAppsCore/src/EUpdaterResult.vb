''' <summary>
''' Enumerates two updater outcomes, urIgnore and urUpdate, with default underlying values 0 and 1.
''' </summary>
Public Enum EUpdaterResult
    urIgnore
    urUpdate
End Enum
