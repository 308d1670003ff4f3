''' <summary>Debug form that SetReinforcement creates with the debug grid.</summary>
Public Class frmDebugChart
    Inherits System.Windows.Forms.Form
End Class
