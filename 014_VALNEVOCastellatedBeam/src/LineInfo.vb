''' <summary>
''' Plain record grouping three integer identifiers, with no behavior of its own.
''' </summary>
Public Class LineInfo
    Property UID As Integer
    Property CrossSectionUID As Integer
    Property MaterialID As Integer
End Class
