Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms.DataVisualization.Charting
Imports AxisVMHost
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each job of part 004 from the stand-in host's plug-in menu, through loader 013, on tests/tsv.json (units kN, m):
' steel beam B1 (I 320x200 over lines of 3 m and 4 m), steel column C1, concrete beam B2, steel beam B3 (welded I
' of three plates, 3 m), B4 (two plates, no web); load case "Dead" (My up to 200 kNm, Vz 100 kN at the ends, N -200 kN in C1) and "Shear"
' (My 150 kNm with Vz 360 kN at x = 1.5 m). The user (a timer ticking in the modal loops) drives the forms.
Public Class TSVTests
    Inherits PluginSteps

    ''' <summary>
    ''' The base class gets the plug-in's menu text, leading space included, and every test starts
    ''' with tsv.json open; tests that call host.Open again replace that model before their steps
    ''' are queued.
    ''' </summary>
    Public Sub New()
        MyBase.New(" Teilschnittgrössenverfahren")
        host.Open(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "tsv.json"))
    End Sub

    ''' <summary>
    ''' Looks the item up by name in the TSV form's tool strip "tsTSV"; the key lookup of
    ''' ToolStripItemCollection gives Nothing for an unknown name, so a misspelt item fails only
    ''' where it is used.
    ''' </summary>
    Shared Function Tool(f As Form, name As String) As ToolStripItem
        Return C(Of ToolStrip)(f, "tsTSV").Items(name)
    End Function

    ''' <summary>
    ''' The element combo's items in list order; the tests pick elements by index in this order,
    ''' which after tsAll is B1, C1, B3, B4.
    ''' </summary>
    Shared Function Elements(f As Form) As String()
        Return CType(Tool(f, "tsElements"), ToolStripComboBox).Items.Cast(Of String)().ToArray()
    End Function

    ' The TSV form when the user can act on it: no dialog over it and no click of the user still waiting.
    Sub OnTSV(act As Action(Of Form))
        ' The finder yields the TSV form only while no posted click is running and every visible
        ' form is the host, the TSV form or a DataTable; any other visible window, such as a
        ' message box or the Filter dialog, makes it yield Nothing.
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(
            Function() If(pending = 0 AndAlso Application.OpenForms.Cast(Of Form)().All(Function(o) Not o.Visible OrElse o Is host OrElse o.Name = "TSV" OrElse o.GetType().Name = "DataTable"),
                          Open(Function(f) f.Name = "TSV"), Nothing), act))
    End Sub

    Sub OnForm(name As String, act As Action(Of Form))
        ' Matching the type name as well as Name is what finds DataTable, whose constructor sets
        ' Text and Size but never Name.
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(Function() Open(Function(f) f.Name = name OrElse f.GetType().Name = name), act))
    End Sub

    ' A click whose dialogs run their own loop: posted, so that the timer goes on ticking in them.
    Dim pending As Integer
    Sub Post(f As Form, item As String)
        ' The count goes up before posting and down only after PerformClick returns, which for a
        ' click that opens a modal dialog is after that dialog has closed, so OnTSV steps hold
        ' back for the whole click.
        pending += 1
        f.BeginInvoke(New MethodInvoker(Sub()
                                            Tool(f, item).PerformClick()
                                            pending -= 1
                                        End Sub))
    End Sub

    ' A message box (Mono's MessageBoxForm): its text is kept, the answer closes it.
    Sub Answer(result As DialogResult)
        steps.Enqueue(Tuple.Create(Of Func(Of Form), Action(Of Form))(Function() Open(Function(f) f.GetType().Name = "MessageBoxForm"),
            Sub(f)
                ' The text is read from Mono's private field msgbox_text by reflection and
                ' collected in shown, which KeepsOnlyTheCriticalElements compares with the
                ' expected question.
                shown.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                ' Setting DialogResult on a form shown modally closes it with that answer.
                f.DialogResult = result
            End Sub))
    End Sub

    Shared Function Cells(f As Form, column As String) As String()
        ' Single needs exactly one DataGridView directly on the form; the column names are the
        ' bound row type's property names, such as XPosition, TractionY and Exploit.
        Return f.Controls.OfType(Of DataGridView)().Single().Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(column).Value)).ToArray()
    End Function

    Shared Function Grid(f As Form) As String()
        ' Each row becomes its cells joined with "|", empty cells as empty text, so "Values at the
        ' position|||||" is a six-cell row with only the first cell set.
        Return C(Of DataGridView)(f, "dgvTSV").Rows.Cast(Of DataGridViewRow)().Select(
            Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))).ToArray()
    End Function

    <Fact>
    Public Sub ListsTheSteelMembersThatPassTheFilterOrAll()
        Dim filtered As String() = Nothing, all As String() = Nothing
        OnTSV(Sub(f) Post(f, "tsFilter"))
        OnForm("Filter", Sub(f) C(Of Button)(f, "btnOK").PerformClick())
        OnTSV(Sub(f)
                  filtered = Elements(f)
                  Post(f, "tsAll")
              End Sub)
        OnTSV(Sub(f)
                  all = Elements(f)
                  f.Close()
              End Sub)

        ' The steps above only queue work; the arrays they fill are asserted after Click, which
        ' every test expects to return 0.
        Assert.Equal(0, Click())
        ' With the default filter C1 is left out, and B2, the concrete beam, appears in neither
        ' list.
        Assert.Equal({"B1 - Beams  (UID: 1)", "B3 - Beams  (UID: 4)", "B4 - Beams  (UID: 5)"}, filtered)
        Assert.Equal({"B1 - Beams  (UID: 1)", "C1 - Beams  (UID: 2)", "B3 - Beams  (UID: 4)", "B4 - Beams  (UID: 5)"}, all)
    End Sub

    <Fact>
    Public Sub ShowsTheForcesAndUtilisationOfTheChosenElement()
        Dim forces As Chart = Nothing, exploit As Chart = Nothing, table As String() = Nothing, red As Integer
        OnTSV(Sub(f) Post(f, "tsAll"))
        OnTSV(Sub(f)
                  forces = C(Of Chart)(f, "chrForces")
                  exploit = C(Of Chart)(f, "chrExploit")
                  table = Grid(f)
                  ' The chart is rendered into a bitmap and only pixels exactly equal to Color.Red
                  ' are counted, so blended edge pixels of the line add nothing to the 100.
                  Using bmp As New Bitmap(exploit.Width, exploit.Height)
                      exploit.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
                      For x As Integer = 0 To bmp.Width - 1
                          For y As Integer = 0 To bmp.Height - 1
                              If bmp.GetPixel(x, y).ToArgb() = Color.Red.ToArgb() Then red += 1
                          Next
                      Next
                  End Using
                  f.Close()
              End Sub)

        Assert.Equal(0, Click())
        Assert.Equal({"My", "MyD", "Mz", "Nx", "Tx", "Vy", "Vz"}, forces.Series.Select(Function(s) s.Name))
        ' Six points per series, one per sample of B1: x = 0, 1.5, 3 on the 3 m line and 3, 5, 7
        ' on the 4 m line, so x = 3 appears twice.
        Assert.All(forces.Series, Sub(s) Assert.Equal(6, s.Points.Count))
        Assert.Equal({"Exploit", "Limit"}, exploit.Series.Select(Function(s) s.Name))
        Assert.Equal(6, exploit.Series("Exploit").Points.Count)
        Assert.Equal(Color.Red, exploit.Series("Exploit").Color)
        Assert.True(red > 100, "the red utilisation line is drawn: " & red)
        ' The table shows the sample of maximum utilisation, x = 3 with My = 200, where both the
        ' utilisation and the member maximum are 1.112.
        Assert.Equal({"Values at the position|||||", "Internal forces||||Results|", "My|200|Nx|0|Utilisation|1.112",
                      "MyD|0|Vy|0|Maximum utilisation|1.112", "Mz|0|Vz|0|(of the member)|", "Tx|0|||Position x|3"}, table)
    End Sub

    <Fact>
    Public Sub TablesEverySampleOfTheElement()
        Dim x As String() = Nothing, my As String() = Nothing, exploit As String() = Nothing
        OnTSV(Sub(f) Post(f, "tsAll"))
        OnTSV(Sub(f) Post(f, "tsTable"))
        OnForm("DataTable", Sub(f)
                                x = Cells(f, "XPosition")
                                my = Cells(f, "TractionY")
                                exploit = Cells(f, "Exploit")
                                f.Close()
                            End Sub)
        OnTSV(Sub(f) f.Close())

        Assert.Equal(0, Click())
        Assert.Equal({"0", "1.5", "3", "3", "5", "7"}, x)
        Assert.Equal({"0", "150", "200", "200", "150", "0"}, my)
        ' Where My is 150 instead of 200 the utilisation scales with it: 1.112 · 150 / 200 = 0.834
        ' at x = 1.5 and x = 5.
        Assert.Equal({"0.2457", "0.834", "1.112", "1.112", "0.834", "0.2457"}, exploit)
    End Sub

    ''' <summary>
    ''' Runs the whole session itself, Click and its check included, and returns the Exploit column
    ''' for the element and load that choose sets on the TSV form just before tsTable is posted.
    ''' </summary>
    Function TabledExploit(choose As Action(Of Form)) As String()
        Dim exploit As String() = Nothing
        OnTSV(Sub(f) Post(f, "tsAll"))
        OnTSV(Sub(f)
                  choose(f)
                  Post(f, "tsTable")
              End Sub)
        OnForm("DataTable", Sub(f)
                                exploit = Cells(f, "Exploit")
                                f.Close()
                            End Sub)
        OnTSV(Sub(f) f.Close())
        Assert.Equal(0, Click())
        Return exploit
    End Function

    ''' <summary>
    ''' Nodes(0).Nodes(0).Nodes(1) is the second load case under the first group, "Shear", whose
    ''' forces sit only at x = 1.5 m, so only the second sample has a utilisation.
    ''' </summary>
    <Fact>
    Public Sub ShearInTheWebLowersItsBendingCapacity()
        ' Web: tau = 360 / 0.003, tau/tauR = 0.884; its moment 150 * Iw/Iy = 28.45 against 0.25 * 0.01 * 0.3^2 * fy * sqrt(1 - 0.884^2).
        Assert.Equal({"0", "1.153", "0", "0", "0", "0"}, TabledExploit(Sub(f) C(Of TreeView)(f, "trvLoad").SelectedNode = C(Of TreeView)(f, "trvLoad").Nodes(0).Nodes(0).Nodes(1)))
    End Sub

    <Fact>
    Public Sub ShowsAModelWithOnlyNonlinearResults()
        ' tests/nonlinear.json: B1 with the load case "Dead" of tsv.json as nonlinear results only.
        host.Open(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "nonlinear.json"))
        Dim tree As String() = Nothing
        ' With nonlinear results only, the load case shown first gives the same utilisation as
        ' "Dead" in tsv.json.
        Assert.Equal({"0.2457", "0.834", "1.112", "1.112", "0.834", "0.2457"}, TabledExploit(Sub(f)
                                                                                                Dim t = C(Of TreeView)(f, "trvLoad")
                                                                                                tree = {t.Nodes.Count.ToString(), t.Nodes(0).Text, t.Nodes(0).Nodes(0).Text, t.SelectedNode.Text}
                                                                                            End Sub))
        ' The tree then has a single root "Nonlinear", and its first load case is already selected
        ' without the user choosing it.
        Assert.Equal({"1", "Nonlinear", "Load cases", "Dead"}, tree)
    End Sub

    <Fact>
    Public Sub TablesTheDesignMomentOfEachSample()
        ' tests/nonlinear.json with a design moment MyD of 180 kNm at x = 1.5 m.
        Dim model As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "designmoment.json")
        ' The variant is made by plain text replacement, which needs the pattern verbatim, spacing
        ' included; where it is not found the copy equals nonlinear.json and the column stays all
        ' zeros.
        File.WriteAllText(model, File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "nonlinear.json")).Replace("{""x"": 1.5, ""My"": 150}", "{""x"": 1.5, ""My"": 150, ""MyD"": 180}"))
        host.Open(model)
        Dim tabled As String() = Nothing
        OnTSV(Sub(f) Post(f, "tsAll"))
        OnTSV(Sub(f) Post(f, "tsTable"))
        OnForm("DataTable", Sub(f)
                                tabled = Cells(f, "DesignMoment")
                                f.Close()
                            End Sub)
        OnTSV(Sub(f) f.Close())

        Assert.Equal(0, Click())
        ' Only the sample at x = 1.5 m takes the 180 kNm; the other samples stay 0.
        Assert.Equal({"0", "180", "0", "0", "0", "0"}, tabled)
    End Sub

    <Fact>
    Public Sub LetsTheUserClearAndRetypeTheThreshold()
        Dim filtered As String() = Nothing
        OnTSV(Sub(f) Post(f, "tsFilter"))
        ' Clearing the box is a step of its own, so the form handles the empty text before the new
        ' value is typed.
        OnForm("Filter", Sub(f) C(Of TextBox)(f, "tbxThresholdElastic").Text = "")
        OnForm("Filter", Sub(f)
                             C(Of TextBox)(f, "tbxThresholdElastic").Text = "1.5"
                             C(Of Button)(f, "btnOK").PerformClick()
                         End Sub)
        OnTSV(Sub(f)
                  filtered = Elements(f)
                  f.Close()
              End Sub)

        Assert.Equal(0, Click())
        ' A threshold of 1.5 keeps the same three steel beams as the default filter in the first
        ' test.
        Assert.Equal({"B1 - Beams  (UID: 1)", "B3 - Beams  (UID: 4)", "B4 - Beams  (UID: 5)"}, filtered)
    End Sub

    <Fact>
    Public Sub SplitsACustomSectionOfThreePlatesIntoFlangesAndWeb()
        Assert.Equal({"0.2457", "0.834", "1.112"}, TabledExploit(Sub(f) CType(Tool(f, "tsElements"), ToolStripComboBox).SelectedIndex = 2))
    End Sub

    <Fact>
    Public Sub ShowsAMessageForASectionWithoutWeb()
        Dim series As Integer = -1, section As Image = Nothing, message As Image = Nothing
        OnTSV(Sub(f) Post(f, "tsAll"))
        ' Index 3 is B4, the two plates with no web: no utilisation series and no section image,
        ' but a message image in picHandler.
        OnTSV(Sub(f) CType(Tool(f, "tsElements"), ToolStripComboBox).SelectedIndex = 3)
        OnTSV(Sub(f)
                  series = C(Of Chart)(f, "chrExploit").Series.Count
                  section = C(Of PictureBox)(f, "picCrossSection").Image
                  message = C(Of PictureBox)(f, "picHandler").Image
                  f.Close()
              End Sub)

        Assert.Equal(0, Click())
        Assert.Equal(0, series)
        Assert.Null(section)
        Assert.NotNull(message)
    End Sub

    ''' <summary>
    ''' The run after a cancelled print of all elements checks that printing leaves both the
    ''' question and the kept elements as they are.
    ''' </summary>
    <Theory, InlineData(False), InlineData(True)>
    Public Sub KeepsOnlyTheCriticalElements(afterPrintAll As Boolean)
        Dim critical As String() = Nothing
        OnTSV(Sub(f) Post(f, "tsAll"))
        If afterPrintAll Then
            OnTSV(Sub(f) Post(f, "tsPrintAll"))
            OnForm("DialogForm", Sub(d) d.DialogResult = DialogResult.Cancel) ' the print dialog
        End If
        OnTSV(Sub(f) Post(f, "tsCritical"))
        Answer(DialogResult.Yes)
        OnTSV(Sub(f)
                  critical = Elements(f)
                  f.Close()
              End Sub)

        Assert.Equal(0, Click())
        Assert.Equal({"Keep only the elements whose maximum utilisation reaches the limit?"}, shown)
        ' B4 and C1 drop out; only B1 and B3 remain.
        Assert.Equal({"B1 - Beams  (UID: 1)", "B3 - Beams  (UID: 4)"}, critical)
    End Sub

    ' The cross-section dialog for the TSV form's model with a top flange width (m) and nothing else, shown beside it.
    Shared Sub ShowSection(f As Form, width As Double)
        ' The CrossSection dialog is built by reflection around the TSV form's private _AxisModel
        ' and set through late binding, since the test holds no reference to its type.
        Dim dialog As Object = Activator.CreateInstance(f.GetType().Assembly.GetType("VALNEVO.PartialForcesMethod.CrossSection"),
                                                        f.GetType().GetField("_AxisModel", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
        dialog.TopFlangeWidth = width
        ' Shown modeless, so the next OnForm step finds it while the TSV form stays open.
        dialog.Show()
    End Sub

    ' The user leaves the box.
    Shared Sub Leave(box As TextBox)
        ' Calls the protected OnLostFocus through reflection, which raises the box's LostFocus
        ' handlers without moving real focus.
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub ShowsAndKeepsTheSectionInMillimetres()
        Dim shownWidth As String = Nothing, width As Double
        OnTSV(Sub(f) ShowSection(f, 0.2))
        OnForm("CrossSection", Sub(d)
                                   C(Of RadioButton)(d, "rbtMeasureMM").Checked = True
                                   shownWidth = C(Of TextBox)(d, "tbxBo").Text
                                   Leave(C(Of TextBox)(d, "tbxBo"))
                                   width = CObj(d).TopFlangeWidth
                                   d.Close()
                               End Sub)
        OnTSV(Sub(f) f.Close())

        Assert.Equal(0, Click())
        ' In millimetres 0.2 m shows as "200", and leaving the box stores 0.2 m again rather than
        ' scaling it a second time.
        Assert.Equal("200", shownWidth)
        Assert.Equal(0.2, width)
    End Sub

    <Fact>
    Public Sub LetsTheUserLeaveABoxOfASectionOfZeros()
        ' A section with every dimension zero; the test checks only that leaving one of its boxes
        ' still lets the session end with Click returning 0.
        OnTSV(Sub(f) ShowSection(f, 0))
        OnForm("CrossSection", Sub(d) Leave(C(Of TextBox)(d, "tbxBo")))
        OnForm("CrossSection", Sub(d) d.Close())
        OnTSV(Sub(f) f.Close())

        Assert.Equal(0, Click())
    End Sub

    <Fact>
    Public Sub SavesTheCheckedCrossSectionsAtClosing()
        OnTSV(Sub(f) Post(f, "tsFilter"))
        OnForm("Filter", Sub(f)
                             C(Of TreeView)(f, "trvCrossSection").Nodes(1).Checked = True
                             C(Of Button)(f, "btnOK").PerformClick()
                         End Sub)
        OnTSV(Sub(f) f.Close())

        Assert.Equal(0, Click())
        ' Checking the second node in the Filter dialog leaves "2" in lstCrossSection of
        ' TSVFilter.xml, in the Plugins folder beside the host's program, by the time the TSV form
        ' has closed.
        Assert.Equal("2", CStr(XElement.Load(Path.GetDirectoryName(Program.ExePath) + "\Plugins\TSVFilter.xml").Element("lstCrossSection")))
    End Sub

    ' tests/tsv.json with B3 of a solid circle 0.1 m across, chosen after B1; look sees the TSV form then.
    Sub ChooseACircle(look As Action(Of Form))
        Dim model As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "circle.json")
        ' Replaces the welded I's name and shape with a round section of Hz 0.1 m and area 0.00785
        ' m², which is π · 0.05².
        File.WriteAllText(model, File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "tsv.json")).Replace("""Name"": ""Welded I"", ""Shape"": ""cssCustom""", """Name"": ""Round"", ""Shape"": ""cssCircle"", ""Hz"": 0.1, ""aX"": 0.00785"))
        host.Open(model)
        OnTSV(Sub(f) Post(f, "tsAll"))
        ' B1 is shown first when the form opens, so picking index 2 (B3) switches from one element
        ' to the circle.
        OnTSV(Sub(f) CType(Tool(f, "tsElements"), ToolStripComboBox).SelectedIndex = 2)
        OnTSV(Sub(f)
                  look(f)
                  f.Close()
              End Sub)
        Assert.Equal(0, Click())
    End Sub

    <Fact>
    Public Sub TakesTheHeightOfASolidCircleAsItsDiameter()
        Dim diameter As Double
        ' Reads the private _DataHandler and its section through late binding; the test expects
        ' dblDgRound to equal Hz, 0.1 m.
        ChooseACircle(Sub(f) diameter = f.GetType().GetField("_DataHandler", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)._CrossSection.dblDgRound)
        Assert.Equal(0.1, diameter)
    End Sub

    <Fact>
    Public Sub ShowsASolidCircleChosenAfterAnotherElement()
        ' Starting from a 1×1 bitmap, the Null check shows the image was cleared, not merely never
        ' set.
        Dim section As Image = New Bitmap(1, 1)
        ChooseACircle(Sub(f) section = C(Of PictureBox)(f, "picCrossSection").Image)
        Assert.Null(section)
    End Sub

    <Fact>
    Public Sub SwitchesTheLanguage()
        Dim texts As String() = Nothing
        OnTSV(Sub(f)
                  ' Choosing "DE" retranslates the title, the print item and the loads group box
                  ' in one go.
                  C(Of ComboBox)(f, "cbSprache").SelectedItem = "DE"
                  texts = {f.Text, Tool(f, "tsPrint").Text, C(Of GroupBox)(f, "gbLoads").Text}
                  f.Close()
              End Sub)

        Assert.Equal(0, Click())
        Assert.Equal({"Teilschnittgrößenverfahren", "Drucken", "Lasten"}, texts)
    End Sub
End Class
