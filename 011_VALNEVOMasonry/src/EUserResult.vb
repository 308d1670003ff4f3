''' <summary>
''' Four explicit integer codes, 0 to 3; reordering members won't renumber them.
''' </summary>
Public Enum EUserResult
    urStarted = 0
    urOnSelect = 1
    urAfterSelect = 2
    urCloseApp = 3
End Enum
