Imports AxisVM
Imports AxisVMHost
Imports Xunit

''' <summary>
''' One test per job of the part, on Data/slab.json: a 4 x 4 m slab (z = 0, mesh 1 m, Eurocode reinforcement parameters)
''' with its calculated reinforcement: load case LC1 2 cm2/m everywhere and Astx 5 cm2/m in the middle 1 x 1 m, combination
''' Co1 3 cm2/m, envelope Env1 4 cm2/m, critical ULS all 6 / 5.5 / 4.5 / 3.5 cm2/m (x top / x bottom / y top / y bottom,
''' each from the record critical for its component). The stand-in refuses every licence: the menu run ends at the check,
''' the other jobs start behind it (Helpers.Prepared).
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub J0_StartFromTheMenu_TheLicenceCheckRefusesAndCloses()
        Dim title = ""
        Using host = OpenHost(), user As New User()
            user.On("frmMsgNoLicense", Sub(m)
                                           title = m.Text
                                           m.Close()
                                       End Sub)
            user.On("frmMain", Sub(f) Throw New Exception("the form must not open without a licence"))
            Assert.Equal(0, host.Run(MenuEntry(host)))
            user.Done()
            Assert.Equal("Invalid licence", title)
            Assert.Equal(EMainFormTab.mftRCDesign, host.App.MainFormTab)
            Assert.Empty(host.App.Model.Data.ActualReinforcement)
        End Using
    End Sub

    <Fact>
    Public Sub J1_SelectSlabs_ReadsTheirRequiredReinforcement()
        Dim seen As New List(Of String)
        Using host = OpenHost(), user As New User()
            Dim f = Prepared(host, user)
            user.On("frmMain", Sub(m)
                                   If seen.Count = 0 Then
                                       seen.Add("")
                                       Ctl(Of Button)(m, "Button1").PerformClick()
                                       Return
                                   End If
                                   seen.Add(String.Join(" ", {"tbReqxTop", "tbReqxBottom", "tbReqyTop", "tbReqyBottom", "tbReqAll"}.Select(Function(n) Ctl(Of TextBox)(m, n).Text)))
                                   seen.Add(CStr(Ctl(Of ComboBox)(m, "cbComponent").SelectedItem))
                                   m.Close()
                               End Sub)
            user.On("SelectionDialog", Sub(d) Tick(d, 0))
            RunDialog(f)
            user.Done()
            Assert.True(host.App.Model.Data.Domains(0).Selected)
        End Using
        ' The critical combinations are offered first (the model has load groups): each layer from its own critical record.
        Assert.Equal({"", "6 5.5 4.5 3.5 6", "ULS all"}, seen)
    End Sub
    <Fact>
    Public Sub J2_ChooseTheResultSet()
        Dim seen As New List(Of String)
        Using host = OpenHost(), user As New User()
            AfterSelection(user, Sub(m)
                                     Dim read = Sub() seen.Add(CStr(Ctl(Of ComboBox)(m, "cbComponent").SelectedItem) & ": " & String.Join(" ", {"tbReqxTop", "tbReqxBottom", "tbReqyTop", "tbReqyBottom"}.Select(Function(n) Ctl(Of TextBox)(m, n).Text)))
                                     Ctl(Of RadioButton)(m, "rbCase").Checked = True
                                     read()
                                     Ctl(Of ComboBox)(m, "cbComponent").SelectedIndex = 1
                                     read()
                                     Ctl(Of RadioButton)(m, "rbEnvelope").Checked = True
                                     read()
                                     m.Close()
                                 End Sub)
            RunDialog(Prepared(host, user))
            user.Done()
        End Using
        Assert.Equal({"LC1: 5 2 2 2", "Co1: 3 3 3 3", "Env1: 4 4 4 4"}, seen)
    End Sub

    ''' <summary>
    ''' Meshes Ø10/200 (3.93 cm2/m) and Ø12/150 (7.54 cm2/m) for all layers, load case LC1, grid 1 m (1 x the mesh size),
    ''' bars at least 3 m long and 4 bars wide, covers from the slab (main direction x: ct, cb; y: + dx/2). x top: the 2 x 2
    ''' cells around the hot middle (its nodes on the cell edges count for both cells) get Ø12/150, stretched along x to
    ''' 3 m; the 1 m of Ø10/200 left beside it is too short and goes up to Ø12/150 too: a 4 x 2 m band; the other layers
    ''' Ø10/200 all over. Steel = As · area · 7850 kg/m3: (7.54e-4 · 8 + 3.93e-4 · 8 + 3 · 3.93e-4 · 16) · 7850 = 220 kg for
    ''' 3.2 m3 of concrete (68.74 kg/m3). With dimensions: each zone's edges dimensioned on a layer per layer.
    ''' </summary>
    <Fact>
    Public Sub J4_GenerateTheReinforcement()
        Using host = OpenHost(), user As New User()
            user.Answer = Function(t) If(t.StartsWith("Delete all actual reinforcement"), "No", Nothing)
            AfterSelection(user, Sub(m)
                                     Ctl(Of RadioButton)(m, "rbCase").Checked = True
                                     AddMesh(DirectCast(m, ABV.frmMain), 10, 200)
                                     AddMesh(DirectCast(m, ABV.frmMain), 12, 150)
                                     Ctl(Of CheckBox)(m, "cbDimensions").Checked = True
                                     Ctl(Of Button)(m, "BtnSet").PerformClick()
                                     m.Close()
                                 End Sub)
            RunDialog(Prepared(host, user))
            user.Done()
            Assert.Equal("Reinforcement generated." & vbLf & "Steel: 220 kg" & vbLf & "Concrete: 3.2 m3" & vbLf & "Ratio: 68.74 kg/m3", user.Messages.Last())
            Dim r = host.App.Model.Data.ActualReinforcement
            Assert.Equal("Ø10/200 cover 30: 8 Ø12/150 cover 30: 8", Layer(r, Function(x) x.XTop))
            Assert.Equal("Ø10/200 cover 25: 16", Layer(r, Function(x) x.XBottom))
            Assert.Equal("Ø10/200 cover 36: 16", Layer(r, Function(x) x.YTop))
            Assert.Equal("Ø10/200 cover 31: 16", Layer(r, Function(x) x.YBottom))
            ' The problem layers (nothing drawn on them); a dimension per outline edge (line and 4 ticks) with its length.
            Assert.Equal({"x top: 0", "x bottom: 0", "y top: 0", "y bottom: 0", "Dimensions x top: 60", "Dimensions x bottom: 20", "Dimensions y top: 20", "Dimensions y bottom: 20"},
                         host.App.Model.Data.Layers.Select(Function(l) l.Name & ": " & l.Shapes.Count))
            Assert.Equal("1 m 4 m 1 m 4 m 2 m 4 m 2 m 4 m 1 m 4 m 1 m 4 m", String.Join(" ", host.App.Model.Data.Layers(4).Texts.Select(Function(t) t.Text)))
            ' The active window shows these layers.
            Assert.Equal({1, 2, 3, 4, 5, 6, 7, 8}, host.App.Model.Data.Windows(0).VisibleLayers)
        End Using
    End Sub
    ''' <summary>Base reinforcement Ø10/200 for all layers: its As (3.93 cm2/m) beside the required one, and what is still
    ''' missing over it in the headers of the mesh list (load case LC1: 5 - 3.93 = 1.07 cm2/m).</summary>
    <Fact>
    Public Sub J3_DefineTheBaseReinforcement()
        Dim seen As New List(Of String)
        Using host = OpenHost(), user As New User()
            AfterSelection(user, Sub(m)
                                     Ctl(Of RadioButton)(m, "rbCase").Checked = True
                                     ShowMeshes(m, "rbSameforAll")
                                     Ctl(Of RadioButton)(m, "rbBaseAdditional").Checked = True
                                     Ctl(Of NumericUpDown)(m, "nudDAll").Value = 10
                                     Ctl(Of NumericUpDown)(m, "nudSAll").Value = 200
                                     seen.Add(String.Join(" ", Ctl(Of TabControl)(m, "tcBaseReinf").TabPages.Cast(Of TabPage)().Select(Function(t) t.Name)))
                                     seen.Add(Ctl(Of TextBox)(m, "tbReinfAreaAll").Text & " " & Ctl(Of TextBox)(m, "tbReqAll").Text)
                                     Dim g = Ctl(Of DataGridView)(m, "GridReinfParams")
                                     seen.Add(String.Join(" ", g.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).Select(Function(c) c.HeaderText.Replace(vbCrLf, " "))))
                                     m.Close()
                                 End Sub)
            RunDialog(Prepared(host, user))
            user.Done()
        End Using
        Assert.Equal({"tpBaseAllLayers", "3.93 5", "Ø s As All (1.07 cm2/m)"}, seen)
    End Sub

    ''' <summary>Constraints typed under "All" on their tab (bars at least 1 m long and 2 wide, not the 3 m and 4 of the
    ''' settings) are what Generate uses: in J4's run the 1 m of Ø10/200 beside the x top zone now stays, the zone 2 x 2 m.</summary>
    <Fact>
    Public Sub J3_TypeTheConstraints()
        Using host = OpenHost(), user As New User()
            user.Answer = Function(t) If(t.StartsWith("Delete all"), "No", Nothing)
            AfterSelection(user, Sub(m)
                                     Ctl(Of RadioButton)(m, "rbCase").Checked = True
                                     AddMesh(DirectCast(m, ABV.frmMain), 10, 200)
                                     AddMesh(DirectCast(m, ABV.frmMain), 12, 150)
                                     Ctl(Of TabControl)(m, "tcMain").SelectedIndex = 2
                                     Application.DoEvents()
                                     Ctl(Of DataGridView)(m, "dgvReinfConstr")("clReinfConstrAll", 0).Value = 1
                                     Ctl(Of DataGridView)(m, "dgvReinfConstr")("clReinfConstrAll", 1).Value = 2
                                     Ctl(Of Button)(m, "BtnSet").PerformClick()
                                     m.Close()
                                 End Sub)
            RunDialog(Prepared(host, user))
            user.Done()
            Assert.Equal("Ø10/200 cover 30: 12 Ø12/150 cover 30: 4", Layer(host.App.Model.Data.ActualReinforcement, Function(r) r.XTop))
        End Using
    End Sub

    ''' <summary>Cancel during a run (after the question whether to delete the model's reinforcement, answered Yes), while the
    ''' grid is being made: the run stops with its message and the model is undone to before the run, the deleted
    ''' reinforcement back.</summary>
    <Fact>
    Public Sub J5_CancelARun()
        Using host = OpenHost(Sub(d) d.ActualReinforcement.Add(New ActualReinforcementData With {.Name = "Mine", .Domain = 1})), user As New User()
            Dim cancel As New Timer With {.Interval = 1}
            AfterSelection(user, Sub(m)
                                     Dim button = Ctl(Of Button)(m, "btnCancel")
                                     Shared_("GridInfo") = Nothing
                                     AddHandler cancel.Tick, Sub()
                                                                 If button.Enabled AndAlso m.Enabled AndAlso If(CType(Shared_("GridInfo"), IList)?.Count, 0) > 0 Then
                                                                     cancel.Stop()
                                                                     button.PerformClick()
                                                                 End If
                                                             End Sub
                                     AddMesh(DirectCast(m, ABV.frmMain), 10, 200)
                                     cancel.Start()
                                     Ctl(Of Button)(m, "BtnSet").PerformClick()
                                     m.Close()
                                 End Sub)
            RunDialog(Prepared(host, user))
            user.Done()
            cancel.Dispose()
            Assert.Equal({"Delete all actual reinforcement of the model?" & vbCrLf & "No keeps it and adds the new reinforcement.", "The procedure was cancelled."}, user.Messages)
            Assert.Equal({"Mine"}, host.App.Model.Data.ActualReinforcement.Select(Function(r) r.Name))
        End Using
    End Sub

    ''' <summary>The mesh table (debug builds): diameters 6 to 30 mm by spacings 1000 to 50 mm with their As; ticking Ø12 at
    ''' 150 mm adds that mesh to the list (beside the one there), for the layers the table's own row ticks.</summary>
    <Fact>
    Public Sub J7_PickMeshesFromTheTable()
        Dim seen As New List(Of String)
        Using host = OpenHost(), user As New User()
            AfterSelection(user, Sub(m)
                                     ShowMeshes(m, "rbDifferentEach")
                                     AddMesh(DirectCast(m, ABV.frmMain), 10, 200)
                                     Ctl(Of Button)(m, "btnHelp").PerformClick()
                                 End Sub)
            user.On("frmHelp", Sub(h)
                                   Dim t = Ctl(Of TableLayoutPanel)(h, "TableLayoutPanel1")
                                   seen.Add(String.Join(" ", Enumerable.Range(2, 10).Select(Function(c) t.GetControlFromPosition(c, 2).Text)))
                                   seen.Add(String.Join(" ", Enumerable.Range(4, 11).Select(Function(r) t.GetControlFromPosition(0, r).Text)))
                                   Dim box = DirectCast(t.GetControlFromPosition(7, 7), CheckBox)
                                   seen.Add(box.Text)
                                   box.Checked = True
                                   Ctl(Of Button)(h, "Button2").PerformClick()
                                   Dim main = Application.OpenForms.OfType(Of ABV.frmMain)().Single()
                                   Dim g = Ctl(Of DataGridView)(main, "GridReinfParams")
                                   seen.Add(String.Join(" ", g.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value & "/" & r.Cells(1).Value & " " & r.Cells("ColumnOptionXTop").Value & " " & r.Cells("ColumnOptionYBottom").Value)))
                                   main.Close()
                               End Sub)
            RunDialog(Prepared(host, user))
            user.Done()
        End Using
        Assert.Equal({"1000 500 300 250 200 150 125 100 75 50", "6 8 10 12 14 16 18 20 22 26 30", "7.54", "10/200 True True 12/150 True True"}, seen)
    End Sub

    ''' <summary>The settings are saved when the form closes after its work (UserResult OK) and are there at the next start:
    ''' the mesh list, the grid size and the iterations among them.</summary>
    <Fact>
    Public Sub J8_SettingsAreKeptToTheNextStart()
        Dim seen As New List(Of String)
        Using host = OpenHost(), user As New User()
            user.On("frmMain", Sub(m)
                                   AddMesh(DirectCast(m, ABV.frmMain), 12, 150)
                                   Ctl(Of TextBox)(m, "tbGrid").Text = "2"
                                   Ctl(Of NumericUpDown)(m, "nudMaxIt").Value = 7
                                   m.Close()
                               End Sub)
            RunDialog(Prepared(host, user))
            Dim again = Prepared(host, user, fresh:=False)
            Dim g = Ctl(Of DataGridView)(again, "GridReinfParams")
            seen.Add(String.Join(" ", g.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value & "/" & r.Cells(1).Value)))
            seen.Add(Ctl(Of TextBox)(again, "tbGrid").Text & " " & Ctl(Of NumericUpDown)(again, "nudMaxIt").Value)
            again.Dispose()
            user.Done()
        End Using
        Assert.Equal({"12/150", "2 7"}, seen)
    End Sub

    ''' <summary>Another language: the form's texts follow it; the values typed in and the rebar type chosen stay.</summary>
    <Fact>
    Public Sub J9_SwitchTheLanguage()
        Dim seen As New List(Of String)
        Using host = OpenHost(), user As New User()
            user.On("frmMain", Sub(m)
                                   Ctl(Of TextBox)(m, "tbGrid").Text = "1.5"
                                   Ctl(Of ComboBox)(m, "CbxRebarType").SelectedIndex = 2
                                   Ctl(Of ComboBox)(m, "cbSprache").SelectedItem = "DE"
                                   seen.Add(m.Text & "|" & Ctl(Of Button)(m, "Button1").Text & "|" & Ctl(Of TextBox)(m, "tbGrid").Text & "|" & Ctl(Of ComboBox)(m, "CbxRebarType").Text)
                                   Ctl(Of ComboBox)(m, "cbSprache").SelectedItem = "CZ"
                                   seen.Add(m.Text & "|" & Ctl(Of Button)(m, "BtnSet").Text & "|" & Ctl(Of ComboBox)(m, "CbxRebarType").Text)
                                   m.Close()
                               End Sub)
            RunDialog(Prepared(host, user))
            user.Done()
        End Using
        Assert.Equal({"ABV - Bewehrungszonen|Platten wählen|1.5|Glatter Stahl", "ABV - zóny výztuže|Vytvořit výztuž|Hladká ocel"}, seen)
    End Sub

    <Fact>
    Public Sub J10_ShowTheInfo()
        Dim info = ""
        Using host = OpenHost(), user As New User()
            user.On("frmMain", Sub(m) Ctl(Of Button)(m, "btnInfo").PerformClick())
            user.On("AppInfoForm", Sub(i)
                                       info = Ctl(Of Label)(i, "lblAppName").Text & " " & Ctl(Of Label)(i, "lblVersion").Text
                                       Dim main = Application.OpenForms.OfType(Of ABV.frmMain)().Single()
                                       Application.OpenForms.Cast(Of Form)().First(Function(b) b.Name = "frmBackground").Close()
                                       main.Close()
                                   End Sub)
            RunDialog(Prepared(host, user))
            user.Done()
        End Using
        Assert.Equal("ABV 0.0.0.0", info)
    End Sub

    <Fact>
    Public Sub J11_ShowTheOptions()
        Dim seen As New List(Of String)
        Using host = OpenHost(), user As New User()
            user.On("frmMain", Sub(m)
                                   Dim expand = Ctl(Of Button)(m, "btnExpand")
                                   expand.PerformClick()
                                   seen.Add(Ctl(Of Panel)(m, "PanelExpand").Visible & " " & m.Width)
                                   expand.PerformClick()
                                   seen.Add(Ctl(Of Panel)(m, "PanelExpand").Visible & " " & m.Width)
                                   m.Close()
                               End Sub)
            RunDialog(Prepared(host, user))
            user.Done()
        End Using
        Assert.Equal({"True 807", "False 552"}, seen)
    End Sub
    ''' <summary>The mesh list saved to an XML file (base units) and loaded again (debug builds): loading adds the meshes that
    ''' are not in the list yet.</summary>
    <Fact>
    Public Sub J6_SaveAndLoadTheMeshList()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "abv-list-" & Guid.NewGuid().ToString("N") & ".xml")
        Dim rows = ""
        Using host = OpenHost(), user As New User()
            user.On("frmMain", Sub(m)
                                   ShowMeshes(m, "rbDifferentEach")
                                   AddMesh(DirectCast(m, ABV.frmMain), 10, 200)
                                   AddMesh(DirectCast(m, ABV.frmMain), 12, 150)
                                   Ctl(Of Button)(m, "btnSaveBew").PerformClick()
                                   Ctl(Of Button)(m, "btnClearAll").PerformClick()
                                   AddMesh(DirectCast(m, ABV.frmMain), 10, 200)
                                   Ctl(Of Button)(m, "btnLoadBew").PerformClick()
                                   Dim g = Ctl(Of DataGridView)(m, "GridReinfParams")
                                   rows = String.Join(" ", g.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value & "/" & r.Cells(1).Value & " " & r.Cells("ColumnOptionXTop").Value))
                                   m.Close()
                               End Sub)
            user.On("DialogForm", Sub(d)
                                      d.Controls.OfType(Of ComboBox)().Single(Function(c) c.Text = "" AndAlso c.GetType() Is GetType(ComboBox)).Text = file
                                      d.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                                  End Sub)
            RunDialog(Prepared(host, user))
            user.Done()
        End Using
        Dim list = XDocument.Load(file).Root
        IO.File.Delete(file)
        Assert.Equal({"0.01 0.2 true", "0.012 0.15 true"}, list.Elements("Reinfs").Select(Function(r) r.Element("Durchmesser").Value & " " & r.Element("Abstand").Value & " " & r.Element("ReinfXTop").Value))
        Assert.Equal("10/200 True 12/150 True", rows)
    End Sub
End Class
