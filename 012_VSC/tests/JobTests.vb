Imports System.Text
Imports AxisVM
Imports AxisVMHost
Imports Xunit

''' <summary>
''' One test per job of the part, on Data/slab.json: a concrete slab (domain 1, C30/37, selected) meshed into six 1 m x 1 m
''' surfaces S1..S6 beside a steel deck (domain 2, S7); load case ST1 with the shear vSz of each surface (S1 180, S2 120,
''' S3 up to 50, S4 150, S5 100.05, S6 20 kN/m), a combination and an envelope; the active window shows ST1. With the
''' limit of 100 kN/m, S3, S5 (within 0.1 % of the limit) and S6 become hollow-core.
''' The stand-in refuses every licence: the menu run ends at the check, the other jobs start behind it (Helpers.BehindCheck).
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub J1_StartFromTheMenu_TheLicenceCheckRefusesAndCloses()
        Using host = OpenHost(), user As New User()
            user.On("MainMask", Sub(f) Throw New Exception("the form must not open without a licence"))
            Dim before = host.App.Model.Data.ToJson()
            Assert.Equal(0, host.Run(MenuEntry(host)))
            user.Done()
            Assert.Equal({"No valid licence was found for this app."}, user.Messages)
            Assert.Equal(before, host.App.Model.Data.ToJson())
        End Using
    End Sub

    <Fact>
    Public Sub J2_CheckSlab_LowShearSurfacesGetTheHollowCoreMaterial()
        Using host = OpenHost(), user As New User()
            Dim file = host.App.Model.FileName
            Dialog(host, user, Sub(f) CheckSlab(f, True))
            Assert.Equal({"Done."}, user.Messages)
            Dim d = host.App.Model.Data
            Assert.Equal("S1:1/1 S2:1/1 S3:3/0 S4:1/1 S5:3/0 S6:3/0 S7:2/2", Surfaces(host))
            Dim m = d.Materials(2)
            Assert.Equal("C30/37 Substitute hollow-core slab", m.Name)
            Assert.Equal("mtConcrete 1875 31350 31350 33000 0.2 30 1.5 2.9 14378588 ndcSwiss_SIA26x SIA 262",
                         String.Join(" ", {"Type", "Rho", "ex", "ey", "ez", "nuy", "Fck", "GammaC", "Fit", "FillColour", "NationalDesignCode", "NationalDesignName"}.Select(Function(k) CStr(m.Extra(k)))))
            Assert.Equal("{""SavedSlabs"":[{""SlabUID"":1,""OriginalMaterialUID"":1,""HollowCoreSurfaces"":[3,5,6]}],""RhoRed"":0.75,""VedLimit"":100.0,""StiffRed"":0.95}",
                         Encoding.ASCII.GetString(d.APIGlobalData("VSC")))
            ' The work was done on a copy; the result is in the user's model and file (saved by the last analysis).
            Assert.Equal(file, host.App.Model.FileName)
            Assert.Equal(3, ModelData.Load(file).Materials.Count)
        End Using
    End Sub

    <Fact>
    Public Sub J3_CheckSlab_AsBackgroundLayer()
        Using host = OpenHost(), user As New User()
            Dim before = Surfaces(host)
            Dialog(host, user, Sub(m) CheckSlab(m, False))
            Assert.Equal({"Done." & vbCrLf & "The hollow-core zones are on the layers: Hollow core 3"}, user.Messages)
            Dim d = host.App.Model.Data
            Assert.Equal(before, Surfaces(host))
            Assert.Equal(2, d.Materials.Count)
            Dim layer = d.Layers.Single()
            Assert.Equal("Hollow core 3 2 lpsDash 1", String.Join(" ", layer.Name, layer.Colour, layer.PenStyle, layer.PenWidth))
            ' One closed outline per hollow-core surface (S3, S5, S6), 1 mm above the slab.
            Assert.Equal({"lst3DPolygonFilled 14378588 lpsSolid 1: 2,0-3,0 3,0-3,1 3,1-2,1 2,1-2,0",
                          "lst3DPolygonFilled 14378588 lpsSolid 1: 1,1-2,1 2,1-2,2 2,2-1,2 1,2-1,1",
                          "lst3DPolygonFilled 14378588 lpsSolid 1: 2,1-3,1 3,1-3,2 3,2-2,2 2,2-2,1"},
                         layer.Shapes.Select(Function(s) String.Join(" ", s.Type, s.Colour, s.PenStyle, s.PenWidth) & ": " & String.Join(" ", s.Lines.Select(Function(l) $"{l(0)},{l(1)}-{l(3)},{l(4)}"))))
            Assert.All(layer.Shapes.SelectMany(Function(s) s.Lines), Sub(l) Assert.Equal({3.001, 3.001}, {Math.Round(l(2), 6), Math.Round(l(5), 6)}))
        End Using
    End Sub

    <Fact>
    Public Sub J4_Reset_TheSurfacesGoBackToTheirSlab()
        Using host = OpenHost(), user As New User()
            Dim before = Surfaces(host)
            Dim checked = ""
            Dialog(host, user, Sub(m)
                                   CheckSlab(m, True)
                                   checked = Surfaces(host)
                                   Ctl(Of Button)(m, "btnReset").PerformClick()
                               End Sub)
            Assert.Equal({"Done.", "Done."}, user.Messages)
            Assert.Equal("S1:1/1 S2:1/1 S3:3/0 S4:1/1 S5:3/0 S6:3/0 S7:2/2", checked)
            Assert.Equal(before, Surfaces(host))
            Assert.Contains("""HollowCoreSurfaces"":[]", Encoding.ASCII.GetString(host.App.Model.Data.APIGlobalData("VSC")))
        End Using
    End Sub

    <Fact>
    Public Sub J5_LanguageAndInfo()
        Dim seen As New List(Of String)
        Using host = OpenHost(Sub(d) d.ProgramLanguage = ELanguage.lngGerman), user As New User()
            user.On("AppInfoForm", Sub(f)
                                       seen.Add(Ctl(Of Label)(f, "lblAppName").Text)
                                       f.Close()
                                       Application.OpenForms.Cast(Of Form)().Single(Function(x) x.GetType().Name = "frmBackground").Close()
                                   End Sub)
            Dialog(host, user, Sub(m)
                                   seen.AddRange({m.Text, Ctl(Of Button)(m, "btnStart").Text, CStr(Ctl(Of ComboBox)(m, "cbSprache").SelectedItem)})
                                   Ctl(Of ComboBox)(m, "cbSprache").SelectedItem = "FR"
                                   seen.AddRange({m.Text, Ctl(Of Button)(m, "btnStart").Text, Ctl(Of Label)(m, "lblVed").Text, Ctl(Of RadioButton)(m, "rbHF").Text})
                                   Ctl(Of Button)(m, "btnInfo").PerformClick()
                                   Dim wait = Stopwatch.StartNew()
                                   While seen.Count < 8 AndAlso wait.ElapsedMilliseconds < 10000
                                       Application.DoEvents()
                                   End While
                               End Sub)
        End Using
        Assert.Equal({"Ersatz-Hohlkörperdecke 0.0", "Decke prüfen", "DE",
                      "Dalle alvéolée de substitution 0.0", "Vérifier la dalle", "Limite Ved [kN/m]", "Calque d'arrière-plan",
                      "Dalle alvéolée de substitution"}, seen)
    End Sub
End Class
