''' <summary>
''' Plain data holders describe the walls and columns connected above and below a domain, the loads
''' they carry, their hinges and the IDs already checked, plus three enums. Each holder overrides
''' Equals so that lists of holders can be compared. Integers must match exactly, while doubles and
''' point coordinates only need to agree within 0.001. MyDomain combines four lists of the connected
''' holders with a UID and a level, and its Equals compares those lists through each holder's own
''' Equals. Fields left out of an Equals do not affect it, so two objects can differ in those fields
''' and still compare equal.
''' </summary>
Public Class myLoads
    Public Property LoadCaseUID As Integer
    Public Property LoadGroupID As Integer
    Public Property SLoadIntensity As Double
    Public Property ELoadIntensity As Double

    ''' <summary>
    ''' These are public fields rather than properties, and Equals reads only SNode, so ENode never
    ''' takes part in the comparison.
    ''' </summary>
    Public SNode As AxisVM.RPoint3d
    Public ENode As AxisVM.RPoint3d

    ''' <summary>
    ''' Returns equal when the case and group IDs match exactly and the start point and both
    ''' intensities agree within 0.001. For example, intensities of 5.0000 and 5.0008 differ by
    ''' 0.0008 and compare equal, but 5.0 and 5.002 do not.
    ''' </summary>
    Public Overrides Function Equals(obj As Object) As Boolean
        ' The runtime types must be exactly the same, so an instance of a derived class is never
        ' equal to a base instance, and Nothing returns False before the cast runs.
        If obj Is Nothing OrElse Not Me.GetType() Is obj.GetType() Then
            Return False
        Else
            Dim d As myLoads = DirectCast(obj, myLoads)
            ' And, unlike AndAlso, evaluates every comparison, so all coordinates and intensities
            ' are read even after the IDs have already differed.
            Return LoadCaseUID = d.LoadCaseUID _
                And LoadGroupID = d.LoadGroupID _
                And Math.Abs(SNode.x - d.SNode.x) < 0.001 _
                And Math.Abs(SNode.y - d.SNode.y) < 0.001 _
                And Math.Abs(SNode.z - d.SNode.z) < 0.001 _
                And Math.Abs(SLoadIntensity - d.SLoadIntensity) < 0.001 _
                And Math.Abs(ELoadIntensity - d.ELoadIntensity) < 0.001
        End If
    End Function

End Class

Public Class myConnectedWallAbove
    Public Property DomainUID As Integer
    Public Property ListID As Integer
    Public Property SNode As AxisVM.RPoint3d
    Public Property ENode As AxisVM.RPoint3d
    Public Property Loads As List(Of myLoads)

    Public Property MemberUID As Integer
    Public Property SectionID As Integer
    ''' <summary>
    ''' DomainUID and Loads are not compared, so the same wall member carrying different loads still
    ''' compares equal. Both end points are checked within 0.001.
    ''' </summary>
    Public Overrides Function Equals(obj As Object) As Boolean
        If obj Is Nothing OrElse Not Me.GetType() Is obj.GetType() Then
            Return False
        Else
            Dim d As myConnectedWallAbove = DirectCast(obj, myConnectedWallAbove)

            Return MemberUID = d.MemberUID _
                And SectionID = d.SectionID _
                And Math.Abs(SNode.x - d.SNode.x) < 0.001 _
                And Math.Abs(SNode.y - d.SNode.y) < 0.001 _
                And Math.Abs(SNode.z - d.SNode.z) < 0.001 _
                And ListID = d.ListID _
                And Math.Abs(ENode.x - d.ENode.x) < 0.001 _
                And Math.Abs(ENode.y - d.ENode.y) < 0.001 _
                And Math.Abs(ENode.z - d.ENode.z) < 0.001
        End If
    End Function

End Class

