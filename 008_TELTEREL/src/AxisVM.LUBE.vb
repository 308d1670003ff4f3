' Defines the data model for exchanging point and line loads: 3D points and lines, a 3x3 matrix,
' per-load parameter records, and a container that groups them. Load records hold their geometry
' as MyRPoint3d and MyLine3D and their values as NodalLoadComponents or LineLoadComponents, which
' add, scale and compare component by component. Equality is tolerance based: coordinates and load
' components match when each differs by less than 0.001. Lines match only when both endpoints
' match in order and the line type agrees. Validity checks reject records whose loads are all
' exactly zero, and line loads whose plan length is not above 0.0001.
Imports AxisVMInterface
Imports Welravik.Apps
Imports Newtonsoft.Json
Imports GeometRi
Imports AxisVM

#Region "Enums"

Public Enum EUserResult
    eurNothing = 0
    eurCancel = 1
    eurOK = 2
    eurSelectImport = 3
    eurSelectExport = 4
    eurSelDomains = 5
End Enum

Public Enum MyELine3dType
    CircleArc = 0
    StraightLine = 1
End Enum

Public Enum EMyPoint
    mpP1 = 0
    mpP2 = 1
End Enum

#End Region

#Region "Labels "
Public Enum LoadType
    ltReaction = 0
    ltSelfweight = 1
    ltAdditionalWeight = 2
End Enum

Public Enum LUBELoadType
    PointLoad = 0
    LineLoad = 1
End Enum

#End Region

#Region "Export Type"
Public Enum EExportType
    etLoadCase = 0
    etLoadCombination = 1
    etAutomaticCombination = 2
End Enum
#End Region

#Region "My Classes(my)"

Public Class MyRPoint3d
    Property x As Double
    Property y As Double
    Property z As Double

    ''' <summary>
    ''' Points count as equal when every coordinate differs by less than 0.001, so (1, 2, 3) equals
    ''' (1.0004, 2, 2.9995) but not (1.002, 2, 3). An object of any other runtime type returns
    ''' False.
    ''' </summary>
    Public Overloads Overrides Function Equals(obj As Object) As Boolean
        '
        ' The base implementation of Equals() calls Object.Equals()
        ' and does a reference-equality test.
        '
        If obj Is Nothing OrElse Me.[GetType]() IsNot obj.[GetType]() Then
            Return False
        End If
        Dim pp As MyRPoint3d = DirectCast(obj, MyRPoint3d)
        Return Math.Abs(x - pp.x) < 0.001 And Math.Abs(y - pp.y) < 0.001 And Math.Abs(z - pp.z) < 0.001
    End Function

    ''' <summary>
    ''' Applies the same per-axis tolerance as Equals, so MyLine3D's operators and the IsSamePointAs
    ''' checks all share the 0.001 rule.
    ''' </summary>
    Public Overloads Shared Operator =(p3d1 As MyRPoint3d, p3d2 As MyRPoint3d) As Boolean
        Return Math.Abs(p3d1.x - p3d2.x) < 0.001 And Math.Abs(p3d1.y - p3d2.y) < 0.001 And Math.Abs(p3d1.z - p3d2.z) < 0.001
    End Operator

    Public Overloads Shared Operator <>(p3d1 As MyRPoint3d, p3d2 As MyRPoint3d) As Boolean
        Return Not (Math.Abs(p3d1.x - p3d2.x) < 0.001 And Math.Abs(p3d1.y - p3d2.y) < 0.001 And Math.Abs(p3d1.z - p3d2.z) < 0.001)
    End Operator

    ''' <summary>
    ''' True when this point lies within tolerance of the line's start point; the end point is not
    ''' considered.
    ''' </summary>
    Public Function IsSamePointAsP1(line As MyLine3D) As Boolean
        Return Me = line.P1
    End Function

    Public Function IsSamePointAsP2(line As MyLine3D) As Boolean
        Return Me = line.P2
    End Function

End Class

Public Class MyMatrix3x3
    Public Property a11 As Double
    Public Property a12 As Double
    Public Property a13 As Double
    Public Property a21 As Double
    Public Property a22 As Double
    Public Property a23 As Double
    Public Property a31 As Double
    Public Property a32 As Double
    Public Property a33 As Double
End Class

''' <summary>
''' A segment from P1 to P2; both points are created with the object, so a new line starts with both
''' ends at the origin.
''' </summary>
Public Class MyLine3D
    Property LineType As MyELine3dType

    Property P1 As New MyRPoint3d
    Property P2 As New MyRPoint3d

    ''' <summary>
    ''' Order matters: a line from A to B does not equal one from B to A, and a straight line never
    ''' equals an arc with the same ends.
    ''' </summary>
    Public Shared Overloads Operator =(l1 As MyLine3D, l2 As MyLine3D) As Boolean
        Return (l1.P1 = l2.P1 And l1.P2 = l2.P2 And l1.LineType = l2.LineType)
    End Operator

    Public Shared Overloads Operator <>(l1 As MyLine3D, l2 As MyLine3D) As Boolean
        ' The exact negation of = over the same three tests.
        Return (l1.P1 <> l2.P1 Or l1.P2 <> l2.P2 Or l1.LineType <> l2.LineType)
    End Operator

End Class

''' <summary>
''' LinesInfo is not initialised and starts as Nothing.
''' </summary>
Public Class LoadPanelParameterXML
    Property LinesInfo As List(Of MyLine3D)

