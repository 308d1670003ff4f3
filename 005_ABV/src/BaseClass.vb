''' <summary>
''' Plain data types for a reinforcement layout. ReinfItemXML is read and written by XmlSerializer
''' and holds a diameter, a spacing and flags for where the item applies. GridItemInfo describes one
''' grid cell by four corner points, axt/axb/ayt/ayb values and status flags. MeshNodeInfo pairs a
''' point with a list of ReinfResults and compares by coordinates only. ReinfConstraints carries
''' minimum limits.
''' </summary>
Public Class ReinfItemXML
    ''' <summary>
    ''' Each explicit element name keeps the XML element fixed even if the property is renamed, so
    ''' previously saved files still deserialize.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Durchmesser")>
    Public Property Durchmesser As Double
    <System.Xml.Serialization.XmlElementAttribute("Abstand")>
    Public Property Abstand As Double

    <System.Xml.Serialization.XmlElementAttribute("ReinfAll")>
    Public Property ReinfAll As Boolean
    <System.Xml.Serialization.XmlElementAttribute("ReinfTop")>
    Public Property ReinfTop As Boolean
    <System.Xml.Serialization.XmlElementAttribute("ReinfBottom")>
    Public Property ReinfBottom As Boolean
    <System.Xml.Serialization.XmlElementAttribute("ReinfX")>
    Public Property ReinfX As Boolean
    <System.Xml.Serialization.XmlElementAttribute("ReinfY")>
    Public Property ReinfY As Boolean
    <System.Xml.Serialization.XmlElementAttribute("ReinfXTop")>
    Public Property ReinfXTop As Boolean
    <System.Xml.Serialization.XmlElementAttribute("ReinfXBottom")>
    Public Property ReinfXBottom As Boolean
    <System.Xml.Serialization.XmlElementAttribute("ReinfYTop")>
    Public Property ReinfYTop As Boolean
    <System.Xml.Serialization.XmlElementAttribute("ReinfYBottom")>
    Public Property ReinfYBottom As Boolean


End Class

Public Class GridItemInfo
    Public Property BLCorner As AxisVM.RPoint3d
    Public Property TLCorner As AxisVM.RPoint3d
    Public Property TRCorner As AxisVM.RPoint3d
    Public Property BRCorner As AxisVM.RPoint3d
    Public Property axt As Double
    Public Property axb As Double
    Public Property ayt As Double
    Public Property ayb As Double
    ''' <summary>
    ''' These classification flags all start False, so a new cell counts as ordinary until code sets
    ''' one.
    ''' </summary>
    Public Property HasNodes As Boolean = False
    Public Property IsHole As Boolean = False
    Public Property IsOutside As Boolean = False
    Public Property IsNone As Boolean = False

    Public Property LengthX As Double = 0.0
    Public Property Lengthy As Double = 0.0
    ''' <summary>
    ''' VB array bounds are upper indices, so ReinfID and SubGroup each hold four elements, indices
    ''' 0 to 3.
    ''' </summary>
    Public ReinfID(3) As Integer
    Public SubGroup(3) As Integer
    Public DrawAsProblem As Boolean = False
    Public Weight As Double
End Class


Public Class MeshNodeInfo
    Implements IEquatable(Of MeshNodeInfo)
    Public Property Coord As AxisVM.RPoint3d
    Public Property Results As List(Of ReinfResults)
    Public Checked As Boolean
    ''' <summary>
    ''' Returns False for Nothing or any non-MeshNodeInfo object, otherwise defers to the typed
    ''' overload.
    ''' </summary>
    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        If obj Is Nothing Then Return False
        Dim objAsPoint As MeshNodeInfo = TryCast(obj, MeshNodeInfo)
        If objAsPoint Is Nothing Then Return False
        Return Equals(objAsPoint)
    End Function
    Public Overloads Function Equals(ByVal other As MeshNodeInfo) As Boolean Implements IEquatable(Of MeshNodeInfo).Equals
        If other Is Nothing Then Return False
        ' Exact Double comparison of x, y and z: points differing only by rounding are unequal,
        ' and Results and Checked are ignored; And evaluates all three tests.
        Return (Me.Coord.x.Equals(other.Coord.x) And Me.Coord.y.Equals(other.Coord.y) And Me.Coord.z.Equals(other.Coord.z))
    End Function

End Class
Public Class ReinfResults
    Public Property axt As Double
    Public Property axb As Double
    Public Property ayt As Double
    Public Property ayb As Double
End Class


Public Class ReinfConstraints
    Public MinLenght As Double
    Public MinRebars As Integer
    ''' <summary>
    ''' Both arrays stay Nothing until assigned.
    ''' </summary>
    Public MinGridsColumns As Integer()
    Public MinGridsRows As Integer()

End Class
