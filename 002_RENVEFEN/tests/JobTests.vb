Imports System.IO
Imports AxisVMHost
Imports Xunit

''' <summary>
''' One test per job of the part, on Data/building.json: walls W1 (x 0-4, z 0-3), W2 (x 4-8, z 0-3, sharing the vertical
''' line 2 with W1), W3 (on W1, z 3-6) in the plane y = 0, W4 across them at x = 8 (y 0-2), and slab S1 (x 0-4, y 0-2)
''' at z = 3. The stand-in refuses every licence: the menu run ends at the check, the other jobs start behind it
''' (Helpers.Prepared).
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub Start_FromTheMenu_TheLicenceCheckRefusesAndCloses()
        Using host = OpenHost(), user As New User()
            user.On("msgboxL1", Sub(f) Ctl(Of Button)(f, "Button1").PerformClick())
            user.On("VirtualBeamsSectionSegments", Sub(f) Throw New Exception("the dialog must not open without a licence"))
            Assert.Equal(0, host.Run(MenuEntry(host)))
            user.Done()
            ' 010's check of the 8-letter code RENVEFEN fails with a message; the part then shows its no-licence notice.
            Assert.Equal("Value was either too large or too small for a Double.", user.Messages.Last())
            Assert.Contains("msgboxL1", user.Shown)
            Assert.Empty(host.App.Model.Data.Sections)
            Assert.Equal(AxisVM.ELongBoolean.lbTrue, host.App.Visible)
            Assert.True(host.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub J1_SectionSegmentsInWalls_AtTheGivenHeightAboveTheLowestEdge()
        Using host = OpenHost(), user As New User()
            Work(host, user, Sub(f)
                                 SelectTab(f, "TabPageWalls", "TabPageSectionSegments")
                                 Ctl(Of TextBox)(f, "tbxPrefix").Text = "S-"
                                 SetAndWait(f)
                             End Sub)
            Assert.Equal({"S-W1: 0 0 0.15 / 4 0 0.15", "S-W2: 4 0 0.15 / 8 0 0.15", "S-W3: 0 0 3.15 / 4 0 3.15", "S-W4: 8 0 0.15 / 8 2 0.15"}, Sections(host))
            Assert.All(host.App.Model.Data.Sections, Sub(s) Assert.Equal(1.0, s.Section.N.z))
        End Using
    End Sub

    ''' <summary>W1 and W2 share a vertical edge and lie in one plane: one beam; W3 (no shared vertical edge) and W4
    ''' (across) get their own. A taken name is tried with the next number.</summary>
    <Fact>
    Public Sub J2_VirtualBeamsOverWalls_GroupedHorizontally()
        Using host = OpenHost(), user As New User()
            user.Answer = Function(t) If(t.EndsWith("Save the model now?"), "No", Nothing)
            Work(host, user, Sub(f)
                                 SelectTab(f, "TabPageWalls", "TabPageVirtualBeams")
                                 Check(f, "RDB_VB_setVBgroupes")
                                 SetAndWait(f)
                             End Sub)
            Assert.Equal({"RENVEFEN_01: 1 2", "RENVEFEN_02: 3", "RENVEFEN_03: 4"}, Beams(host))
            ' Local x: the vertical; local z: the normal of the beam's first wall.
            Dim refs = host.App.Model.Data.References.Select(Function(r) Pt(r.ReferenceData.Vector.P2)).ToList()
            Dim b = host.App.Model.Data.VirtualBeams.Select(Function(v) refs(v.Params.LocXVid - 1) & " | " & refs(v.Params.LocZVid - 1))
            Assert.Equal({"0 0 1 | 0 -1 0", "0 0 1 | 0 1 0", "0 0 1 | 1 0 0"}, b)
        End Using
    End Sub

    ''' <summary>Along each slab edge, offset into the slab; an edge whose offset side lies outside gets its segment on
    ''' the other side. Existing sections are deleted first when asked; the display mode comes from the list.</summary>
    <Fact>
    Public Sub J3_SectionSegmentsAlongSlabEdges_OffsetIntoTheSlab()
        Using host = OpenHost(Sub(d) d.Sections.Add(New SectionData With {.Name = "Old"})), user As New User()
            Work(host, user, Sub(f)
                                 SelectTab(f, "TabPageSlabs")
                                 Ctl(Of CheckBox)(f, "CbxDeleteAllSEG").Checked = True
                                 Ctl(Of ComboBox)(f, "CbxSegWalls").SelectedIndex = 3
                                 SetAndWait(f)
                             End Sub)
            Dim expected = {"RENVEFEN-Slab 5-Edge 1: 4 0.3 3 / 0 0.3 3", "RENVEFEN-Slab 5-Edge 2: 3.7 0 3 / 3.7 2 3",
                            "RENVEFEN-Slab 5-Edge 3: 4 1.7 3 / 0 1.7 3", "RENVEFEN-Slab 5-Edge 4: 0.3 2 3 / 0.3 0 3"}
            Assert.Equal(expected, Sections(host))
            Assert.All(host.App.Model.Data.Sections, Sub(s) Assert.Equal(AxisVM.ESectionDisplayMode.sdmResultant, s.Section.DisplayMode))
            ' "Save the model now?" answered Yes: the model file holds them.
            Assert.Equal(4, ModelData.Load(host.App.Model.FileName).Sections.Count)
            ' Only the slab's four contour lines become members; no line is left selected.
            Assert.Equal(4, host.App.Model.Data.Members.Count)
            Assert.DoesNotContain(host.App.Model.Data.Lines, Function(l) l.Selected)
        End Using
    End Sub

    ''' <summary>Select, tick W2 in the model's selection, then set the section segments of the selected walls only.</summary>
    <Fact>
    Public Sub J5_PickWallsInTheModel_ThenOnlyTheyGetSegments()
        Dim shown = 0
        Using host = OpenHost(), user As New User()
            user.On("SelectionDialog", Sub(d)
                                           Dim s = CType(d, SelectionDialog)
                                           s.List.SetItemChecked(1, True)
                                           s.Ok.PerformClick()
                                       End Sub)
            Work(host, user, Sub(f)
                                 shown += 1
                                 SelectTab(f, "TabPageWalls", "TabPageSectionSegments")
                                 If shown = 1 Then
                                     Check(f, "RDB_SEGWalls_selection2")
                                     Ctl(Of Button)(f, "BtnSelectionWalls").PerformClick()
                                 Else
                                     SetAndWait(f)
                                 End If
                             End Sub)
            Assert.Equal(2, shown)
            Assert.Equal({"W2"}, host.App.Model.Data.Sections.Select(Function(s) s.Name.Substring(s.Name.Length - 2)))
        End Using
    End Sub

    <Fact>
    Public Sub J6_SaveTheModel()
        Using host = OpenHost(), user As New User()
            user.Answer = Function(t) If(t.EndsWith("Save the model now?"), "No", Nothing)
            Work(host, user, Sub(f)
                                 SelectTab(f, "TabPageWalls", "TabPageVirtualBeams")
                                 Check(f, "RDB_VB_setVBseparately")
                                 SetAndWait(f)
                                 Assert.Empty(ModelData.Load(host.App.Model.FileName).VirtualBeams)
                                 Ctl(Of Button)(f, "btnSAVE").PerformClick()
                             End Sub)
            Assert.Equal(4, ModelData.Load(host.App.Model.FileName).VirtualBeams.Count)
        End Using
    End Sub

    <Fact>
    Public Sub J8_SwitchTheLanguage()
        Dim captions As New List(Of String)
        Using host = OpenHost(), user As New User()
            Work(host, user, Sub(f)
                                 Ctl(Of ComboBox)(f, "cbSprache").SelectedItem = "DE"
                                 captions.Add(f.Text)
                                 captions.Add(Ctl(Of TabPage)(f, "TabPageWalls").Text)
                                 captions.Add(Ctl(Of Button)(f, "BtnSet").Text)
                                 captions.Add(String.Join(", ", Ctl(Of ComboBox)(f, "ComboBoxVB").Items.Cast(Of String)()))
                             End Sub)
        End Using
        Assert.Equal({"Virtuelle Stäbe und Segmentschnitte", "Wände", "Setzen", "Schwerachse, Gerade"}, captions)
    End Sub

End Class