End Class

Public Class LineLoadParameterXML
    ''' <summary>
    ''' Starts at -1 unless assigned and takes no part in Equals or IsValid.
    ''' </summary>
    Property MemberID As Integer = -1
    Property LineGeo As New MyLine3D
    Property Load As New LineLoadComponents
    Property Load2 As New LineLoadComponents
    Property LoadCaseName As String
    Property LoadGroupName As String
    Property ExportType As EExportType

    ''' <summary>
    ''' Valid when at least one of Fx, Fy, Fz or Mx is nonzero in Load or Load2, and Length exceeds
    ''' 0.0001. The zero test is exact, so 1E-9 still counts as a load. Example: Fz = -5 on a line
    ''' from (0, 0, 5) to (0, 0, 9) fails, because Length ignores z and gives 0.
    ''' </summary>
    Public Function IsValid()
        Return (Load.Fx <> 0 Or Load2.Fx <> 0 Or Load.Fy <> 0 Or Load2.Fy <> 0 Or Load.Fz <> 0 Or Load2.Fz <> 0 Or Load.Mx <> 0 Or Load2.Mx <> 0) And Math.Abs(Length - 0) > 0.0001
    End Function

    ''' <summary>
    ''' Straight distance between the endpoints in the x-y plane only. z is ignored and LineType is
    ''' not consulted, so an arc yields its chord. Example: (0, 0, 0) to (3, 4, 10) gives 5; without
    ''' geometry the result is 0.
    ''' </summary>
    Public ReadOnly Property Length
        Get
            If LineGeo IsNot Nothing Then
                Return Math.Sqrt((LineGeo.P2.x - LineGeo.P1.x) ^ 2 + (LineGeo.P2.y - LineGeo.P1.y) ^ 2)
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' Applies the same length condition as IsValid without looking at the loads.
    ''' </summary>
    Public Function IsLengthValid()
        Return Math.Abs(Length - 0) > 0.0001
    End Function

    ''' <summary>
    ''' Compares both load sets, both names and the geometry through the tolerance operators;
    ''' MemberID and ExportType do not take part.
    ''' </summary>
    Public Overloads Overrides Function Equals(obj As Object) As Boolean
        '
        ' The base implementation of Equals() calls Object.Equals()
        ' and does a reference-equality test.
        '
        If obj Is Nothing OrElse Me.[GetType]() IsNot obj.[GetType]() Then
            Return False
        End If
        Dim n As LineLoadParameterXML = DirectCast(obj, LineLoadParameterXML)
        Return Load = n.Load And Load2 = n.Load2 And LoadCaseName = n.LoadCaseName And LoadGroupName = n.LoadGroupName And LineGeo = n.LineGeo
    End Function

End Class

