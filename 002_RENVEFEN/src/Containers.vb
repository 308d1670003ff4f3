' Plain data holders with public fields and no behaviour: MyWallGroup gathers MyWall objects,
' MySlab and MyContourLine carry AxisVM domain, line and point values, and eUserResult numbers
' five result codes from 0 to 4.
Option Explicit On

Friend Class MyWall
	Public ID As Integer
	Public Line1() As Integer
	Public Line2() As Integer
	Public NormalVector As AxisVM.RPoint3d
	Public TOP() As Integer
	Public BOTTOM() As Integer
End Class
Friend Class MyWallGroup
	''' <summary>
	''' The list is not created here, so it stays Nothing until assigned.
	''' </summary>
	Public Wall As Generic.List(Of MyWall)
	Public LineA() As Integer
	Public LineB() As Integer
	Public NormalVectorGroup As AxisVM.RPoint3d

End Class

Friend Class MySlab
	Public UID As Integer
	Public Domain As AxisVM.AxisVMDomain
	Public MidPoint As AxisVM.RPoint2d
	''' <summary>
	''' An untyped Array, so its elements are read back as Object and need casting.
	''' </summary>
	Public arrContourLines As Array
End Class

Friend Class MyContourLine
	Public UID As Integer
	Public Line As AxisVM.AxisVMLine
	Public SNode As AxisVM.RPoint3d
	Public ENode As AxisVM.RPoint3d
End Class

Public Enum eUserResult As Integer
	eurSelect = 0
	eurAfterSelect = 1
	eurCancel = 2
	eurOK = 3
	eurNothing = 4
End Enum
