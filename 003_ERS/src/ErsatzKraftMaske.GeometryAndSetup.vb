' Places AxisVM line elements into earthquake storeys by comparing their node heights with the
' storey levels in GeschosseHöheZ, computes polygon areas from coordinate arrays, and initialises
' the form from the running AxisVM model. Node heights are measured from the clamping height in
' tbEinspannH. Setup fills the storey lists and sets AnzahlGeschosseErdbeben, which both storey
' checks use as their starting index and as the value returned when no storey fits. GetLoadArea
' relies on ElementsSame to detect polygons lying in an axis plane. The calculation methods report
' a runtime error in a message box and close the form, while the Load and FormClosed handlers
' maintain UserResult, which decides whether the AxisVM reference is released.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports AxisVM
Imports System.Drawing.Drawing2D
Imports Welravik.Apps.Core


Partial Public Class ErsatzKraftMaske
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Checks elements from LineArray
    ''' </summary>
    ''' <param name="LinestoCheck">Lines To Check</param>
    ''' <returns>Number of storeys</returns>
    Private Function CheckElementStorey(ByVal LinestoCheck() As Long) As Long
        ' Any runtime error jumps to Fehler1, which shows the error and closes the form instead of
        ' returning a storey.
        On Error GoTo Fehler1
        Application.DoEvents()
        ' Application.DoEvents lets a click on cancel be processed during the scan; Cancel_Clicked
        ' is polled here and again for each line in the loop.
        If Cancel_Clicked Then
            CANCELHANDLER()
        End If

        Dim Storeys As Long

        Dim ActLine As AxisVM.AxisVMLine
        Dim StartNodeIndex As Long
        Dim EndNodeIndex As Long

        Dim zg As Double
        Dim zk As Double

        ' Two slots per line: UBound+1 lines give 2*(UBound+1) heights, stored as start and end
        ' pairs.
        Dim ArrayofCoords(2 * UBound(LinestoCheck) + 1) As Double

        ' The default is one past the highest valid storey index, so a caller can tell that no
        ' storey matched.
        CheckElementStorey = AnzahlGeschosseErdbeben

9001:
9002:   Dim n As Integer
        Dim p As Integer

        n = 0
        p = 0

9003:
        Do Until n > UBound(LinestoCheck)
            Application.DoEvents()
            If Cancel_Clicked Then
                CANCELHANDLER()
            End If

9004:       ActLine = AxisLines.Item(LinestoCheck(n))
9005:       StartNodeIndex = ActLine.StartNode
            Dim Coord As RPoint3d
9006:       AxisNodes.GetNodeCoord(StartNodeIndex, Coord)
9007:       zg = Coord.z - Convert.ToDouble(tbEinspannH.Value)
9008:       EndNodeIndex = ActLine.EndNode
9009:       AxisNodes.GetNodeCoord(EndNodeIndex, Coord)
9010:       zk = Coord.z - Convert.ToDouble(tbEinspannH.Value)

9011:       ArrayofCoords(p) = zg
9012:       ArrayofCoords(p + 1) = zk
9013:       p = p + 2
9014:       n = n + 1
9015:   Loop

9016:   Dim Maxx As Double
        Dim Minn As Double

        ' Rounding to 4 decimals makes heights that differ only by floating-point noise collapse
        ' in Distinct, so the Maxx = Minn test recognises level elements.
        Dim ArrayofCoords2(2 * UBound(LinestoCheck) + 1) As Double

9017:   n = 0
9018:   Do Until n > 2 * UBound(LinestoCheck) + 1
9019:       ArrayofCoords2(n) = FormatNumber(ArrayofCoords(n), 4)
9020:       n = n + 1
9021:   Loop

9023:   Dim UniqueZFrom As Double()
        UniqueZFrom = ArrayofCoords2.Distinct().ToArray()
9024:   Maxx = UniqueZFrom.Max()
9025:   Minn = UniqueZFrom.Min()
9026:
9027:   Storeys = AnzahlGeschosseErdbeben - 1

9028:   If Maxx = Minn Then
9029:       Do Until Storeys < 0
9030:           If Storeys = AnzahlGeschosseErdbeben - 1 Then
9031:               If Minn > 0 And (Minn < GeschosseHöheZ(Storeys) Or Math.Abs(Minn - GeschosseHöheZ(Storeys)) < 0.0001) Then
9032:                   CheckElementStorey = Storeys
                        Exit Do
9033:               End If
9034:           Else
9035:               If Storeys = 0 Then
                        ' Level elements are scanned from the top index down: index
                        ' AnzahlGeschosseErdbeben-1 takes heights above 0 up to its own
                        ' GeschosseHöheZ, a middle index s takes heights above GeschosseHöheZ(s+1)
                        ' up to GeschosseHöheZ(s) with 0.0001 tolerance, and index 0 takes
                        ' anything above GeschosseHöheZ(1). Example with three storeys and
                        ' GeschosseHöheZ = {9, 6, 3}: a flat line at z = 6 fails index 2 (6 > 3)
                        ' and matches index 1 (3 < 6 ≤ 6).
                        If Minn > GeschosseHöheZ(Storeys + 1) Then
9036:                       CheckElementStorey = Storeys
                            Exit Do
                        End If
                    ElseIf Minn > GeschosseHöheZ(Storeys + 1) And (Minn < GeschosseHöheZ(Storeys) Or Math.Abs(Minn - GeschosseHöheZ(Storeys)) < 0.0001) Then
                        CheckElementStorey = Storeys
                        Exit Do
                    End If
9038:           End If
9039:           Storeys = Storeys - 1
9040:       Loop
9041:   Else
9042:       Do Until Storeys < 0
9043:           If Storeys = AnzahlGeschosseErdbeben - 1 Then
9044:               If Math.Abs(Minn - 0) < 0.0001 And Math.Abs(Maxx - GeschosseHöheZ(Storeys)) < 0.0001 Then
9045:                   CheckElementStorey = Storeys
                        Exit Do
9046:               End If
9047:           Else
                    ' Elements with differing end heights match only when their ends coincide with
                    ' the storey bounds within 0.0001: the lowest index needs Minn at 0 and Maxx
                    ' at its level, a middle index s needs Minn at GeschosseHöheZ(s+1) and Maxx at
                    ' GeschosseHöheZ(s), and index 0 checks Minn only. With {9, 6, 3}, a line from
                    ' 3 to 6 gives index 1, while a line from 2 to 6 matches none and keeps the
                    ' default 3.
                    If Storeys = 0 Then
                        If Math.Abs(Minn - GeschosseHöheZ(Storeys + 1)) < 0.0001 Then
9049:                       CheckElementStorey = Storeys
                            Exit Do
                        End If
                    ElseIf Math.Abs(Minn - GeschosseHöheZ(Storeys + 1)) < 0.0001 And Math.Abs(Maxx - GeschosseHöheZ(Storeys)) < 0.0001 Then
                        CheckElementStorey = Storeys
                        Exit Do
                    End If
9051:           End If
9052:           Storeys = Storeys - 1
            Loop

            ' The height range is appended to LoadsSTR for every element with differing end
            ' heights, whether or not a storey matched.
            LoadsSTR = LoadsSTR & " HeigthMin " & Minn & " HeigthMax " & Maxx

        End If


        Exit Function

' Err.Erl reports the last numeric label passed, which identifies the failing step in the message.
Fehler1:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Me.Close()


    End Function

    ''' <summary>
    ''' Single-line variant that takes the line object instead of indices into AxisLines and rounds
    ''' to 3 decimals. For non-level lines it decides by the lower end only, so a line need not end
    ''' exactly on storey levels.
    ''' </summary>
    Private Function CheckElementStoreyFromLine(LinetoCheck As AxisVM.AxisVMLine) As Long
        On Error GoTo Fehler1
        Application.DoEvents()
        If Cancel_Clicked Then
            CANCELHANDLER()
        End If

        Dim StartNodeIndex As Long
        Dim EndNodeIndex As Long

        Dim zg As Double
        Dim zk As Double

        Dim ArrayofCoords(2) As Double

        CheckElementStoreyFromLine = AnzahlGeschosseErdbeben