''' <summary>
''' Point load record; TrMatrix starts as a zero matrix because all nine entries default to 0.
''' </summary>
Public Class NodeLoadParameterXML
    Property Load As New NodalLoadComponents
    Property NodalLoadType As LoadType
    Property Node As New MyRPoint3d
    Property TrMatrix As New MyMatrix3x3
    Property LoadCaseName As String
    Property LoadGroupName As String
    Property ExportType As EExportType

    ''' <summary>
    ''' True when any of the six components is exactly nonzero; node position, matrix and load type
    ''' are not checked.
    ''' </summary>
    Public Function IsValid()
        Return Load.Fx <> 0 Or Load.Fy <> 0 Or Load.Fz <> 0 Or Load.Mx <> 0 Or Load.My <> 0 Or Load.Mz <> 0
    End Function

End Class
Public Class LastübergabeXML


    ''' <summary>
    ''' Starts as Nothing, while PointLoads and LineLoads start as empty lists ready for Add.
    ''' </summary>
    Property LoadPanel As List(Of LoadPanelParameterXML)
    Property PointLoads As List(Of NodeLoadParameterXML) = New List(Of NodeLoadParameterXML)
    Property LineLoads As List(Of LineLoadParameterXML) = New List(Of LineLoadParameterXML)


End Class

Public Class NodalLoadComponents
    Public Fx As Double
    Public Fy As Double
    Public Fz As Double
    Public Mx As Double
    Public My As Double
    Public Mz As Double

    Public Sub New(fx As Double, fy As Double, fz As Double, mx As Double, my As Double, mz As Double)
        Me.Fx = fx
        Me.Fy = fy
        Me.Fz = fz
        Me.Mx = mx
        Me.My = my
        Me.Mz = mz
    End Sub
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Adds component by component into a new object, leaving both operands unchanged.
    ''' </summary>
    Public Shared Overloads Operator +(nlc1 As NodalLoadComponents, nlc2 As NodalLoadComponents) As NodalLoadComponents
        Return New NodalLoadComponents(nlc1.Fx + nlc2.Fx, nlc1.Fy + nlc2.Fy, nlc1.Fz + nlc2.Fz, nlc1.Mx + nlc2.Mx, nlc1.My + nlc2.My, nlc1.Mz + nlc2.Mz)
    End Operator

    ''' <summary>
    ''' Divides every component by div; a div of zero follows Double rules and yields infinities or
    ''' NaN rather than an exception.
    ''' </summary>
    Public Shared Overloads Operator /(nlc1 As NodalLoadComponents, div As Double) As NodalLoadComponents
        Return New NodalLoadComponents(nlc1.Fx / div, nlc1.Fy / div, nlc1.Fz / div, nlc1.Mx / div, nlc1.My / div, nlc1.Mz / div)
    End Operator

    ''' <summary>
    ''' Scales every component by the factor; for example, (0, 0, -10, 0, 0, 0) * 1.5 gives Fz = -15
    ''' and leaves the rest at 0.
    ''' </summary>
    Public Shared Overloads Operator *(nlc1 As NodalLoadComponents, div As Double) As NodalLoadComponents
        Return New NodalLoadComponents(nlc1.Fx * div, nlc1.Fy * div, nlc1.Fz * div, nlc1.Mx * div, nlc1.My * div, nlc1.Mz * div)
    End Operator

    Public Shared Overloads Operator =(nlc1 As NodalLoadComponents, nlc2 As NodalLoadComponents) As Boolean
        Return Math.Abs(nlc1.Fx - nlc2.Fx) < 0.001 And Math.Abs(nlc1.Fy - nlc2.Fy) < 0.001 And Math.Abs(nlc1.Fz - nlc2.Fz) < 0.001 And Math.Abs(nlc1.Mx - nlc2.Mx) < 0.001 And Math.Abs(nlc1.My - nlc2.My) < 0.001 And Math.Abs(nlc1.Mz - nlc2.Mz) < 0.001
    End Operator

    Public Shared Overloads Operator <>(nlc1 As NodalLoadComponents, nlc2 As NodalLoadComponents) As Boolean
        Return Not (Math.Abs(nlc1.Fx - nlc2.Fx) < 0.001 And Math.Abs(nlc1.Fy - nlc2.Fy) < 0.001 And Math.Abs(nlc1.Fz - nlc2.Fz) < 0.001 And Math.Abs(nlc1.Mx - nlc2.Mx) < 0.001 And Math.Abs(nlc1.My - nlc2.My) < 0.001 And Math.Abs(nlc1.Mz - nlc2.Mz) < 0.001)
    End Operator

    ''' <summary>
    ''' Compares every component with one scalar, so nlc = 0 is true only when all six lie within
    ''' 0.001 of zero.
    ''' </summary>
    Public Shared Overloads Operator =(nlc1 As NodalLoadComponents, value As Double) As Boolean
        Return Math.Abs(nlc1.Fx - value) < 0.001 And Math.Abs(nlc1.Fy - value) < 0.001 And Math.Abs(nlc1.Fz - value) < 0.001 And Math.Abs(nlc1.Mx - value) < 0.001 And Math.Abs(nlc1.My - value) < 0.001 And Math.Abs(nlc1.Mz - value) < 0.001
    End Operator

    ''' <summary>
    ''' True as soon as any single component differs from the scalar by 0.001 or more.
    ''' </summary>
    Public Shared Overloads Operator <>(nlc1 As NodalLoadComponents, value As Double) As Boolean
        Return Not (Math.Abs(nlc1.Fx - value) < 0.001 And Math.Abs(nlc1.Fy - value) < 0.001 And Math.Abs(nlc1.Fz - value) < 0.001 And Math.Abs(nlc1.Mx - value) < 0.001 And Math.Abs(nlc1.My - value) < 0.001 And Math.Abs(nlc1.Mz - value) < 0.001)
    End Operator

