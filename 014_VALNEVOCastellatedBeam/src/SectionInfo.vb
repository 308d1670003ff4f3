''' <summary>
''' Declares a result enumeration, a delegate signature whose handlers get an index and a new AxisVM
''' status, and a property-only record holding two name strings and three doubles.
''' </summary>
Public Enum EUserResult
    eurNothing
    eurSelectWABtoLine
    eurSelectLinetoWAB
    eurAfterSelectWABtoLine
    eurAfterSelectLinetoWAB
    eurOK
End Enum
Public Delegate Sub AxisVMModelSelectionProcessingChangedHandler(ByVal Index As Integer, ByVal NewStatus As AxisVM.ELongBoolean)

Public Class SectionInfo
    Property initName As String
    Property changedName As String
    Property e As Double
    Property h1 As Double
    Property htot As Double
End Class