9001:
9002:   Dim n As Long
        Dim p As Long

        n = 0
        p = 0

9003:   Do Until n = 1
            ' The loop body runs once, as n goes from 0 to 1, storing the start and end heights at
            ' indices 0 and 1.
            Application.DoEvents()
            If Cancel_Clicked Then
                CANCELHANDLER()
            End If

9005:       StartNodeIndex = LinetoCheck.StartNode
            Dim Coord As RPoint3d
9006:       AxisNodes.GetNodeCoord(StartNodeIndex, Coord)
9007:       zg = Coord.z - Convert.ToDouble(tbEinspannH.Value)
9008:       EndNodeIndex = LinetoCheck.EndNode
9009:       AxisNodes.GetNodeCoord(EndNodeIndex, Coord)
9010:       zk = Coord.z - Convert.ToDouble(tbEinspannH.Value)

9011:       ArrayofCoords(p) = zg
9012:       ArrayofCoords(p + 1) = zk
9013:       p = p + 2
9014:       n = n + 1
9015:   Loop

9016:   Dim ArrayofCoords2 As New List(Of Double)(ArrayofCoords.Count)
9017:   n = 0
9018:   Do Until n = UBound(ArrayofCoords)
9019:       ArrayofCoords2.Add(FormatNumber(ArrayofCoords(n), 3))
9020:       n = n + 1
9021:   Loop


