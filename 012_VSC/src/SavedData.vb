''' <summary>
''' Stores the saved slab state. SavedData holds a list of SlabInfo records and three double
''' settings. Each SlabInfo has a slab id, its original material and the ids of its hollow-core
''' surfaces. SurfaceInfo keeps one surface's ids and its Ved value, which IsHollowCore tests
''' against a limit. MaterialCorrespondence pairs an original material id with a hollow-core one.
''' </summary>
Public Class SurfaceInfo
    Property OriginalDomainUID As Integer
    Property AxisVMSurfaceUID As Integer
    Property Ved As Double
    Property MaterialUID As Integer

    Sub New(itemid As Integer, originalmaterialuid As Integer, domainUID As Integer)
        Me.AxisVMSurfaceUID = itemid
        Me.MaterialUID = originalmaterialuid
        Me.OriginalDomainUID = domainUID
    End Sub
    ''' <summary>
    ''' Returns True when Ved is below LimitVd or within 0.1% of the larger magnitude. With LimitVd
    ''' 50 the threshold is about 0.05, so Ved 50.04 gives True and Ved 50.06 gives False.
    ''' </summary>
    Public Function IsHollowCore(LimitVd As Double) As Boolean
        Dim RelativeTolerance As Double = 0.001 'this is 0.1%
        Dim comparisonThreshold As Double = Math.Max(Math.Abs(LimitVd), Math.Abs(Ved)) * RelativeTolerance

        If Math.Abs(LimitVd - Ved) <= comparisonThreshold Then
            Return True
        Else
            Return (Ved < LimitVd)
        End If
    End Function
End Class
Public Class MaterialCorrespondence
    Property OriginalMaterialUID As Integer
    Property HollowCoreMaterialUID As Integer
    Sub New(originalUID As Integer)
        Me.OriginalMaterialUID = originalUID
    End Sub

End Class
Public Class SavedData
    Property SavedSlabs As List(Of SlabInfo)
    Property RhoRed As Double
    Property VedLimit As Double
    Property StiffRed As Double
    Sub New()
        Me.SavedSlabs = New List(Of SlabInfo)
        Me.RhoRed = 0.75
        Me.VedLimit = 50
        Me.StiffRed = 0.95
    End Sub
    ''' <summary>
    ''' Leaves RhoRed, VedLimit and StiffRed at zero, unlike the parameterless constructor.
    ''' </summary>
    Sub New(slabuid As Integer, slabmaterialuid As Integer)
        Me.SavedSlabs = New List(Of SlabInfo)
        Dim newslab As New SlabInfo(slabuid, slabmaterialuid)
        Me.SavedSlabs.Add(newslab)
    End Sub
    Sub AddSlab(slabToAdd As SlabInfo)
        SavedSlabs.Add(slabToAdd)
    End Sub
End Class
Public Class SlabInfo
    Property SlabUID As Integer
    Property OriginalMaterialUID As Integer
    Property HollowCoreSurfaces As List(Of Integer)
    Sub New(_slabuid As Integer, _slabmaterialuid As Integer)
        Me.SlabUID = _slabuid
        Me.OriginalMaterialUID = _slabmaterialuid
        Me.HollowCoreSurfaces = New List(Of Integer)
    End Sub
End Class
