Imports AxisVM
Imports AxisVMHost
Imports Newtonsoft.Json.Linq
Imports Xunit

''' <summary>The rules and error paths the check rests on (model: Data/slab.json, see JobTests).</summary>
Public Class RuleTests

    Private Shared Function Check(edit As Action(Of ModelData), ByRef messages As String(), Optional act As Action(Of Form) = Nothing, Optional fe As Boolean = True) As MainForm
        Dim host = OpenHost(edit)
        Using user As New User()
            Dialog(host, user, Sub(m)
                                   If act IsNot Nothing Then act(m)
                                   CheckSlab(m, fe)
                               End Sub)
            messages = user.Messages.ToArray()
        End Using
        Return host
    End Function

    ''' <summary>The result the active window shows is read: a combination (S4 60, S6 27 kN/m below the limit), or both
    ''' extremes of an envelope (minima 20, maxima 90 but S2 110).</summary>
    <Fact>
    Public Sub TheResultShownInTheActiveWindowIsRead()
        Dim messages As String() = Nothing
        Using host = Check(Sub(d) d.Windows(0).ResultsType = EResultType.rtLoadCombination, messages)
            Assert.Equal({"Done."}, messages)
            Assert.Equal("S1:1/1 S2:1/1 S3:1/1 S4:3/0 S5:1/1 S6:3/0 S7:2/2", Surfaces(host))
        End Using
        Using host = Check(Sub(d)
                               d.Windows(0).ResultsType = EResultType.rtEnvelope
                               d.Windows(0).MinMaxType = EMinMaxType.mtMinMax
                           End Sub, messages)
            Assert.Equal({"Done."}, messages)
            Assert.Equal("S1:3/0 S2:1/1 S3:3/0 S4:3/0 S5:3/0 S6:3/0 S7:2/2", Surfaces(host))
        End Using
    End Sub

    <Fact>
    Public Sub ASlabNotOfConcreteIsSkipped_ASlabWithoutMeshStopsTheCheck()
        Dim messages As String() = Nothing
        Using host = Check(Sub(d) d.Domains(1).Selected = True, messages)
            Assert.Equal({"A selected domain is not made of concrete and is skipped.", "Done."}, messages)
            Assert.Equal("S1:1/1 S2:1/1 S3:3/0 S4:1/1 S5:3/0 S6:3/0 S7:2/2", Surfaces(host))
        End Using
        Using host = Check(Sub(d) d.Domains(0).Extra.Remove("Mesh"), messages)
            Assert.Equal({"A selected domain has no mesh. Please generate the mesh first.", "Done."}, messages)
            Assert.Equal("S1:1/1 S2:1/1 S3:1/1 S4:1/1 S5:1/1 S6:1/1 S7:2/2", Surfaces(host))
        End Using
    End Sub

    <Fact>
    Public Sub NoSurfaceAboveTheLimit_TheWholeSlabCanBeHollowCore()
        Dim messages As String() = Nothing
        Using host = Check(Nothing, messages, Sub(m) Ctl(Of NumericUpDown)(m, "nudVed").Value = 200)
            Assert.Equal("The shear force is below the limit everywhere: the entire slab can be a hollow-core slab.", messages.First())
            Assert.Equal("S1:1/1 S2:1/1 S3:1/1 S4:1/1 S5:1/1 S6:1/1 S7:2/2", Surfaces(host))
        End Using
    End Sub

    ''' <summary>Without current results the analysis runs first; when it fails, the check stops after its message (once),
    ''' the user's model as it was.</summary>
    <Fact>
    Public Sub WithoutResultsTheAnalysisRunsFirst_AndAFailedOneStopsTheCheck()
        Dim messages As String() = Nothing
        Using host = Check(Sub(d) d.Results("LinearStatic").OfType(Of JObject)().ToList().ForEach(Sub(r) r("Computed") = False), messages)
            Assert.Equal({"Done."}, messages)
            Assert.Equal("S1:1/1 S2:1/1 S3:3/0 S4:1/1 S5:3/0 S6:3/0 S7:2/2", Surfaces(host))
        End Using
        Using host = Check(Sub(d) d.Results.Remove("LinearStatic"), messages)
            Assert.Equal({"The linear analysis failed." & vbCrLf & "Please correct the model." & vbCrLf & "The model file holds no linear static results."}, messages)
            Assert.Equal("S1:1/1 S2:1/1 S3:1/1 S4:1/1 S5:1/1 S6:1/1 S7:2/2", Surfaces(host))
            Assert.Equal(2, host.App.Model.Data.Materials.Count)
        End Using
    End Sub

    ''' <summary>The design shear of a surface is its largest magnitude: S6 at -150 kN/m stays concrete.</summary>
    <Fact>
    Public Sub TheLargestMagnitudeIsCompared()
        Dim messages As String() = Nothing
        Using host = Check(Sub(d) d.Results("LinearStatic")(0)("vSz")("6") = -150, messages)
            Assert.Equal("S1:1/1 S2:1/1 S3:3/0 S4:1/1 S5:3/0 S6:1/1 S7:2/2", Surfaces(host))
        End Using
    End Sub

    ''' <summary>The values of a check are kept with the model and shown again; a second check reuses the hollow-core material.</summary>
    <Fact>
    Public Sub ASecondCheckShowsTheSavedValues_AndReusesTheMaterial()
        Dim messages As String() = Nothing, shown = ""
        Using host = Check(Nothing, messages, Sub(m)
                                                  Ctl(Of NumericUpDown)(m, "nudVed").Value = 110
                                                  Ctl(Of NumericUpDown)(m, "nudRho").Value = 0.6D
                                              End Sub)
            Using user As New User()
                Dialog(host, user, Sub(m)
                                       shown = String.Join(" ", {"nudRho", "nudSteifigkeit", "nudVed"}.Select(Function(n) CDbl(Ctl(Of NumericUpDown)(m, n).Value)))
                                       CheckSlab(m, True)
                                   End Sub)
                Assert.Equal({"Done."}, user.Messages)
            End Using
            Assert.Equal("0.6 0.95 110", shown)
            Assert.Equal({"C30/37", "S235", "C30/37 Substitute hollow-core slab"}, host.App.Model.Data.Materials.Select(Function(x) x.Name))
            Assert.Equal(1500.0, CDbl(host.App.Model.Data.Materials(2).Extra("Rho")))
            Assert.Equal("S1:1/1 S2:1/1 S3:3/0 S4:1/1 S5:3/0 S6:3/0 S7:2/2", Surfaces(host))
        End Using
    End Sub

    ''' <summary>A second check in the same window works on this check's surfaces only: each zone is drawn once.</summary>
    <Fact>
    Public Sub ASecondCheckInTheSameWindowDrawsEachZoneOnce()
        Dim messages As String() = Nothing
        Using host = Check(Nothing, messages, Sub(m) CheckSlab(m, False), False)
            Assert.Equal(3, host.App.Model.Data.Layers.Single().Shapes.Count)
        End Using
    End Sub

    ''' <summary>Reset before any check, on a model without saved data, leaves the slab as it is.</summary>
    <Fact>
    Public Sub ResetWithoutSavedData_LeavesTheSlab()
        Using host = OpenHost(), user As New User()
            Dim before = Surfaces(host)
            Dialog(host, user, Sub(m) Ctl(Of Button)(m, "btnReset").PerformClick())
            Assert.Equal({"Done."}, user.Messages)
            Assert.Equal(before, Surfaces(host))
        End Using
    End Sub

    ''' <summary>When the catalogue of the slab's design code has no base for the hollow-core material, the check stops
    ''' with its message on the user's model, as it was.</summary>
    <Fact>
    Public Sub WithoutACatalogueMaterialTheCheckStops()
        Dim messages As String() = Nothing
        Using host = Check(Sub(d) d.Materials(0).Extra("NationalDesignCode") = "ndcUS", messages)
            Assert.Equal({"The material of the hollow-core slab could not be added.", "Done."}, messages)
            Assert.DoesNotContain("vcs", host.App.Model.FileName)
            Assert.Equal(2, host.App.Model.Data.Materials.Count)
        End Using
    End Sub
End Class