9023:   Dim UniqueZFromz As IEnumerable(Of Double)
        ' Copying stops at UBound = 2, so only the two stored heights, rounded to 3 decimals,
        ' reach Distinct, Min and Max.
        UniqueZFromz = ArrayofCoords2.Distinct()
        Dim Maxx As Double
9024:   Maxx = UniqueZFromz.Max()
        Dim Minn As Double
9025:   Minn = UniqueZFromz.Min()
9026:
9027:   n = AnzahlGeschosseErdbeben - 1

9028:   If UniqueZFromz.Count = 1 Then

9029:       Do Until n < 0
9030:           If n = AnzahlGeschosseErdbeben - 1 Then
9031:               If UniqueZFromz(0) > 0 And (UniqueZFromz(0) < GeschosseHöheZ(n) Or Math.Abs(UniqueZFromz(0) - GeschosseHöheZ(n)) < 0.0001) Then
9032:                   CheckElementStoreyFromLine = n
                        Exit Do
9033:               End If
9034:           Else
9035:               If n = 0 Then
                        ' Level lines use the same bands as CheckElementStorey; index 0 again has
                        ' only a lower bound.
                        If UniqueZFromz(0) > GeschosseHöheZ(n + 1) Then
                            CheckElementStoreyFromLine = n
                            Exit Do
                        End If
                    ElseIf UniqueZFromz(0) > GeschosseHöheZ(n + 1) And (UniqueZFromz(0) < GeschosseHöheZ(n) Or Math.Abs(UniqueZFromz(0) - GeschosseHöheZ(n)) < 0.0001) Then
9036:                   CheckElementStoreyFromLine = n
                        Exit Do
                    End If
9038:           End If
9039:           n = n - 1
9040:       Loop
9041:   Else

