Imports AxisVMHost
Imports Xunit

''' <summary>The rules and error paths the jobs rest on (model: see JobTests).</summary>
Public Class RuleTests

    ''' <summary>A grid of segments over the wall's height, the offset kept free at bottom and top: a number of
    ''' segments, or a spacing rounded to whole intervals; the offset in cm or in % of the height (W1: 3 m high).</summary>
    <Theory>
    <InlineData("rbAnzahl", "5", "rbnCMeters", "15", "0.15 0.825 1.5 2.175 2.85")>
    <InlineData("rbCM", "50", "rbnCMeters", "15", "0.15 0.69 1.23 1.77 2.31 2.85")>
    <InlineData("rbAnzahl", "3", "rbnPercentage", "10", "0.3 1.5 2.7")>
    Public Sub J1_GridOfSegments(mode As String, value As String, unit As String, position As String, levels As String)
        Using host = OpenHost(Sub(d) d.Domains(0).Selected = True), user As New User()
            Work(host, user, Sub(f)
                                 SelectTab(f, "TabPageWalls", "TabPageSectionSegments")
                                 Check(f, "RDB_SEGWalls_selection2")
                                 Ctl(Of CheckBox)(f, "cbRaster").Checked = True
                                 Check(f, mode)
                                 Ctl(Of TextBox)(f, "tbRasterAbstand").Text = value
                                 Check(f, unit)
                                 Ctl(Of TextBox)(f, "tbxPosition").Text = position
                                 Ctl(Of TextBox)(f, "tbxPrefix").Text = "G-"
                                 SetAndWait(f)
                             End Sub)
            Dim s = host.App.Model.Data.Sections
            Assert.Equal(levels, String.Join(" ", s.Select(Function(x) F3(x.Section.P.z))))
            Assert.Equal(Enumerable.Range(1, s.Count).Select(Function(i) "G-W1 - " & i), s.Select(Function(x) x.Name))
        End Using
    End Sub

    ''' <summary>A second run in the same dialog sets each segment once more, under a free name.</summary>
    <Fact>
    Public Sub J1_TwiceInOneDialog_EachRunSetsItsSegmentsOnce()
        Using host = OpenHost(), user As New User()
            Work(host, user, Sub(f)
                                 SelectTab(f, "TabPageWalls", "TabPageSectionSegments")
                                 Ctl(Of TextBox)(f, "tbxPrefix").Text = "S-"
                                 SetAndWait(f)
                                 SetAndWait(f)
                             End Sub)
            Assert.Equal({"S-W1", "S-W2", "S-W3", "S-W4", "S-W1_1", "S-W2_1", "S-W3_1", "S-W4_1"}, host.App.Model.Data.Sections.Select(Function(s) s.Name))
        End Using
    End Sub

    <Fact>
    Public Sub J1_PercentageOf100OrMore_IsRefused()
        Using host = OpenHost(), user As New User()
            Work(host, user, Sub(f)
                                 SelectTab(f, "TabPageWalls", "TabPageSectionSegments")
                                 Check(f, "rbnPercentage")
                                 Ctl(Of TextBox)(f, "tbxPosition").Text = "100"
                                 SetAndWait(f)
                             End Sub)
            Assert.Equal("The percentage must be less than 100.", user.Messages.Last())
            Assert.Empty(host.App.Model.Data.Sections)
        End Using
    End Sub

    ''' <summary>Vertically: walls stacked on a shared horizontal edge (W3 on W1) form one beam; separately: one per wall.</summary>
    <Theory>
    <InlineData("RDB_VB_setVBgroupesVertical", "RENVEFEN_01: 1 3|RENVEFEN_02: 2|RENVEFEN_03: 4")>
    <InlineData("RDB_VB_setVBseparately", "RENVEFEN_01: 1|RENVEFEN_02: 2|RENVEFEN_03: 3|RENVEFEN_04: 4")>
    Public Sub J2_OtherGroupings(mode As String, expected As String)
        Using host = OpenHost(), user As New User()
            user.Answer = Function(t) If(t.EndsWith("Save the model now?"), "No", Nothing)
            Work(host, user, Sub(f)
                                 SelectTab(f, "TabPageWalls", "TabPageVirtualBeams")
                                 Check(f, mode)
                                 SetAndWait(f)
                             End Sub)
            Assert.Equal(expected, String.Join("|", Beams(host)))
        End Using
    End Sub

    ''' <summary>A wall without a vertical contour line (a triangle) gets no beam when walls are grouped horizontally;
    ''' the user is told which.</summary>
    <Fact>
    Public Sub J2_WallWithoutVerticalEdge_IsLeftOutAndNamed()
        Using host = OpenHost(Sub(d)
                                  d.Nodes.AddRange({New NodeData With {.Y = 5}, New NodeData With {.X = 4, .Y = 5}, New NodeData With {.X = 2, .Y = 5, .Z = 3}})
                                  d.Lines.AddRange({New LineData With {.Node1 = 13, .Node2 = 14}, New LineData With {.Node1 = 14, .Node2 = 15}, New LineData With {.Node1 = 15, .Node2 = 13}})
                                  d.Domains.Add(New DomainData With {.Name = "T", .Lines = {17, 18, 19}})
                              End Sub), user As New User()
            user.Answer = Function(t) If(t.EndsWith("Save the model now?"), "No", Nothing)
            Work(host, user, Sub(f)
                                 SelectTab(f, "TabPageWalls", "TabPageVirtualBeams")
                                 Check(f, "RDB_VB_setVBgroupes")
                                 SetAndWait(f)
                             End Sub)
            Assert.Contains("Walls without a vertical contour line get no virtual beam." & vbCrLf & "Concerned walls: 6", user.Messages)
            Assert.DoesNotContain(Beams(host), Function(b) b.EndsWith(" 6"))
        End Using
    End Sub

    ''' <summary>A wall with one vertical edge (the triangle 6) and the wall 7 whose edge at x = 0 has two segments,
    ''' the upper one shared with 6: one beam.</summary>
    <Fact>
    Public Sub J2_WallSharingALaterSegmentOfItsEdge_IsGrouped()
        Using host = OpenHost(Sub(d)
                                  d.Nodes.AddRange({New NodeData With {.Y = 5}, New NodeData With {.X = 4, .Y = 5}, New NodeData With {.X = 4, .Y = 5, .Z = 3},
                                                    New NodeData With {.Y = 5, .Z = 3}, New NodeData With {.Y = 5, .Z = 1.5}, New NodeData With {.X = -1, .Y = 5, .Z = 3}})
                                  Dim chain = {17, 13, 14, 15, 16, 17, 18, 16}     ' lines 17 to 23 from node to node
                                  For i = 0 To 6
                                      d.Lines.Add(New LineData With {.Node1 = chain(i), .Node2 = chain(i + 1)})
                                  Next
                                  d.Domains.Add(New DomainData With {.Name = "T", .Lines = {21, 22, 23}})
                                  d.Domains.Add(New DomainData With {.Name = "W", .Lines = {17, 18, 19, 20, 21}})
                              End Sub), user As New User()
            user.Answer = Function(t) If(t.EndsWith("Save the model now?"), "No", Nothing)
            Work(host, user, Sub(f)
                                 SelectTab(f, "TabPageWalls", "TabPageVirtualBeams")
                                 Check(f, "RDB_VB_setVBgroupes")
                                 SetAndWait(f)
                             End Sub)
            Assert.Equal("RENVEFEN_04: 6 7", Beams(host).Last())
        End Using
    End Sub

    ''' <summary>Each option is saved on change and restored at the next start: the wall selection does not overwrite the
    ''' grouping.</summary>
    <Fact>
    Public Sub J2_OptionsAreRestoredAtTheNextStart()
        Using host = OpenHost(), user As New User()
            Work(host, user, Sub(f)
                                 SelectTab(f, "TabPageWalls", "TabPageVirtualBeams")
                                 Check(f, "RDB_VB_setVBseparately")
                                 Check(f, "RDB_VB_selection2")
                             End Sub)
            Using f = Prepared(host)
                Assert.True(Ctl(Of RadioButton)(f, "RDB_VB_setVBseparately").Checked AndAlso Ctl(Of RadioButton)(f, "RDB_VB_selection2").Checked)
            End Using
        End Using
    End Sub

    ''' <summary>Options the user typed or set are shown again when Setup prepares the next start, not the defaults
    ''' that the designer and SetLanguage write.</summary>
    <Fact>
    Public Sub J1_TypedOptionsAreRestoredAtTheNextStart()
        Using host = OpenHost(), user As New User()
            Work(host, user, Sub(f)
                                 SelectTab(f, "TabPageWalls", "TabPageSectionSegments")
                                 Ctl(Of TextBox)(f, "tbxPrefix").Text = "S-"
                                 Ctl(Of TextBox)(f, "tbxPosition").Text = "22"
                                 Ctl(Of TextBox)(f, "tbRasterAbstand").Text = "7"
                                 Ctl(Of CheckBox)(f, "CheckBoxInnerDomains").Checked = False
                                 Check(f, "RDB_duplicateVB")
                             End Sub)
            Using f As New VirtualBeamsSectionSegments
                f.Setup(host.App)
                ' The licence check has closed the form; its controls are read as the form holds them.
                Dim c = Function(n As String) CType(GetType(VirtualBeamsSectionSegments).GetProperty(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), Control)
                Assert.Equal({"S-", "22", "7"}, {c("tbxPrefix").Text, c("tbxPosition").Text, c("tbRasterAbstand").Text})
                Assert.False(CType(c("CheckBoxInnerDomains"), CheckBox).Checked)
                Assert.True(CType(c("RDB_duplicateVB"), RadioButton).Checked)
            End Using
        End Using
    End Sub

    ''' <summary>The host refuses the first group (W1 W2) with an invalid-domain code: that is reported, and the later
    ''' groups still get their beams, a taken name tried with the next number.</summary>
    <Fact>
    Public Sub J2_AGroupRefusedByTheHost_LaterGroupsStillGetTheirBeams()
        Using host = OpenHost(), user As New User()
            user.Answer = Function(t) If(t.EndsWith("Save the model now?"), "No", Nothing)
            Work(host, user, Sub(f)
                                 AxisVMVariables.AxisVirtualBeams = Derived(Of RefusingBeams)(AxisVMVariables.AxisVirtualBeams)
                                 SelectTab(f, "TabPageWalls", "TabPageVirtualBeams")
                                 Check(f, "RDB_VB_setVBgroupes")
                                 SetAndWait(f)
                             End Sub)
            Assert.Contains(user.Messages, Function(m) m.StartsWith("Domain index is invalid."))
            Assert.Equal({"RENVEFEN_01: 3", "RENVEFEN_02: 4"}, Beams(host))
        End Using
    End Sub

    ''' <summary>Only the sections at the level of the selected slab (S1, z = 3) stay shown, taken from those the active
    ''' window shows, by their IDs.</summary>
    <Fact>
    Public Sub J4_ShowOnlyVisible_KeepsTheShownSectionsAtTheSlabLevel()
        Using host = OpenHost(Sub(d)
                                  d.Domains(4).Selected = True
                                  For Each z In {0.0, 3.0, 0.0, 3.0}
                                      d.Sections.Add(New SectionData With {.Name = "Z" & z, .Section = New AxisVM.RSection With {.P = New AxisVM.RPoint3d With {.z = z}}})
                                  Next
                                  d.Windows.Add(New WindowData With {.VisibleSections = {2, 3, 4}})
                              End Sub), user As New User()
            Work(host, user, Sub(f)
                                 SelectTab(f, "TabPageSlabs")
                                 ' The designer keeps the button hidden; its click is what runs the job.
                                 Ctl(Of Button)(f, "BtnShowOnlyVisible").Visible = True
                                 Ctl(Of Button)(f, "BtnShowOnlyVisible").PerformClick()
                             End Sub)
            Assert.Equal({2, 4}, host.App.Model.Data.Windows(0).VisibleSections)
        End Using
    End Sub

    ''' <summary>A host call for one slab edge fails: the run stops with the error and the slab named, and is undone,
    ''' instead of placing that edge's segment from the previous edge's values.</summary>
    <Fact>
    Public Sub J3_AHostCallFailsForAnEdge_TheErrorIsShownAndTheRunUndone()
        Using host = OpenHost(), user As New User()
            Work(host, user, Sub(f)
                                 AxisVMVariables.AxisMembers = Derived(Of FailingMembers)(AxisVMVariables.AxisMembers)
                                 SelectTab(f, "TabPageSlabs")
                                 SetAndWait(f)
                             End Sub)
            Assert.Contains(user.Messages, Function(m) m.StartsWith("Error: ") AndAlso m.Contains("The call failed.") AndAlso m.Contains("ProblemDomain_ID5"))
            Assert.Empty(Sections(host))
        End Using
    End Sub

    ''' <summary>Section segments of walls run in a background worker: its progress, and on an error (a wall without a
    ''' horizontal edge, D6) the reset of the controls and the closing of the form, happen on the form's thread.</summary>
    <Fact>
    Public Sub J1_WallWithoutHorizontalEdge_ProgressAndErrorReachTheFormOnItsThread()
        Dim threads As New HashSet(Of Integer), ui = 0
        Using host = OpenHost(Sub(d)
                                  d.Nodes.AddRange({New NodeData With {.Y = 5, .Z = 1}, New NodeData With {.X = 2, .Y = 5}, New NodeData With {.X = 4, .Y = 5, .Z = 1}, New NodeData With {.X = 2, .Y = 5, .Z = 3}})
                                  d.Lines.AddRange({New LineData With {.Node1 = 13, .Node2 = 14}, New LineData With {.Node1 = 14, .Node2 = 15}, New LineData With {.Node1 = 15, .Node2 = 16}, New LineData With {.Node1 = 16, .Node2 = 13}})
                                  d.Domains.Add(New DomainData With {.Name = "D6", .Lines = {17, 18, 19, 20}})
                              End Sub), user As New User()
            Work(host, user, Sub(f)
                                 ui = Threading.Thread.CurrentThread.ManagedThreadId
                                 Dim seen = Sub() threads.Add(Threading.Thread.CurrentThread.ManagedThreadId)
                                 AddHandler Ctl(Of Label)(f, "lblTime").TextChanged, Sub() seen()
                                 AddHandler Ctl(Of Button)(f, "BtnSet").VisibleChanged, Sub() seen()
                                 AddHandler f.FormClosing, Sub() seen()
                                 SelectTab(f, "TabPageWalls", "TabPageSectionSegments")
                                 SetAndWait(f)
                             End Sub)
            Assert.Contains(user.Messages, Function(m) m.StartsWith("Error: ") AndAlso m.Contains("SetSectionSegmentsWalls"))
            Assert.Equal({ui}, threads)
        End Using
    End Sub

End Class

''' <summary>The host's virtual beams, refusing every beam over W1 as an invalid domain.</summary>
Friend Class RefusingBeams
    Inherits StandIns.VirtualBeams
    Public Overrides Function AddNewVirtualBeam(ByRef DomainIds As Array, DuplicateMode As AxisVM.EVBDomainsDuplicateMode, ByRef VirtualBeamParams As AxisVM.RVirtualBeamParams) As Integer
        If DomainIds.Cast(Of Object)().Any(Function(x) CInt(x) = 1) Then Return AxisVM.EVirtualBeamError.vbeDomainIndexIsInvalid
        Return MyBase.AddNewVirtualBeam(DomainIds, DuplicateMode, VirtualBeamParams)
    End Function
End Class

''' <summary>The host's members, whose call for member 2 fails while the slab segments are placed edge by edge.</summary>
Friend Class FailingMembers
    Inherits StandIns.Members
    Default Public Overrides ReadOnly Property Item(Index As Integer) As AxisVM.AxisVMMember
        Get
            If Index = 2 AndAlso New StackFrame(1).GetMethod().Name = "setSectionSegmentsSlabs" Then Throw New Runtime.InteropServices.COMException("The call failed.")
            Return MyBase.Item(Index)
        End Get
    End Property
End Class
