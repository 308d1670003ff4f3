' Element types of frmMain's fields ImportedLinesLoads and ImportedPointsLoads, which nothing reads or fills.
Public Class LinesLoads
End Class

Public Class PointsLoads
End Class