9042:       Do Until n < 0
9043:           If n = AnzahlGeschosseErdbeben - 1 Then
9044:               If Minn >= 0 And Minn < GeschosseHöheZ(n) Then
9045:                   Return n
9046:               End If
9047:           Else
                    ' Non-level lines go to the half-open band holding their lower end: the lowest
                    ' index takes 0 ≤ Minn < its level, a middle index s takes GeschosseHöheZ(s+1)
                    ' ≤ Minn < GeschosseHöheZ(s), and index 0 takes Minn ≥ GeschosseHöheZ(1). With
                    ' {9, 6, 3}, a line from 2 to 6 returns 2 and a line from 3 to 9 returns 1.
                    If n = 0 Then
                        If Minn >= GeschosseHöheZ(n + 1) Then
                            Return n
                        End If
                    ElseIf Minn >= GeschosseHöheZ(n + 1) And Minn < GeschosseHöheZ(n) Then
9049:                   Return n
                    End If
9051:           End If
9052:           n = n - 1
            Loop

        End If

        ' Reached when no band fits, leaving the default AnzahlGeschosseErdbeben.
        Exit Function

Fehler1:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Me.Close()


    End Function

    ''' <summary>
    ''' Returns the area of a polygon given by parallel coordinate arrays whose vertices sit at
    ''' indices 1 through the upper bound; element 0 is not read. It applies the shoelace formula in
    ''' whichever axis plane the polygon lies, as detected by ElementsSame, and otherwise combines
    ''' the three projected areas.
    ''' </summary>
    Private Function GetLoadArea(Xx() As Double, Yy() As Double, Zz() As Double) As Double
        On Error GoTo Fehler1
12000:
12001:
        Dim i As Long
        Dim SumA As Double = 0
        Dim SumB As Double = 0
        Dim SumC As Double = 0

        Application.DoEvents()
        If Cancel_Clicked Then
            CANCELHANDLER()
        End If

12002:  GetLoadArea = 0
12003:  If ElementsSame(Xx) = True Then
12004:      i = 1
12005:      Do Until i = UBound(Yy)
12006:          GetLoadArea = GetLoadArea + ((Yy(i) * (Zz(i + 1))) - (Zz(i) * (Yy(i + 1))))
12007:          i = i + 1
12008:      Loop
            ' The loop covers edges 1→2 up to (n-1)→n, and this term adds the closing edge from
            ' the last vertex back to vertex 1; the absolute value makes the result independent of
            ' vertex order.
            GetLoadArea = GetLoadArea + ((Yy(UBound(Yy)) * (Zz(1))) - (Zz(UBound(Yy)) * (Yy(1))))
            GetLoadArea = Math.Abs(GetLoadArea) / 2

12009:  ElseIf ElementsSame(Yy) = True Then

12010:      i = 1
12011:      Do Until i = UBound(Xx)
12012:          GetLoadArea = GetLoadArea + ((Xx(i) * (Zz(i + 1))) - (Zz(i) * (Xx(i + 1))))
12013:          i = i + 1
12014:      Loop
            GetLoadArea = GetLoadArea + ((Xx(UBound(Xx)) * (Zz(1))) - (Zz(UBound(Xx)) * (Xx(1))))
            GetLoadArea = Math.Abs(GetLoadArea) / 2

12015:  ElseIf ElementsSame(Zz) = True Then

12016:      i = 1
12017:      Do Until i = UBound(Xx)
12018:          GetLoadArea = GetLoadArea + ((Xx(i) * (Yy(i + 1))) - (Yy(i) * (Xx(i + 1))))
12019:          i = i + 1
            Loop
            GetLoadArea = GetLoadArea + ((Xx(UBound(Xx)) * (Yy(1))) - (Yy(UBound(Xx)) * (Xx(1))))
            GetLoadArea = Math.Abs(GetLoadArea) / 2

