' Declares a delegate type taking an integer index and an AxisVM ELongBoolean status.
Partial Class VirtualBeamsSectionSegments
    Inherits System.Windows.Forms.Form

    Public Delegate Sub AxisVMModelSelectionProcessingChangedHandler(ByVal Index As Integer, ByVal NewStatus As AxisVM.ELongBoolean)
End Class