Public Class myConnectedColumnAbove
    Public Property NodeCoord As AxisVM.RPoint3d
    Public Property Loads As List(Of myLoads)

    Public Property NodeUID As Integer
    Public Property LocalZRotation As Integer = 0
    ''' <summary>
    ''' Matching uses only the node coordinates within 0.001 and NodeUID, so Loads and
    ''' LocalZRotation are ignored.
    ''' </summary>
    Public Overrides Function Equals(obj As Object) As Boolean
        If obj Is Nothing OrElse Not Me.GetType() Is obj.GetType() Then
            Return False
        Else
            Dim d As myConnectedColumnAbove = DirectCast(obj, myConnectedColumnAbove)
            Return Math.Abs(NodeCoord.x - d.NodeCoord.x) < 0.001 _
                And Math.Abs(NodeCoord.y - d.NodeCoord.y) < 0.001 _
                And Math.Abs(NodeCoord.z - d.NodeCoord.z) < 0.001 _
                And NodeUID = d.NodeUID
        End If
    End Function
End Class

Public Class myHinge
    Public Property Rx As Double
    Public Property Ry As Double
    Public Property Rz As Double
    Public Property Rxx As Double
    Public Property Ryy As Double
    Public Property Rzz As Double
    ''' <summary>
    ''' Each of the six components must agree within 0.001, so a single component that is off by
    ''' 0.002 makes two hinges unequal.
    ''' </summary>
    Public Overrides Function Equals(obj As Object) As Boolean
        If obj Is Nothing OrElse Not Me.GetType() Is obj.GetType() Then
            Return False
        Else
            Dim d As myHinge = DirectCast(obj, myHinge)
            Return Math.Abs(Rx - d.Rx) < 0.001 _
                And Math.Abs(Rxx - d.Rxx) < 0.001 _
                And Math.Abs(Ry - d.Ry) < 0.001 _
                And Math.Abs(Ryy - d.Ryy) < 0.001 _
                And Math.Abs(Rz - d.Rz) < 0.001 _
                And Math.Abs(Rzz - d.Rzz) < 0.001
        End If
    End Function
End Class

Public Class myConnectedWallBelow
    Public Property DomainUID As Integer
    Public Property MaterialID As Integer
    Public Property Height As Double
    Public Property Width As Double

    Public Property TopHinge As myHinge
    Public Property BottomHinge As myHinge
    Public Property MemberUID As Integer
    Public Overrides Function Equals(obj As Object) As Boolean
        If obj Is Nothing OrElse Not Me.GetType() Is obj.GetType() Then
            Return False
        Else
            Dim d As myConnectedWallBelow = DirectCast(obj, myConnectedWallBelow)
            ' Hinge equality is worked out before the final expression so that Equals is never
            ' called on a Nothing hinge. Two Nothing hinges count as equal, exactly one Nothing
            ' counts as unequal, and otherwise myHinge.Equals decides.
            Dim eqTopHinge, eqBottomHinge As Boolean
            If TopHinge Is Nothing And d.TopHinge Is Nothing Then
                eqTopHinge = True
            ElseIf TopHinge IsNot Nothing And d.TopHinge IsNot Nothing Then
                eqTopHinge = TopHinge.Equals(d.TopHinge)
            Else
                eqTopHinge = False
            End If
            If BottomHinge Is Nothing And d.BottomHinge Is Nothing Then
                eqBottomHinge = True
            ElseIf BottomHinge IsNot Nothing And d.BottomHinge IsNot Nothing Then
                eqBottomHinge = BottomHinge.Equals(d.BottomHinge)
            Else
                eqBottomHinge = False
            End If
            ' The three IDs must match exactly, while Height and Width use the 0.001 tolerance.
            Return DomainUID = d.DomainUID _
                And MemberUID = d.MemberUID _
                And MaterialID = d.MaterialID _
                And Math.Abs(Height - d.Height) < 0.001 _
                And Math.Abs(Width - d.Width) < 0.001 _
                And eqTopHinge _
                And eqBottomHinge
        End If
    End Function
End Class