12020:  Else
            ' Here no coordinate is constant. The three projected areas XZ (SumA), XY (SumB) and
            ' YZ (SumC) are combined as sqrt of the sum of squares.
            i = 1
            Do Until i = UBound(Xx)
                SumA = SumA + ((Xx(i) * (Zz(i + 1))) - (Zz(i) * (Xx(i + 1))))
                SumB = SumB + ((Xx(i) * (Yy(i + 1))) - (Yy(i) * (Xx(i + 1))))
                SumC = SumC + ((Yy(i) * (Zz(i + 1))) - (Zz(i) * (Yy(i + 1))))
                i = i + 1
            Loop
            SumA = SumA + ((Xx(UBound(Xx)) * (Zz(1))) - (Zz(UBound(Xx)) * (Xx(1))))
            SumB = SumB + ((Xx(UBound(Xx)) * (Yy(1))) - (Yy(UBound(Xx)) * (Xx(1))))
            SumC = SumC + ((Yy(UBound(Xx)) * (Zz(1))) - (Zz(UBound(Xx)) * (Yy(1))))
            SumA = Math.Abs(SumA) / 2
            SumB = Math.Abs(SumB) / 2
            SumC = Math.Abs(SumC) / 2

            ' For a plane polygon the three projected areas are the components of its vector area,
            ' so the root of their squares is the true area. Example: vertices (0,0,0), (1,0,0),
            ' (1,1,1), (0,1,1) give SumA = 1, SumB = 1, SumC = 0, hence √2 ≈ 1.414. A projection
            ' that rounds to 0 at 3 decimals is left out of the sum.
            If FormatNumber(SumB, 3) = 0 Then
                GetLoadArea = Math.Sqrt(SumA ^ 2 + SumC ^ 2)
            ElseIf FormatNumber(SumC, 3) = 0 Then
                GetLoadArea = Math.Sqrt(SumA ^ 2 + SumB ^ 2)
            ElseIf FormatNumber(SumA, 3) = 0 Then
                GetLoadArea = Math.Sqrt(SumB ^ 2 + SumC ^ 2)
            Else
                GetLoadArea = Math.Sqrt(SumA ^ 2 + SumB ^ 2 + SumC ^ 2)
            End If
12021:  End If
12022:  Return GetLoadArea

        Exit Function
Fehler1:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Me.Close()
    End Function

    ''' <summary>
    ''' Returns True when exactly one distinct value is found among the entries scanned, from index
    ''' 1 up to one below the upper bound; otherwise it keeps the default False.
    ''' </summary>
    Function ElementsSame(ByVal InputRange() As Double) As Boolean
        On Error GoTo Fehler1
        Dim i As Integer
        Dim col As New Collection

        ' Resume Next replaces the Fehler1 handler. Collection.Add with an existing key raises an
        ' error that is skipped, so each value, keyed by its string form, is stored once and
        ' col.Count equals the number of distinct values.
        On Error Resume Next
13001:  i = 1
13002:  Do Until i = UBound(InputRange)
13003:      col.Add(InputRange(i), InputRange(i))
13004:      i = i + 1
13005:  Loop
13006:  Dim cnt As Integer = col.Count

13007:  If cnt = 1 Then
            ElementsSame = True
        End If

13008:  On Error GoTo 0
        Exit Function