End Class

''' <summary>
''' Line load values with three forces and a single moment about x; the arithmetic and comparisons
''' mirror NodalLoadComponents without My and Mz.
''' </summary>
Public Class LineLoadComponents
    Public Fx As Double
    Public Fy As Double
    Public Fz As Double
    Public Mx As Double

    Public Sub New(fx As Double, fy As Double, fz As Double, mx As Double)
        Me.Fx = fx
        Me.Fy = fy
        Me.Fz = fz
        Me.Mx = mx
    End Sub
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Adds component by component into a new object, e.g. to combine loads on the same line.
    ''' </summary>
    Public Shared Overloads Operator +(llc1 As LineLoadComponents, llc2 As LineLoadComponents) As LineLoadComponents
        Return New LineLoadComponents(llc1.Fx + llc2.Fx, llc1.Fy + llc2.Fy, llc1.Fz + llc2.Fz, llc1.Mx + llc2.Mx)
    End Operator

    Public Shared Overloads Operator /(llc1 As LineLoadComponents, div As Double) As LineLoadComponents
        Return New LineLoadComponents(llc1.Fx / div, llc1.Fy / div, llc1.Fz / div, llc1.Mx / div)
    End Operator

    Public Shared Overloads Operator *(llc1 As LineLoadComponents, div As Double) As LineLoadComponents
        Return New LineLoadComponents(llc1.Fx * div, llc1.Fy * div, llc1.Fz * div, llc1.Mx * div)
    End Operator

    ''' <summary>
    ''' Each of the four components must differ by less than 0.001; the check is strict, so a
    ''' difference of exactly the tolerance is unequal.
    ''' </summary>
    Public Shared Overloads Operator =(llc1 As LineLoadComponents, llc2 As LineLoadComponents) As Boolean
        Return Math.Abs(llc1.Fx - llc2.Fx) < 0.001 And Math.Abs(llc1.Fy - llc2.Fy) < 0.001 And Math.Abs(llc1.Fz - llc2.Fz) < 0.001 And Math.Abs(llc1.Mx - llc2.Mx) < 0.001
    End Operator

    Public Shared Overloads Operator <>(llc1 As LineLoadComponents, llc2 As LineLoadComponents) As Boolean
        Return Not (Math.Abs(llc1.Fx - llc2.Fx) < 0.001 And Math.Abs(llc1.Fy - llc2.Fy) < 0.001 And Math.Abs(llc1.Fz - llc2.Fz) < 0.001 And Math.Abs(llc1.Mx - llc2.Mx) < 0.001)
    End Operator

    ''' <summary>
    ''' Uses the same test as the = operator, so code that calls Equals applies the same 0.001
    ''' per-component tolerance.
    ''' </summary>
    Public Overloads Overrides Function Equals(obj As Object) As Boolean
        '
        ' The base implementation of Equals() calls Object.Equals()
        ' and does a reference-equality test.
        '
        If obj Is Nothing OrElse Me.[GetType]() IsNot obj.[GetType]() Then
            Return False
        End If
        Dim n As LineLoadComponents = DirectCast(obj, LineLoadComponents)
        Return Math.Abs(Fx - n.Fx) < 0.001 And Math.Abs(Fy - n.Fy) < 0.001 And Math.Abs(Fz - n.Fz) < 0.001 And Math.Abs(Mx - n.Mx) < 0.001
    End Function

End Class
#End Region
