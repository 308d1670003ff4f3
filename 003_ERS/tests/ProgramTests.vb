Imports System.IO
Imports Xunit
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>The part as the host shows it (menu entry through loader 013, add-on through loader 017) and its form
''' with the charts it draws.</summary>
Public Class ProgramTests

    <Fact>
    Public Sub Host_ShowsThePluginInItsMenuAndTheAddonAsTheCodeSets()
        Using host = OpenHost(), user As New User()
            host.PluginsMenu.ShowDropDown()
            Dim entries = host.PluginsMenu.DropDownItems.Cast(Of ToolStripItem)().Where(Function(i) i.Text = "Ersatzkraftverfahren").ToList()
            host.PluginsMenu.HideDropDown()
            ' The v2_3 plug-in's entry is on; the add-on's menu entry reports 0 (hidden, off), its toolbar button 1.
            Assert.Equal({"True True", "False False"}, entries.Select(Function(i) i.Enabled & " " & i.Available))
            Dim button = host.Addons.Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Ersatzkraftverfahren")
            Assert.Equal({True, True}, {button.Enabled, button.Available})
            Assert.Equal(New Size(22, 22), button.Image.Size)
            ' The button runs the calculation through loader 017 (the worked example of J5).
            Assert.Equal({"Fd(2)|18.75 kN|18.75 kN", "Fd(1)|18.75 kN|18.75 kN"}, Compute(host, user, item:=button))
        End Using
    End Sub

    ''' <summary>The spectrum and the storey column are drawn from the points the code sets and adds.</summary>
    <Fact>
    Public Sub Form_ChartsDrawTheSpectrumAndTheStoreys()
        Dim counts As New List(Of Integer)
        Dim picturePath = Path.Combine(Path.GetTempPath(), "ers-chart-" & Guid.NewGuid().ToString("N") & ".png")
        Using host = OpenHost(), user As New User()
            user.On("ErsatzKraftMaske", Sub(f)
                                            Dim spectrum = Ctl(Of Chart)(f, "Chart1"), storeys = Ctl(Of Chart)(f, "Chart2")
                                            spectrum.SaveImage(picturePath, Imaging.ImageFormat.Png)
                                            counts.Add(Pixels(storeys, Color.LightGray))
                                            Ctl(Of TextBox)(f, "tbAdd").Text = "9"
                                            Ctl(Of Button)(f, "btnAddieren").PerformClick()
                                            counts.Add(Pixels(storeys, Color.LightGray))
                                            counts.Add(storeys.Series.Count)
                                            Ctl(Of Button)(f, "btnAbbrechen").PerformClick()
                                        End Sub)
            host.Run(MenuEntry(host))
            user.Done()
        End Using
        Using picture As New Bitmap(picturePath)
            ' The curve is drawn smoothed: its pixels lie near the series colour.
            Assert.True(Pixels(picture, Color.FromArgb(250, 20, 47), 90) > 100)
        End Using
        File.Delete(picturePath)
        ' A third storey at 9 m: one more stacked column, and the column reaches higher.
        Assert.Equal(3, counts(2))
        Assert.True(counts(0) > 100 AndAlso counts(1) > counts(0), String.Join(" ", counts))
    End Sub

    Private Function Pixels(chart As Chart, c As Color) As Integer
        Using b As New Bitmap(chart.Width, chart.Height)
            chart.DrawToBitmap(b, New Rectangle(0, 0, b.Width, b.Height))
            Return Pixels(b, c)
        End Using
    End Function

    Private Function Pixels(b As Bitmap, c As Color, Optional tolerance As Integer = 0) As Integer
        Dim n = 0
        For x = 0 To b.Width - 1
            For y = 0 To b.Height - 1
                Dim p = b.GetPixel(x, y)
                If Math.Abs(CInt(p.R) - c.R) + Math.Abs(CInt(p.G) - c.G) + Math.Abs(CInt(p.B) - c.B) <= tolerance Then n += 1
            Next
        Next
        Return n
    End Function

End Class