Fehler1:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Me.Close()
    End Function

    ''' <summary>
    ''' Initialises the form from the first model of the running AxisVM instance. The order matters:
    ''' the resource suffix must be known before any resource text is loaded, the updater may close
    ''' the form before controls are filled, and FormLoaded stays False until the defaults and
    ''' storey lists are in place.
    ''' </summary>
    Sub Setup()

        Dim toolTip1 As New ToolTip()
        Path = System.IO.Path.GetDirectoryName(fAxApp.FullExePath)
        Path2 = Path
        Path2 += "\AddOns"

        ' Initialisiert ToolTip
        toolTip1.AutoPopDelay = 5000
        toolTip1.InitialDelay = 1000
        toolTip1.ReshowDelay = 500
        toolTip1.ShowAlways = True

        tbBeta.Text = 0.2

        FormLoaded = False

        Adder = 0

        Me.Text = STR_PRG_ID

        AxisModels = fAxApp.Models
        AxisModel = AxisModels.Item(1)
        AxisSettings = AxisModel.Settings

        ' ResourceEnding selects the language variant of resource strings, such as "Z_OG" plus
        ' "_DE"; languages not listed fall back to English.
        AppSprache = AxisSettings.ProgramLanguage
        If AppSprache = ELanguage.lngGerman Then
            ResourceEnding = "_DE"
        ElseIf AppSprache = ELanguage.lngItalian Then
            ResourceEnding = "_IT"
        ElseIf AppSprache = ELanguage.lngFrench Then
            ResourceEnding = "_FR"
        ElseIf AppSprache = ELanguage.lngCzech Then
            ResourceEnding = "_CZ"
        Else
            ResourceEnding = "_EN"
        End If
        Call test()
        ' Only the first two characters of the version string are kept; they are passed to the
        ' updater as an integer.
        AxisVMVersion = fAxApp.Version.Substring(0, 2)

        Dim info = New ModulInfo With {
                .ModulName = Modul,
                .InstallierteVersion = New VersionInfo(Version, Subversion, Release)
                }

        Dim Pfad = System.IO.Path.GetDirectoryName(fAxApp.FullExePath)

        Dim upOK = WelravikUpdater.CheckOnStart($"{Pfad}\Plugins\")

        If upOK Then
            ' The language is passed with the underscore stripped, for example "DE" from "_DE". If
            ' the updater reports an update, the form closes and the rest of the setup is skipped.
            Dim resultUpdater = WelravikUpdater.RunUpdateCheck(New List(Of ModulInfo) From {info}, CInt(AxisVMVersion), Lizenznehmer, Dongle, $"{Pfad}\Plugins\", True, Regex.Replace(ResourceEnding, "[^a-zA-Z ]", ""))
            If resultUpdater = EUpdaterResult.urUpdate Then
                Me.Close()
                Exit Sub
            End If
        End If

        toolTip1.SetToolTip(lblZ, My.Resources.ResourceManager.GetString("Z_OG" & ResourceEnding))

        ' The item order fixes the indices used below: 0 is SIA, 1 is EU type 1 and 2 is EU type
        ' 2.
        cbNorm.Items.Add(My.Resources.ResourceManager.GetString("SIA"))
        cbNorm.Items.Add(My.Resources.ResourceManager.GetString("EU_typ1" & ResourceEnding))
        cbNorm.Items.Add(My.Resources.ResourceManager.GetString("EU_typ2" & ResourceEnding))

        Call LoadTexts()

        AxisNodes = AxisModel.Nodes
        AxisGeschosse = AxisModel.Storeys

        AxisDomains = AxisModel.Domains
        AxisLoadGroups = AxisModel.LoadGroups()
        AxisLoadCases = AxisModel.LoadCases()
        AxisLoadCombinations = AxisModel.LoadCombinations()
        AxisLoads = AxisModel.Loads()
        AxisStoreys = AxisModel.Storeys()
        AxisMembers = AxisModel.Members()
        AxisSurfaces = AxisModel.Surfaces()
        AxisLines = AxisModel.Lines()
        AxisNodes = AxisModel.Nodes()
        AxisDomains = AxisModel.Domains()
        AxisCalculation = AxisModel.Calculation()

        AxisResults = AxisModel.Results

        AnzahlGeschosse = AxisGeschosse.Count

        AxisSettings = AxisModel.Settings()

        ' The demo build caps the storey count at 4 and shows a notice.
        If DemoVersion = True Then
            If AnzahlGeschosse > 4 Then
                AnzahlGeschosse = 4
                FakeMsgBoxx.ResEnd = ResourceEnding
                Call FakeMsgBoxx.ShowDialog()
            End If
        End If

        If AxisSettings.NationalDesignCode = ENationalDesignCode.ndcSwiss_SIA26x Then
            Norm = "SIA"
            cbNorm.SelectedIndex = 0
        Else
            Norm = "EU1"
            cbNorm.SelectedIndex = 1
        End If

        ReDim GeschosseHöhe(AnzahlGeschosse)

        If AnzahlGeschosse > 0 Then
            ' The level at index AnzahlGeschosse becomes the clamping height, and every listed
            ' height is measured from it.
            Me.tbEinspannH.Value = AxisGeschosse.get_LevelZ(AnzahlGeschosse)
        End If
        ESH = tbEinspannH.Value
        If AnzahlGeschosse > 0 Then
            i = 1
            ' The loop stops before i reaches AnzahlGeschosse, so levels 1 to AnzahlGeschosse-1
            ' are listed and the clamping level is not; with 5 storeys, 4 entries appear.
            Do Until i = AnzahlGeschosse
                Me.lbGeschosse.Items.Add(My.Resources.ResourceManager.GetString("Geschoss" & ResourceEnding) & " " & i.ToString("00"))
                Me.lbZ.Items.Add(AxisGeschosse.get_LevelZ(i) - tbEinspannH.Value)
                i = i + 1
            Loop
            Call SortItems(lbZ)
            Call SortItems(lbGeschosse)
            If lbZ.Items.Count > 0 Then lbZ.SelectedIndex = 0
            If lbGeschosse.Items.Count > 0 Then lbGeschosse.SelectedIndex = 0
        End If

        ' Counting list entries makes AnzahlGeschosseErdbeben one less than AnzahlGeschosse when
        ' storeys exist; the storey checks use it as their loop start and no-match value.
        AnzahlGeschosseErdbeben = lbGeschosse.Items.Count  ' Erdbebengoschosse

        If DemoVersion = True Then
            If AnzahlGeschosseErdbeben > 4 Then
                AnzahlGeschosseErdbeben = 4
                FakeMsgBoxx.ResEnd = ResourceEnding
                Call FakeMsgBoxx.ShowDialog()
            End If
        End If

        lbBGKlasse.SelectedIndex = 0
        lbBWKlasse.SelectedIndex = 0
        lbQ.Value = 2
        tbagd.Text = FormatNumber(1, 1)
        ' FormLoaded becomes True only after every control default is assigned, and the tree,
        ' chart and vibration routines run after that.
        FormLoaded = True

        Call StatischeLastenTreeView()
        Call ChartUpdate()
        Call UpdateChart2_Geschosse()
        Call VibrationAnalysis()
        cbAnalyse.SelectedIndex = 0
        cbAnalyse.Enabled = False
        lbCT.SelectedIndex = -1
        Call WriteOffsetTextToRichTextBox()

        ' The language box uses a different order from the resource suffixes: German, French,
        ' Italian, Czech, then English for every other language.
        If AppSprache = ELanguage.lngGerman Then
            Me.cbSprache.SelectedIndex = 0
        ElseIf AppSprache = ELanguage.lngFrench Then
            Me.cbSprache.SelectedIndex = 1
        ElseIf AppSprache = ELanguage.lngItalian Then
            Me.cbSprache.SelectedIndex = 2
        ElseIf AppSprache = ELanguage.lngCzech Then
            Me.cbSprache.SelectedIndex = 3
        Else
            Me.cbSprache.SelectedIndex = 4
        End If

    End Sub

    Private Sub ErsatzKraftMaske_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

    End Sub

    ''' <summary>
    ''' The AxisVM application reference is released only when the dialog ended with eurOK.
    ''' </summary>
    Private Sub ErsatzKraftMaske_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If UserResult = eUserResult.eurOK Then
            fAxApp = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Both branches leave UserResult at eurOK; AfterSelection runs first only when the form was
    ''' opened with eurAfterSelection.
    ''' </summary>
    Public Sub ErsatzKraftMaske_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UIHelper.ApplyTheme(Me)

        If UserResult = eUserResult.eurAfterSelection Then
            AfterSelection()
            UserResult = eUserResult.eurOK
        Else
            UserResult = eUserResult.eurOK
        End If
    End Sub


End Class