Public Class myConnectedColumnBelow
    Public Property CSID As Integer
    Public Property MaterialID As Integer
    Public Property Height As Double

    Public Property NodeUID As Integer
    ''' <summary>
    ''' Each release defaults to rHinged, so an object whose releases were never set compares equal
    ''' to one set explicitly to rHinged.
    ''' </summary>
    Public Property ReleaseYAbove As ERelease = ERelease.rHinged
    Public Property ReleaseXAbove As ERelease = ERelease.rHinged
    Public Property ReleaseXBelow As ERelease = ERelease.rHinged
    Public Property ReleaseYBelow As ERelease = ERelease.rHinged
    Public Property Rotation As Double = 0
    ''' <summary>
    ''' Rotation is not compared, so two columns that differ only in rotation are equal.
    ''' </summary>
    Public Overrides Function Equals(obj As Object) As Boolean
        If obj Is Nothing OrElse Not Me.GetType() Is obj.GetType() Then
            Return False
        Else
            Dim d As myConnectedColumnBelow = DirectCast(obj, myConnectedColumnBelow)
            Return CSID = d.CSID _
                And MaterialID = d.MaterialID _
                And Math.Abs(Height - d.Height) < 0.001 _
                And NodeUID = d.NodeUID _
                And ReleaseYAbove = d.ReleaseYAbove _
                And ReleaseYBelow = d.ReleaseYBelow _
                And ReleaseXAbove = d.ReleaseXAbove _
                And ReleaseXBelow = d.ReleaseXBelow
        End If
    End Function
End Class


Public Class MyDomain
    Public WallsAsLoad As List(Of myConnectedWallAbove)
    Public WallsAsSupport As List(Of myConnectedWallBelow)
    Public ColumnsAsLoad As List(Of myConnectedColumnAbove)
    Public ColumnsAsSupport As List(Of myConnectedColumnBelow)

    Public DomainUID As Integer
    Public LevelZ As Double
    ''' <summary>
    ''' Equal when UID, level and the four lists match item by item, each item by its own Equals.
    ''' The lists must be assigned, as PrepareDomain does.
    ''' </summary>
    Public Overrides Function Equals(obj As Object) As Boolean
        If obj Is Nothing OrElse Not Me.GetType() Is obj.GetType() Then
            Return False
        Else
            Dim d As MyDomain = DirectCast(obj, MyDomain)
            ' SequenceEqual uses the default comparer, which calls each item's overridden Equals,
            ' and it is sensitive to order. The same walls listed in a different order therefore
            ' make two domains unequal.
            Return DomainUID = d.DomainUID _
                And Math.Abs(LevelZ - d.LevelZ) < 0.001 _
                And WallsAsLoad.SequenceEqual(d.WallsAsLoad) _
                And WallsAsSupport.SequenceEqual(d.WallsAsSupport) _
                And ColumnsAsLoad.SequenceEqual(d.ColumnsAsLoad) _
                And ColumnsAsSupport.SequenceEqual(d.ColumnsAsSupport)
        End If
    End Function
End Class

Public Class MyChecks
    Public Property LevelZ As Double
    Public Property DomainUID As Integer
    ''' <summary>
    ''' Each list starts empty, so IDs can be added without assigning a list first. The lists hold
    ''' plain integer IDs that are compared without any tolerance.
    ''' </summary>
    Public Property CheckedDomainsAbove As List(Of Integer) = New List(Of Integer)
    Public Property CheckedDomainsBelow As List(Of Integer) = New List(Of Integer)
    Public Property CheckedColumnsAbove As List(Of Integer) = New List(Of Integer)
    Public Property CheckedColumnsBelow As List(Of Integer) = New List(Of Integer)
End Class


Public Enum eUserResult
    eurSelect
    eurAfterSelect
    eurCancel
    eurOK
    eurNothing
End Enum

Public Enum EDirection
    dAbove
    dBelow
    dBoth
    dNone
End Enum

''' <summary>
''' rHinged is the first member and so has the value 0, which is what any uninitialised ERelease
''' holds.
''' </summary>
Public Enum ERelease
    rHinged
    rRigid
End Enum
