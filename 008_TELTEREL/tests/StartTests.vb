Imports AxisVM
Imports AxisVMHost
Imports TELTEREL
Imports Xunit

' The part from the host's Plug-ins menu (loader 013) and the helper DXF, language and info jobs on Data/source.json.
Public Class StartTests

    <Fact>
    Public Sub RefusesToGoOnWithoutALicenceFromTheHostsMenu()
        ' result starts at -1, so asserting 0 shows that host.Run really returned.
        Dim user As New User, demo As String = Nothing, result As Integer = -1
        Using host = OpenHost("source.json", Sub(d) d.ProgramLanguage = ELanguage.lngGerman)
            ' The part is started from the host's Plug-ins menu rather than through Prepared, so
            ' the licence check runs; with German as the program language, the entry is found by
            ' its German text.
            Dim entry = host.PluginsMenu.DropDownItems.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Lastübertragung")
            ' Steps match in queue order, so the overflow message box must be answered before the
            ' demo link form is handled.
            user.Answer()
            user.On("frmDemoLink", Sub(f)
                                       demo = f.Text & ": " & Ctl(Of Label)(f, "Label1").Text
                                       Ctl(Of Button)(f, "Button1").PerformClick()
                                   End Sub)
            user.Run(Sub() result = host.Run(entry))
            Assert.Equal(0, result)
            Assert.StartsWith("Value was either too large or too small", user.Shown.Single())  ' 010 MHash overflows for an 8-letter code
            Assert.Equal("Ungültige Lizenz: Keine gültige Lizenz für das App wurde gefunden. Das Programm wird geschlossen. Das Beispielvideo finden Sie unter dem Link:", demo)
        End Using
    End Sub

    <Fact>
    Public Sub ExportsAndImportsTheHelperDxf()
        Dim user As New User, file = Temp("helper.dxf")
        Using host = OpenHost("source.json")
            user.On("frmMain", Sub(f) Ctl(Of Button)(f, "btnDXFexp").PerformClick())
            user.Choose(file)
            ' Through its ready check, this step waits until the exported file exists, then
            ' imports that same file from the second tab.
            user.On("frmMain", Sub(f)
                                   Ctl(Of TabControl)(f, "tcMain").SelectedIndex = 1
                                   Ctl(Of Button)(f, "btnDXFimp").PerformClick()
                               End Sub, Function(f) IO.File.Exists(file))
            user.Choose(file)
            ' frmMain is closed only once the import has put at least one layer into the model.
            user.On("frmMain", Sub(f) f.Close(), Function(f) host.App.Model.Data.Layers.Count > 0)
            user.Run(Sub() AxisVMPluginFunctions.Execute(Prepared(host)))
            Dim d = host.App.Model.Data
            ' In DXF a line holding group code 8 is followed by a layer name, so this lists each
            ' written entity's layer: one on Supports, three on Edges.
            Assert.Equal({"Supports", "Edges", "Edges", "Edges"}, IO.File.ReadAllLines(file).Where(Function(l, i) i > 0 AndAlso IO.File.ReadAllLines(file)(i - 1) = "8"))
            Assert.Equal(ELongBoolean.lbTrue, d.Windows(0).Symbols.ObjectContours3D)
            ' Each imported layer keeps its pen style and colour, and its first shape holds one
            ' line for Supports and three for Edges.
            Assert.Equal({"Supports lpsDash 8949400 1", "Edges lpsNoDraw 8949400 3"}, d.Layers.Select(Function(l) l.Name & " " & l.PenStyle.ToString() & " " & l.Colour & " " & l.Shapes(0).Lines.Count))
            Assert.Equal(EView.vPerspective, d.Windows(0).View)
        End Using
    End Sub

    <Fact>
    Public Sub StartsInTheProgramsLanguageSwitchesLanguageAndShowsTheInfo()
        Dim user As New User, texts As New List(Of String), info As String = Nothing
        Using host = OpenHost("source.json", Sub(d) d.ProgramLanguage = ELanguage.lngFrench)
            user.On("frmMain", Sub(f)
                                   texts.Add(f.Text & "|" & Ctl(Of Button)(f, "btnExport").Text)
                                   ' The texts are read before and after choosing CZ, catching the
                                   ' French start and the switch to Czech.
                                   Ctl(Of ComboBox)(f, "cbSprache").SelectedItem = "CZ"
                                   texts.Add(f.Text & "|" & Ctl(Of Button)(f, "btnExport").Text)
                                   Ctl(Of Button)(f, "btnInfo").PerformClick()
                               End Sub)
            user.On("AppInfoForm", Sub(f)
                                       info = Ctl(Of Label)(f, "lblAppName").Text
                                       ' The info step also closes the open form named
                                       ' frmBackground.
                                       Application.OpenForms.Cast(Of Form)().First(Function(b) b.Name = "frmBackground").Close()
                                   End Sub)
            user.On("frmMain", Sub(f) f.Close())
            user.Run(Sub() AxisVMPluginFunctions.Execute(Prepared(host)))
            Assert.Equal({"Transfert de charge 0.0|Exporter les charges", "Přenos zatížení 0.0|Exportovat zatížení"}, texts)
            Assert.Equal("Přenos zatížení", info)
        End Using
    End Sub
End Class
