Imports AxisVMHost
Imports Newtonsoft.Json.Linq
Imports Xunit

''' <summary>The rules the computation rests on: the branches of the design spectrum and which storey a load
''' counts for.</summary>
Public Class RuleTests

    ''' <summary>Forces per storey (W = 300 kN over two storeys at 6 and 3 m: each gets Fd / 2) for periods in each
    ''' branch. SIA: γ 1, ag 0.1; EC type 1: ag = γ agR = 0.8 · 0.1, β 0.2; ground class A, q 2.</summary>
    <Theory>
    <InlineData(0, "0.1", "15.85 kN")>
    <InlineData(0, "3", "1.67 kN")>
    <InlineData(0, "5", "1.50 kN")>
    <InlineData(1, "0.1", "12.67 kN")>
    <InlineData(1, "0.3", "15.00 kN")>
    <InlineData(1, "5", "2.40 kN")>
    Public Sub Spectrum_BranchesOfSiaAndEurocode(code As Integer, period As String, perStorey As String)
        Using host = OpenHost(), user As New User()
            Dim table = Compute(host, user, period, Sub(f) Ctl(Of ComboBox)(f, "cbNorm").SelectedIndex = code)
            Assert.Equal({"Fd(2)|" & perStorey & "|" & perStorey, "Fd(1)|" & perStorey & "|" & perStorey}, table)
        End Using
    End Sub

    ''' <summary>EC type 1 past Td takes the floor β ag: β typed as ".3" (through ".") gives Sd = 0.3 · 0.08, Fd = 7.2 kN.</summary>
    <Fact>
    Public Sub Spectrum_BetaTypedByHand()
        Using host = OpenHost(), user As New User()
            Dim table = Compute(host, user, "5", Sub(f)
                                                     Ctl(Of ComboBox)(f, "cbNorm").SelectedIndex = 1
                                                     Ctl(Of TextBox)(f, "tbBeta").Text = "."
                                                     Ctl(Of TextBox)(f, "tbBeta").Text = ".3"
                                                 End Sub)
            Assert.Equal({"Fd(2)|3.60 kN|3.60 kN", "Fd(1)|3.60 kN|3.60 kN"}, table)
        End Using
    End Sub

    ''' <summary>A negative period lies in no branch of the spectrum: no loads are applied, and the user is told.</summary>
    <Fact>
    Public Sub Spectrum_NegativePeriodAppliesNoLoads()
        Using host = OpenHost(), user As New User()
            Assert.Empty(Compute(host, user, "-0.3"))
            Assert.Equal({"Die Lasten konnten nicht berechnet werden. Bitte Geschosse und Lasten prüfen."}, user.Messages)
            Assert.Equal({"G"}, host.App.Model.Data.LoadCases.Select(Function(c) c.Name))
        End Using
    End Sub

    ''' <summary>A node load above the lower storey counts for the top one, a load at the base and loads of an
    ''' unchecked load case for none: W = 130 + 200 kN, Fd = 41.25 kN shared as 6·130 : 3·200.</summary>
    <Fact>
    Public Sub Storeys_LoadsCountForTheStoreyTheyStandOn()
        Using host = OpenHost(Sub(d)
                                  d.LoadCases.Add(New LoadCaseData With {.Name = "Q"})
                                  d.Loads.Add(New LoadData With {.LoadCase = 1, .Type = "NodalForce", .Element = "Node", .Id = 9, .Values = {0, 0, -30}})
                                  d.Loads.Add(New LoadData With {.LoadCase = 1, .Type = "NodalForce", .Element = "Node", .Id = 10, .Values = {0, 0, -1000}})
                                  d.Loads.Add(New LoadData With {.LoadCase = 2, .Type = "DomainConstant", .Element = "Domain", .Id = 1, .Values = {0, 0, -100}})
                              End Sub), user As New User()
            Assert.Equal({"Fd(2)|23.32 kN|23.32 kN", "Fd(1)|17.93 kN|17.93 kN"}, Compute(host, user))
        End Using
    End Sub

    ''' <summary>A distributed line or member load from 0 to 4 m on the top storey's edge (qz -5 to -15 kN/m) adds its
    ''' 40 kN there: W = 140 + 200 kN, Fd = 42.5 kN shared as 6·140 : 3·200.</summary>
    <Theory>
    <InlineData("BeamDistributed")>
    <InlineData("RibDistributed")>
    <InlineData("BeamMemberDistributed")>
    <InlineData("RibMemberDistributed")>
    Public Sub Storeys_DistributedLoadsAddTheirResultant(type As String)
        Using host = OpenHost(Sub(d)
                                  d.Members.Add(New MemberData With {.Lines = {5}})
                                  d.Loads.Add(New LoadData With {.LoadCase = 1, .Type = type, .Id = If(type.Contains("Member"), 1, 5),
                                                                 .Values = {0, 0, -5, 0, 0, 0, 0, 0, -15, 0, 0, 0, 0, 4}})
                              End Sub), user As New User()
            Assert.Equal({"Fd(2)|24.79 kN|24.79 kN", "Fd(1)|17.71 kN|17.71 kN"}, Compute(host, user))
        End Using
    End Sub

    ''' <summary>A line load of qz -10 kN/m along member 2 (the top storey's 4 m edge), after the slab loads: its 40 kN
    ''' come from member 2's length, as in the test above.</summary>
    <Fact>
    Public Sub Storeys_LineLoadAlongAMemberTakesThatMembersLength()
        Using host = OpenHost(Sub(d)
                                  d.Members.AddRange({New MemberData With {.Lines = {2}}, New MemberData With {.Lines = {5}}})
                                  d.Loads.Add(New LoadData With {.LoadCase = 1, .Type = "DomainPolyAssoc", .Id = 2, .Values = {0, 0, 0, 0, -10, -10},
                                                                 .Extra = New Dictionary(Of String, JToken) From {{"Lines", New JArray(5)}}})
                              End Sub), user As New User()
            Assert.Equal({"Fd(2)|24.79 kN|24.79 kN", "Fd(1)|17.71 kN|17.71 kN"}, Compute(host, user))
        End Using
    End Sub

End Class
