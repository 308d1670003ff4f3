Imports System.IO
Imports AxisVM
Imports AxisVMHost
Imports EVDELIX
Imports Xunit

''' <summary>
''' One test per job of the part, on Data/walls.json: wall 1 of three stacked domains (1: z 0-3, 2: 3-6, 3: 6-9;
''' lw = 4 m, bw = 0.3 m), a hinged wall (4), a slab (5) and a basement wall below the clamping level (6); storeys
''' 2.OG, 1.OG, EG, UG (z 6, 3, 0, -3); section forces per domain for G and E+X, combinations GZG and Erdbeben (G + E+X).
''' The walls' material has the masonry type: the part takes walls of that type (MT_Masonry) from the model.
''' The stand-in refuses every licence: the menu run ends at the check, the other jobs start behind it (Helpers.Prepared).
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub J1_StartFromTheMenu_TheLicenceCheckRefusesAndCloses()
        Using host = OpenHost(), user As New User()
            user.On("WallDefinition", Sub(f) Throw New Exception("the dialog must not open without a licence"))
            Assert.Equal(0, host.Run(MenuEntry(host)))
            user.Done()
            Assert.Equal({"Für diese App wurde keine gültige Lizenz gefunden." & vbCrLf & "Die App wird geschlossen."}, user.Messages)
            Assert.Equal(ELongBoolean.lbTrue, host.App.Visible)
            Assert.Empty(host.App.Model.Data.Sections)
        End Using
    End Sub

    ''' <summary>Setup, before the licence check acts, offers to search storeys when the model has none.</summary>
    <Fact>
    Public Sub J2_CreateStoreys_ByAutomaticSearch()
        Using host = OpenHost(Sub(d) d.Storeys.Clear()), user As New User()
            host.Run(MenuEntry(host))
            user.Done()
            Assert.Equal("Das Modell hat keine Geschosse. Sollen sie automatisch gesucht werden?", user.Messages.First())
            ' The slab's level and the lowest node's, top down.
            Assert.Equal({"Storey 2 3", "Storey 1 -3"}, host.App.Model.Data.Storeys.Select(Function(s) s.Name & " " & s.Z))
        End Using
    End Sub

    <Fact>
    Public Sub J3_LoadWallsFromTheModel_StackedDomainsFromTheClampingLevel()
        Dim groups As New List(Of String)
        Using host = OpenHost(), user As New User()
            user.On("WallDefinition", Sub(w)
                                          Ctl(Of Button)(w, "btnWandErk").PerformClick()
                                          groups = Tree(w)
                                          w.Close()
                                      End Sub)
            RunDialog(Prepared(host))
            user.Done()
        End Using
        ' The hinged wall 4 and the basement wall 6 below the clamping level z = 0 are left out.
        Assert.Equal({"Wand 1: EG - Bereich 1 #1 | 1.OG - Bereich 2 #2 | 2.OG - Bereich 3 #3"}, groups)
    End Sub

    <Fact>
    Public Sub J4_EditWallGroups()
        Dim seen As New List(Of Object), shown = 0
        Using host = OpenHost(), user As New User()
            user.On("WallDefinition", Sub(w)
                                          Dim t = Ctl(Of TreeView)(w, "TreeView1")
                                          shown += 1
                                          If shown = 1 Then
                                              Ctl(Of Button)(w, "btnWandErk").PerformClick()
                                              Ctl(Of Button)(w, "btnWandAdd").PerformClick()
                                              t.SelectedNode = t.Nodes(1)
                                              Ctl(Of Button)(w, "btnBerAdd").PerformClick()
                                              Return
                                          End If
                                          seen.AddRange(Tree(w))
                                          t.SelectedNode = t.Nodes(0).Nodes(1)
                                          Ctl(Of Button)(w, "btnUp").PerformClick()
                                          t.SelectedNode = t.Nodes(0).Nodes(2)
                                          Ctl(Of Button)(w, "btnBerLo").PerformClick()
                                          seen.AddRange(Tree(w))
                                          t.SelectedNode = t.Nodes(0)
                                          seen.Add(String.Join(",", host.App.Model.Data.Domains.Select(Function(d) d.Selected)))
                                          w.Close()
                                      End Sub)
            user.On("SelectionDialog", Sub(d) Tick(DirectCast(d, SelectionDialog), 3, 5))
            RunDialog(Prepared(host))
            user.Done()
            ' The hinged wall is added only after the question; the basement wall below the clamping level is refused.
            Assert.Equal({"Dieser Bereich ist gelenkig angeschlossen und trägt keine Erdbebenlast. Trotzdem hinzufügen?",
                          "Dieser Bereich liegt unter dem Einspannhorizont."}, user.Messages.Skip(1))
        End Using
        Assert.Equal(New Object() {"Wand 1: EG - Bereich 1 #1 | 1.OG - Bereich 2 #2 | 2.OG - Bereich 3 #3", "Wand 2: EG - Bereich 4 #4",
                                   "Wand 1: EG - Bereich 2 #2 | 1.OG - Bereich 1 #1", "Wand 2: EG - Bereich 4 #4",
                                   "True,True,False,False,False,False"}, seen)
    End Sub

    <Fact>
    Public Sub J5_ClampingLevelPickedInTheModel()
        Dim seen As New List(Of String), shown = 0
        Using host = OpenHost(), user As New User()
            user.On("WallDefinition", Sub(w)
                                          shown += 1
                                          If shown = 1 Then
                                              Ctl(Of Button)(w, "btnWandErk").PerformClick()
                                              Ctl(Of Button)(w, "btnFromModel").PerformClick()
                                              Return
                                          End If
                                          seen.Add(Ctl(Of TextBox)(w, "tbEH").Text)
                                          seen.Add(Ctl(Of TreeView)(w, "TreeView1").Nodes.Count & " walls")
                                          Ctl(Of Button)(w, "btnWandErk").PerformClick()
                                          seen.AddRange(Tree(w))
                                          w.Close()
                                      End Sub)
            user.On("SelectionDialog", Sub(d) Tick(DirectCast(d, SelectionDialog), 2))    ' node N3 at z = 3
            RunDialog(Prepared(host))
            user.Done()
            Assert.Equal("Mit dem neuen Einspannhorizont werden alle Wände gelöscht. Fortfahren?", user.Messages.Last())
        End Using
        ' From storey 1.OG upwards: domain 2 is the wall's ground storey now.
        Assert.Equal({"3.0000", "0 walls", "Wand 1: EG - Bereich 2 #2 | 1.OG - Bereich 3 #3"}, seen)
    End Sub

    <Fact>
    Public Sub J6_StartTheDesign_WallListWithPictures()
        Dim seen As New List(Of Object)
        Using host = OpenHost(), user As New User()
            user.On("WallDefinition", Sub(w)
                                          Ctl(Of Button)(w, "btnWandErk").PerformClick()
                                          Ctl(Of Button)(w, "btnWallBem").PerformClick()
                                      End Sub)
            user.On("WallList", Sub(w)
                                    Dim dg = Ctl(Of DataGridView)(w, "dgWall")
                                    seen.Add(dg.Rows.Count & " " & CStr(dg.Rows(0).Cells(0).Value) & " " & dg.Columns("clPlastic").HeaderText)
                                    seen.Add(Ctl(Of PictureBox)(w, "PictureBox1").BackgroundImage Is ClassAxisVMVariables.WallImages(0))
                                    w.Close()
                                End Sub)
            RunDialog(Prepared(host))
            user.Done()
            Dim window = host.App.Model.Data.Windows(0)
            seen.Add(window.View & " " & window.Display3d)
        End Using
        seen.Add(String.Join(" ", ClassAxisVMVariables.WallDomainArrays(0).Select(Function(d) d.DomainID & ":" & d.StoreyID & ":" & d.StoreyName.Trim())))
        ' The top view of wall 1 shows its selected domains (red).
        Dim top = ClassAxisVMVariables.WallImages(1)
        seen.Add(Enumerable.Range(0, top.Width).Any(Function(x) Enumerable.Range(0, top.Height).Any(Function(y) top.GetPixel(x, y).ToArgb() = Color.Red.ToArgb())))
        Assert.Equal(New Object() {"1 Wand 1 Plastischer Bereich", True, EView.vPerspective & " " & EDisplay.dWireframe, "1:3:EG 2:2:1.OG 3:1:2.OG", True}, seen)
    End Sub

    ''' <summary>
    ''' Capacity design of wall 1 for the combination Erdbeben: Nd = 1500 kN, Md = 3000 kNm, Vd = 400 kN.
    ''' hw/lw = 9/4 = 2.25; hs = 3 ≥ hw/9 and ≥ 2 lw/3, so hpl = hs. VRd,s = 2·π·14²/4 / 150 · 0.8·4000 · 435 · cot 40° / 1000
    ''' = 3404.95 kN; VRd,c = 300 · 3200 · 0.4 · 20 · sin 40° cos 40° / 1000 = 3781.66 kN; V+d = (M+Rd / Md) · (0.9 + 3/10) · Vd.
    ''' </summary>
    <Fact>
    Public Sub J7_DesignOneWall_CapacityDesign()
        Dim loaded As New List(Of String), results As New List(Of String), marks = ""
        Using host = OpenHost(), user As New User()
            Design(host, user, True, Sub(b)
                                         For Each n In {"tb_lw", "tb_hs", "tb_hw", "tb_bw", "tb_fcd", "tb_T1", "tb_q", "tb_n_geschoss", "tb_Md"}
                                             loaded.Add(Ctl(Of TextBox)(b, n).Text)
                                         Next
                                         Seismic(b)
                                         loaded.Add(Ctl(Of TextBox)(b, "tb_Md").Text & " " & Ctl(Of TextBox)(b, "tb_Nd").Text & " " & Ctl(Of TextBox)(b, "tb_Vd").Text)
                                         Ctl(Of RadioButton)(b, "rb_Ausschalten").PerformClick()
                                         Ctl(Of Button)(b, "btnGo").PerformClick()
                                         For Each n In {"lblSchlankheit", "lblHpl", "lbl_x", "lbl_Mrd", "lbl_Mplusrd", "lbl_Vrd_s", "lbl_Vrd_c", "lbl_Vplusrd"}
                                             results.Add(Label(b, n))
                                         Next
                                         results.Add(b.reportvaluestosendN)
                                         marks = Cells(b)
                                     End Sub)
            ' Its sections, 0.15 m above each domain's bottom edge, are written into the model, which is saved on closing.
            Assert.Equal({"Wand 1 - 3 (4, 0, 0.15) to (0, 0, 0.15)", "Wand 1 - 2 (4, 0, 3.15) to (0, 0, 3.15)", "Wand 1 - 1 (4, 0, 6.15) to (0, 0, 6.15)"},
                         host.App.Model.Data.Sections.Select(Function(s) s.ToString()))
            Assert.Equal(3, ModelData.Load(host.App.Model.FileName).Sections.Count)
        End Using
        ' Ground storey: lw, hs, hw (sum of the domains), bw, fcd = 30000·0.001/1.5, T1 = 1/2.5 Hz (mode with the largest
        ' εx), q; load case G first.
        Assert.Equal({"4.00", "3.00", "9.00", "0.30", "20.00", "0.40", "3", "3", "0.00", "3,000.00 -1,500.00 400.00"}, loaded)
        Assert.Equal({"Schlankheit hw/lw =  2.25", "hpl = 3.00", "x = 0.589m", "Mrd = 8,577(!)", "M+Rd = 10,587", "Vrd,s = 3,404.95kN", "Vrd,c = 3,781.66kN",
                      "V+d = 1,693.89 kN", "1,503.82"}, results)
        ' Plastic zone passed; the upper storeys (their reinforcement is 4 ø10 every 250 mm) fail; no foundation design.
        Assert.Equal("check not_check grey", marks)
    End Sub

    <Fact>
    Public Sub J8_DesignOneWall_ElasticDesign()
        Dim seen As New List(Of String)
        Using host = OpenHost(), user As New User()
            Design(host, user, False, Sub(b)
                                          Dim g = Ctl(Of DataGridView)(b, "dgElastisch")
                                          seen.Add(Ctl(Of TextBox)(b, "tb_Md").Text & " " & Ctl(Of TextBox)(b, "tb_Md").Enabled)
                                          Ctl(Of ComboBox)(b, "cb_LastTypeToRead").SelectedIndex = 1
                                          Ctl(Of ComboBox)(b, "cb_Lastitem").SelectedIndex = 1
                                          Ctl(Of RadioButton)(b, "rb_Ausschalten").PerformClick()
                                          Ctl(Of Button)(b, "btnGo").PerformClick()
                                          For r = 0 To g.Rows.Count - 1
                                              seen.Add(Row(g, r, "clGeschoss", "clZ", "clMd", "clNd", "clVd", "clx", "clMrd", "clMplusd", "clVplusd", "clVrds", "clVrdc"))
                                          Next
                                          seen.Add(Cells(b))
                                      End Sub)
        End Using
        ' Every storey in the table, the ground storey too; V+d,el = Vd,el; Mplusd of EG = its own MRd.
        Assert.Equal({"siehe Tabelle False",
                      "2.OG 9.00 500.00 -500.00 200.00 0.53 5,595.94 2,540.36 200.00 1,302.91 5,199.78",
                      "1.OG 6.00 1,600.00 -1,000.00 330.00 0.59 6,307.36 4,863.87 330.00 1,302.91 5,199.78",
                      " EG 3.00 3,000.00 -1,500.00 400.00 0.66 6,970.51 6,970.51 400.00 1,302.91 5,199.78",
                      "grey check grey"}, seen)
    End Sub

    ''' <summary>The basement wall 6 under wall 1: lw 4 m, h 3 m, bw 0.35 m; MO = M+Rd, MU = 0.2·MO, V = (MO + MU)/h.</summary>
    <Fact>
    Public Sub J9_FoundationWallPickedInTheModel()
        Dim seen As New List(Of String)
        Using host = OpenHost(), user As New User()
            user.On("SelectionDialog", Sub(d)
                                           Dim s = DirectCast(d, SelectionDialog)
                                           seen.Add(String.Join("", Enumerable.Range(0, s.List.Items.Count).Select(Function(i) If(s.List.GetItemChecked(i), "x", "-"))))
                                           Tick(s, 5)
                                       End Sub)
            Design(host, user, True, Sub(b)
                                         Seismic(b)
                                         Ctl(Of RadioButton)(b, "rb_vonAxis").PerformClick()
                                         For Each n In {"lblDomainIDF", "tb_lwUG", "tb_hUG", "tb_bwUG", "tb_NdUG", "tb_nrF", "tb_drF"}
                                             seen.Add(b.Controls.Find(n, True)(0).Text)
                                         Next
                                         Ctl(Of Button)(b, "btnGo").PerformClick()
                                         For Each n In {"lbl_Mo", "lbl_Mu", "lbl_VUG", "lbl_VrdsF", "lbl_VrdcF", "lbl_MrdF", "lbl_BewehrungsgehaltWF"}
                                             seen.Add(Label(b, n))
                                         Next
                                         seen.Add(Cells(b))
                                     End Sub)
            Assert.Equal("Wand 1 - 4 (4, 0, -2.85) to (0, 0, -2.85)", host.App.Model.Data.Sections.Last().ToString())
        End Using
        ' The wall's own domains come preselected; bars proposed from As = Md / (0.81 lw fsd) = 2129 mm²: 2 ø26 each end.
        Assert.Equal({"xxx---", "6", "4.00", "3.00", "0.35", "-1,800.00", "2", "26",
                      "M (oben) = 10,587 kNm", "M (unten) = 2,117 kNm", "VUG = 4,235 kN", "VRd,s = 10,423", "VRd,c = 6,066", "Mrd = 14,228 kNm",
                      "Bewehrungsgehalt > 0.5%", "check not_check not_check"}, seen)
    End Sub

    <Fact>
    Public Sub J10_Diagrams()
        Dim seen As New List(Of Object)
        Using host = OpenHost(), user As New User()
            Design(host, user, True, Sub(b)
                                         Seismic(b)
                                         Ctl(Of RadioButton)(b, "rb_Ausschalten").PerformClick()
                                         Ctl(Of Button)(b, "btnGo").PerformClick()
                                         For Each c In {"Chart1", "ChartVd"}
                                             For Each s In Ctl(Of DataVisualization.Charting.Chart)(b, c).Series
                                                 seen.Add(s.Name & ": " & Points(s))
                                             Next
                                         Next
                                         Dim group = Ctl(Of GroupBox)(b, "gbDiagram")
                                         seen.Add(group.Visible)
                                         Ctl(Of Button)(b, "btnDiagramm").PerformClick()
                                         seen.Add(group.Visible & " " & Ctl(Of Button)(b, "btnDiagramm").Text)
                                         seen.Add(b.reportvaluestosendDIAGRAMM.Size = Ctl(Of DataVisualization.Charting.Chart)(b, "Chart1").Size)
                                     End Sub)
        End Using
        ' Md per storey at its base, MRd steps down the storeys (lifted by 0.06·ø at each change), the envelope.
        Assert.Equal(New Object() {"Md: 500,6 1600,3 3000,0", "Höhere Eigenformen: 0,9 8576.91,0",
                                   "Umhüllende der Kapazitätsbemessung: 0,9 3811.96,9 8576.91,4 8576.91,0",
                                   "Mrd: 8576.91,0 8576.91,3 3933.27,4.2 3933.27,6 3118.18,6.6 3118.18,9 0,9",
                                   "Vd: 3,200 2,330 1,400", False, "True ⇡ ⇡ Diagramme ausblenden", True}, seen)
    End Sub

    ''' <summary>The report is built in the list's rich text box, with or without foundation wall; printing needs a printer
    ''' and cannot run here. (Mono also fails at the pictures of the storey tables, its DataGridView giving its columns no width.)</summary>
    <Theory>
    <InlineData(True, "M oben = 10,586.81 kNm   M unten = 2,117.36 kNm   V = 4,234.73 kN")>
    <InlineData(False, "Das Wandfundament wurde nicht bemessen.")>
    Public Sub J11_Report(foundation As Boolean, wall As String)
        Dim text = ""
        Using host = OpenHost(), user As New User()
            user.On("SelectionDialog", Sub(d) Tick(DirectCast(d, SelectionDialog), 5))
            user.On("DialogForm", Sub(d) d.Controls.OfType(Of Button)().First(Function(x) x.Text = "OK").PerformClick())
            Design(host, user, True, Sub(b)
                                         Seismic(b)
                                         Ctl(Of RadioButton)(b, If(foundation, "rb_vonAxis", "rb_Ausschalten")).PerformClick()
                                         Ctl(Of Button)(b, "btnGo").PerformClick()
                                         Dim list = b.Owner
                                         list.BeginInvoke(New Action(Sub()
                                                                         Try
                                                                             Ctl(Of DataGridView)(list, "dgWall").Rows(0).Cells("clCheck").Value = True
                                                                             Ctl(Of Button)(list, "btn_Bericht").PerformClick()
                                                                             text = Ctl(Of RichTextBox)(list, "_RichTextBox1").Text
                                                                         Catch ex As Exception
                                                                             user.Errors.Add(ex)
                                                                         End Try
                                                                         list.Close()
                                                                     End Sub))
                                     End Sub, closeList:=False)
        End Using
        Dim lines = text.Split({vbLf, vbCr}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal("Bemessung von Erdbebenwänden nach SIA 262", lines(0))
        For Each expected In {"Wand 1 - nicht erfüllt", "Wand 1: Kapazitätsbemessung", "Bereiche: 1, 2, 3 ", "Nd = 1,500 kN   Md = 3,000 kNm   Vd = 400 kN",
                              "MRd = 8,576.91 kNm: Entspricht der Norm.", "VRd,s = 3,404.95 kN   VRd,c = 3,781.66 kN: Der Querkraftwiderstand reicht aus.",
                              "Mrd < M+d,el", wall}
            Assert.Contains(expected, lines)
        Next
        Assert.Equal(foundation, text.Contains("M oben"))
    End Sub
End Class
