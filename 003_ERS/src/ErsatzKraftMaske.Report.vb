' Fills a Word report from a macro-enabled template stored in the program resources, using values
' already held on this form and data read live from the open AxisVM model. Bericht picks the
' template by report radio button and UI language, writes it to the temp folder and creates a
' hidden document from it. It then works through the template section by section: tagged content
' controls get text, check states or dropdown choices, and numbered tables get rows appended for
' walls, materials, rebar grades, load cases, storey forces and seismic storey results. Wall,
' column and slab selections in the model are set only to read ids and are cleared again right
' away. Many form fields read here, such as storey counts, Fall or Komb, FdiX, FdiY, TotalLast and
' the spectrum values, are not computed in this method and are expected to be set before it runs.
Imports System.IO
Imports AxisVM
Imports Microsoft.Office.Interop
Imports System.Drawing.Imaging
Partial Public Class ErsatzKraftMaske
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs as one long sequence against a single Word instance. The tagged sections are
    ''' independent of each other, so a template lacking a tag only produces a message box and the
    ''' remaining sections still run. A missing table index or any failing COM call leaves the Try
    ''' block instead and ends the whole report through the Catch.
    ''' </summary>
    Private Sub Bericht()
        'Word-Application erzeugen
        Dim appWord As Word.Application = Nothing
        ' Both Word references are declared outside the Try so the Catch block can see how far
        ' creation got and close the document or quit Word accordingly.
        Dim docWordDoc As Word.Document = Nothing
        Try
            ' Letting pending window messages run here repaints the form and lets its timer tick
            ' before Word starts up; the same call is repeated between report sections for the
            ' same reason.
            Application.DoEvents()
997:
998:        appWord = New Word.Application
            ' Under automation, Word alerts are limited to message boxes, so a prompt from the
            ' template can still appear and wait for the user.
            appWord.DisplayAlerts = Word.WdAlertLevel.wdAlertsMessageBox
            ' The temp folder is used twice: the embedded template is written there as
            ' tempDOC.dotm, and the spectrum chart is later saved there as spectrum.jpeg. Both
            ' files are overwritten on every run.
            Dim ersatzkraftverfahren As String = IO.Path.GetTempPath()
            Dim vorlage As Byte()
            ' Template choice: the plain report and the Wallis report each have a German and a
            ' French byte array, picked by AppSprache. Any other language, or neither radio button
            ' checked, leaves vorlage Nothing. That skips all filling and only shows the empty
            ' Word instance at the end.
            If rbBericht.Checked = True Then
                If AppSprache = ELanguage.lngGerman Then
                    vorlage = My.Resources.Erdbebensicherheit_von_Bauwerken
                ElseIf AppSprache = ELanguage.lngFrench Then
                    vorlage = My.Resources.Sécurité_parasismique_de_Bâtiments
                Else
                    vorlage = Nothing
                End If
            ElseIf rbBerichtnachWallis.Checked = True Then
                ' The Wallis report has its own German and French template pair, with a different
                ' table layout handled by the table index branches further down.
                If AppSprache = ELanguage.lngGerman Then
                    vorlage = My.Resources.Erdbebensicherheit_von_Bauwerken_Wallis_DVBU
                ElseIf AppSprache = ELanguage.lngFrench Then
                    vorlage = My.Resources.Erdbebensicherheit_von_Bauwerken_Wallis_FR
                Else
                    vorlage = Nothing
                End If
            Else
                vorlage = Nothing
            End If
1004:       If Not (vorlage Is Nothing) Then
1001:           System.IO.File.WriteAllBytes(ersatzkraftverfahren & "\tempDOC.dotm", vorlage)
1002:           Dim vorlagenpfad As String = ersatzkraftverfahren & "\tempDOC.dotm"
1003:           appWord.Visible = False
                ' Documents.Add with Template creates a new unsaved document based on the temp
                ' file, so the temp template itself is not edited and the user gets a fresh
                ' document.
                docWordDoc = appWord.Documents.Add(Template:=vorlagenpfad)
                'Content-Control's with Tag _bwk (fbm-Bauwerkklasse) get their selection
                Dim cc As Word.ContentControls
                ' cc and ctrl are shared by all tagged sections below; each section reassigns cc
                ' with SelectContentControlsByTag before looping, so no section sees the previous
                ' section's controls.
                Dim ctrl As Word.ContentControl
1005:           cc = docWordDoc.ContentControls
1006:
1008:           cc = docWordDoc.SelectContentControlsByTag("_bwk")
                ' _bwk dropdowns: BWKlasse 0, 1 or 2 selects entry 1, 2 or 3, because Word's
                ' DropdownListEntries collection starts at 1. Any other value leaves the
                ' template's default entry. Example: BWKlasse = 2 selects the third entry.
                Application.DoEvents()
1009:           If cc.Count <> 0 Then
1010:               For Each ctrl In cc
1011:                   If BWKlasse = 0 Then
1012:                       ctrl.DropdownListEntries(1).Select()
1013:
                        ElseIf BWKlasse = 1 Then
1014:                       ctrl.DropdownListEntries(2).Select()
1015:
                        ElseIf BWKlasse = 2 Then
1016:                       ctrl.DropdownListEntries(3).Select()
1017:
                        End If
                    Next
                Else
1018:               MsgBox("No content controls found with that tag value. _bwk")
                End If
                'Content-Control's with Tag _anz_sto (Anzahl Stockwerke) get their button selection
1019:           cc = docWordDoc.SelectContentControlsByTag("_anz_sto")
                ' The storey count written into every _anz_sto control is the number of entries in
                ' lbGeschosse, converted implicitly from Integer to text.
                Application.DoEvents()
1020:           If cc.Count <> 0 Then
                    For Each ctrl In cc
1021:                   ctrl.Range.Text = lbGeschosse.Items.Count
                    Next
                Else
1022:               MsgBox("No content controls found with that tag value. _anz_sto")
                End If
                'Content-Control's with Tag _hoh_sto (Anzahl Stockwerke Höhe) get their button selection
1023:           cc = docWordDoc.SelectContentControlsByTag("_hoh_sto")
1024:           If cc.Count <> 0 Then
                    ' Storey height is the first lbZ entry, which is also written below as the
                    ' building height, divided by the number of lbGeschosse entries and rounded to
                    ' two decimals. Example: 12.6 over 4 entries gives '3.15 m'.
                    For Each ctrl In cc
1025:                   ctrl.Range.Text = FormatNumber(lbZ.Items(0) / lbGeschosse.Items.Count, 2).ToString & " m"
                    Next
                Else
1026:               MsgBox("No content controls found with that tag value. _hoh_sto")
                End If
                'Content-Control's with Tag _hoh_geb (Hoehe des Gebaeudes) get their button selection
1027:           cc = docWordDoc.SelectContentControlsByTag("_hoh_geb")
                ' Building height is the first lbZ entry, rounded to two decimals with ' m'
                ' appended.
                Application.DoEvents()
1028:           If cc.Count <> 0 Then
1029:               For Each ctrl In cc
1030:                   ctrl.Range.Text = FormatNumber(lbZ.Items(0), 2) & " m"
                    Next
                Else
1031:               MsgBox("No content controls found with that tag value. _hoh_geb")
                End If
                'Content-Control's with Tag _anz_unt_ges (Anzahl Untergeschosse) get their button selection
1032:           cc = docWordDoc.SelectContentControlsByTag("_anz_unt_ges")
                ' _anz_unt_ges: the fixing height from tbEinspannH is compared with the model
                ' levels from the top down, through get_LevelZ(AnzahlGeschosse - i) with i
                ' counting up from 0. The i at the match is therefore how many levels lie above
                ' the matching one. Example: AnzahlGeschosse = 5 and a fixing height equal to
                ' level 3 matches at i = 2, so '2' is written.
                Application.DoEvents()
                ' Keeps its default 0 when no level matches; the _ja_hg section reads it together
                ' with SlectionFound.
                Dim AnzahlUnterGeschosseGesamt As Integer
                ' Set only on a match. The comparison is an exact Double equality, so the two
                ' heights must agree exactly for the flag to turn True.
                Dim SlectionFound As Boolean = False
1033:           If cc.Count <> 0 Then
1035:               For Each ctrl In cc
1034:                   i = 0
1036:                   Do Until i = AnzahlGeschosse
1037:                       If Convert.ToDouble(tbEinspannH.Value) = AxisGeschosse.get_LevelZ(AnzahlGeschosse - i) Then
1038:                           AnzahlUnterGeschosseGesamt = i
                                ctrl.Range.Text = AnzahlUnterGeschosseGesamt
                                SlectionFound = True
1039:
                            End If
1040:                       i = i + 1
1041:
                        Loop
                    Next
                Else
1042:               MsgBox("No content controls found with that tag value. _anz_unt_ges")
                End If
10420:          AxisNodes = AxisModel.Nodes
                ' Plan bounding box of the whole model: node 1 seeds both the minimum and the
                ' maximum, and every further node widens them. Node 1 is read unconditionally, so
                ' the model needs at least one node.
                Dim nodeX As Double = 0
                Dim nodeY As Double = 0
                Dim nodeminX As Double = 0
                Dim nodeminY As Double = 0
                Dim MyRNode As RNode
10421:          AxisNodes.GetNode(1, MyRNode)
10422:          nodeX = MyRNode.x
10423:          nodeminX = MyRNode.x
10424:          nodeY = MyRNode.y
10425:          nodeminY = MyRNode.y
                ' i is not declared in this method and serves as the counter of most loops below,
                ' so each loop sets it before use. Here it starts at 2 because node 1 already
                ' seeded the extremes.
                i = 2
10426:          Do Until i > AxisNodes.Count
10427:              AxisNodes.GetNode(i, MyRNode)
10428:              If MyRNode.x > nodeX Then
10429:                  nodeX = MyRNode.x
                    End If
10430:              If MyRNode.x < nodeminX Then
10431:                  nodeminX = MyRNode.x
                    End If
10432:              If MyRNode.y > nodeY Then
10433:                  nodeY = MyRNode.y
10434:
                    End If
10435:              If MyRNode.y < nodeminY Then
10436:                  nodeminY = MyRNode.y
10437:
                    End If
10438:              i = i + 1
                Loop
                ' Lange always gets the larger plan extent and Breite the smaller, whichever axis
                ' each lies along. Example: x from 0 to 20 and y from -2 to 10 give extents 20 and
                ' 12, so Lange = 20 and Breite = 12. Swapping the axes in the model gives the same
                ' pair.
                Dim Lange As Double
                Dim Breite As Double
10439:          If nodeX - nodeminX >= nodeY - nodeminY Then
10440:              Lange = nodeX - nodeminX
10441:              Breite = nodeY - nodeminY
10442:
                Else
10443:              Lange = nodeY - nodeminY
10444:              Breite = nodeX - nodeminX
                End If
                'Content-Control's with Tag _lange (Gebäudelänge) get their button selection
1043:           cc = docWordDoc.SelectContentControlsByTag("_lange")
                ' Plan lengths are written with two decimals and 'm' attached without a space,
                ' unlike the ' m' used for the heights above.
                Application.DoEvents()
1044:           If cc.Count <> 0 Then
1045:               For Each ctrl In cc
1047:                   ctrl.Range.Text = FormatNumber(Lange, 2) & "m"
1052:
                    Next
                Else
1053:               MsgBox("No content controls found with that tag value. _lange")
                End If
                'Content-Control's with Tag _breite (Gebäudebreite) get their button selection
1054:           cc = docWordDoc.SelectContentControlsByTag("_breite")
                ' _breite receives the smaller extent from the bounding box.
                Application.DoEvents()
1055:           If cc.Count <> 0 Then
                    For Each ctrl In cc
1060:                   ctrl.Range.Text = FormatNumber(Breite, 2) & "m"
                    Next
                Else
1062:               MsgBox("No content controls found with that tag value. _breite")
                End If
                'Content-Control's with Tag _vert_trag (vertikal tragende Elemente) get their button selection
                Dim VerticStrClmSw As String = ""

                'Selektion von Wand
                Dim UserSelectionvwId As Integer() = {10000}
                ' Receives the surface attributes of one wall at a time; it is reset to Nothing
                ' after each wall so no field carries over to the next id.
                Dim SurfaceAttrVer As RSurfaceAttr
                ' Starts empty and is resized once per material type in the grouping loops; the
                ' column and slab sections clear it as well.
                Dim DickeFiltered() As Double = {}
                Dim AxisMaterial As AxisVM.AxisVMMaterials
                ' The call that selects all walls returns their count, and this section runs only
                ' for at least one wall. The selection is cleared and the view refreshed right
                ' away, so the model is not left with everything selected.
                If AxisDomains.SelectAllWalls(ELongBoolean.lbTrue) > 0 Then
                    AxisDomains.SelectAllWalls(ELongBoolean.lbFalse)
                    AxisModel.Refresh()
                    ' Buffer for up to 10000 wall ids, built with Array.CreateInstance so the
                    ' bounds from lowerBounds apply. The loop below reads it from index 1 to its
                    ' upper bound after GetSelectedWallIds has filled it.
                    Dim stvwId As Array
                    stvwId = Array.CreateInstance(GetType(Int32), UserSelectionvwId, lowerBounds)
                    ' These parallel arrays have 10001 slots each, since a VB array bound names
                    ' the last index. Slots that are never written keep the enum default 0 or a
                    ' thickness of 0.
                    Dim MaterialTypVertikal(10000) As AxisVM.EMaterialType
                    Dim DickeVertikal(10000) As Double
                    Dim tablevert As Word.Table
                    Dim tablezeilevert As Long
                    ' Only the plain report fills the per-wall table, its first table. The Wallis
                    ' report gets only the summary wall text built further down.
                    If rbBericht.Checked = True Then
                        tablevert = docWordDoc.Tables(1)
                        ' Wall rows start at row 2, leaving row 1 of the template table untouched.
                        tablezeilevert = 2
                    End If
                    'Material-Selektion (Typ & Dicke) erstellen
10620:              AxisMaterial = AxisModel.Materials
10621:              Dim AxisEdgeconnections As AxisVM.AxisVMEdgeConnections = AxisModel.EdgeConnections
                    ' Edge connections whose x stiffness is at most 10 mark their DomainId for
                    ' exclusion from the wall list. cWallEdgeecId has Count + 1 slots and is
                    ' filled compactly through d, so the slots after the last hit stay 0.
                    Dim EdgeRecord As REdgeConnectionRec
10623:              Dim cWallEdgeecId(AxisEdgeconnections.Count) As Integer
10624:              Dim c As Integer = 1
10625:              Dim d As Integer = 0
10626:              Do Until c > AxisEdgeconnections.Count
10627:                  AxisEdgeconnections.GetRec(c, EdgeRecord)
10628:                  If EdgeRecord.Stiffnesses.x <= 10 Then
10629:                      cWallEdgeecId(d) = EdgeRecord.DomainId
10630:                      d = d + 1
                        End If
10631:                  EdgeRecord = Nothing
10632:                  c = c + 1
                    Loop
                    ' Distinct drops repeated domain ids, since one domain can own several such
                    ' edge connections; Contains below checks each wall id against this set.
                    Dim cWallEdgecCantDefined() As Integer = cWallEdgeecId.Distinct().ToArray()
10633:              Dim UserSelectionSl As Long = AxisDomains.SelectAllWalls(ELongBoolean.lbTrue)
10634:              AxisDomains.GetSelectedWallIds(stvwId)
                    ' Walls are selected a second time only so their ids can be read through
                    ' GetSelectedWallIds. They are then deselected and the view refreshed, so no
                    ' selection made for the report stays visible.
                    AxisDomains.SelectAllWalls(ELongBoolean.lbFalse)
                    AxisModel.Refresh()
10635:              i = 1
10636:              Dim e As Integer = 0
                    ' Excluded walls advance i but not e, so MaterialTypVertikal and DickeVertikal
                    ' stay packed from index 0 with only the listed walls.
                    Do Until i > UBound(stvwId, 1)
10637:                  If Not cWallEdgecCantDefined.Contains(stvwId(i)) Then
10638:                      AxisDomains(stvwId(i)).GetSurfaceAttr(SurfaceAttrVer)
10639:                      MaterialTypVertikal(e) = AxisMaterial.Item(SurfaceAttrVer.MaterialId).MaterialType
10640:                      DickeVertikal(e) = SurfaceAttrVer.Thickness
10641:                      If rbBericht.Checked = True Then
10642:                          tablevert.Cell(tablezeilevert, 1).Range.Text = stvwId(i)
                                ' Thickness times 100 is written as whole centimetres, so 0.25
                                ' gives '25 cm'. Area is written with two decimals in m2.
                                tablevert.Cell(tablezeilevert, 2).Range.Text = FormatNumber(SurfaceAttrVer.Thickness * 100, 0) & " cm"
                                tablevert.Cell(tablezeilevert, 3).Range.Text = FormatNumber(AxisDomains(stvwId(i)).Area, 2) & " m2"
                                ' Column 4 gets a localized material label, looked up by a key
                                ' prefix plus ResourceEnding. A material type other than the six
                                ' codes tested here leaves the cell empty.
                                If AxisMaterial.Item(SurfaceAttrVer.MaterialId).MaterialType = 4 Then
                                    tablevert.Cell(tablezeilevert, 4).Range.Text = My.Resources.ResourceManager.GetString("brAl" & ResourceEnding)
                                ElseIf AxisMaterial.Item(SurfaceAttrVer.MaterialId).MaterialType = 5 Then
                                    tablevert.Cell(tablezeilevert, 4).Range.Text = My.Resources.ResourceManager.GetString("brMa" & ResourceEnding)
                                ElseIf AxisMaterial.Item(SurfaceAttrVer.MaterialId).MaterialType = 2 Then
                                    tablevert.Cell(tablezeilevert, 4).Range.Text = My.Resources.ResourceManager.GetString("brStBe" & ResourceEnding)
                                ElseIf AxisMaterial.Item(SurfaceAttrVer.MaterialId).MaterialType = 1 Then
                                    tablevert.Cell(tablezeilevert, 4).Range.Text = My.Resources.ResourceManager.GetString("brSt" & ResourceEnding)
                                ElseIf AxisMaterial.Item(SurfaceAttrVer.MaterialId).MaterialType = 3 Then
                                    tablevert.Cell(tablezeilevert, 4).Range.Text = My.Resources.ResourceManager.GetString("brHo" & ResourceEnding)
                                ElseIf AxisMaterial.Item(SurfaceAttrVer.MaterialId).MaterialType = 0 Then
                                    tablevert.Cell(tablezeilevert, 4).Range.Text = My.Resources.ResourceManager.GetString("brBeMa" & ResourceEnding)
                                End If
                                ' tablezeilevert advances with each appended row, so the next wall
                                ' goes into the row just added.
                                tablezeilevert = tablezeilevert + 1
                                tablevert.Rows.Add()
                            End If
                            e = e + 1
                        End If

                        i = i + 1
                        SurfaceAttrVer = Nothing
                    Loop
                    ' Distinct material types of the listed walls; the unfilled slots add the
                    ' default value 0 to this list. MaterialUniqueValues is not declared in this
                    ' method and is reused by the column and slab sections.
                    MaterialUniqueValues = MaterialTypVertikal.Distinct().ToArray()
                    i = 0
1234:
1235:
                    'Alle Wände durchgehen
1236:              Do Until i = UBound(MaterialUniqueValues, 1)
                        'Alle unikaten Materialien durchgehen
                        Dim valuefiltered = Array.FindAll(MaterialTypVertikal, AddressOf searchfunc)
237:                    ReDim DickeFiltered(UBound(valuefiltered, 1))
                        'Mittel der Dicken pro Materialien
                        e = 0
                        ' e walks the full MaterialTypVertikal array while e1 packs the
                        ' thicknesses of the current material type into DickeFiltered from index
                        ' 0.
                        Dim e1 As Integer = 0
                        'array an dicken für das jeweilige Materiale erstellen anhand des Materialtyps(Zeichenketten)
1238:                  Do Until e = UBound(MaterialTypVertikal, 1)
                            If MaterialTypVertikal(e) = MaterialUniqueValues(i) Then
                                DickeFiltered(e1) = DickeVertikal(e)
                                e1 = e1 + 1
                            End If
239:                        e = e + 1
                        Loop
                        'Kleinst, grösste dicke speichern
12310:                  Dim DickeVertikalMin As Double = FormatNumber(DickeFiltered.Min * 100, 0)
12311:                  Dim DickeVertikalMax As Double = FormatNumber(DickeFiltered.Max * 100, 0)
12312:                  Dim DickenstringWand As String = ""
                        ' Min and max are rounded to whole centimetres before they are compared,
                        ' so walls of 0.249 m and 0.251 m both become 25 and print a single
                        ' '25cm'. Differing values print a range such as '20cm - 30cm'.
                        If DickeVertikalMin = DickeVertikalMax Then
                            DickenstringWand = DickeVertikalMax & "cm"
                        Else
                            DickenstringWand = DickeVertikalMin & "cm" & " - " & DickeVertikalMax & "cm"
                        End If
12313:                  If MaterialUniqueValues(i) = 4 Then
                            ' Each material type contributes one line: its localized wall label, a
                            ' space, the thickness text and a newline. VerticStrClmSw keeps
                            ' growing through the column section and is written to _vert_trag only
                            ' after both.
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brAlWa" & ResourceEnding) & " " & DickenstringWand & vbNewLine
12314:
                        ElseIf MaterialUniqueValues(i) = 5 Then
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brMaWa" & ResourceEnding) & " " & DickenstringWand & vbNewLine
12315:
                        ElseIf MaterialUniqueValues(i) = 2 Then
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brStBeWa" & ResourceEnding) & " " & DickenstringWand & vbNewLine
12316:
                        ElseIf MaterialUniqueValues(i) = 1 Then
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brStWa" & ResourceEnding) & " " & DickenstringWand & vbNewLine
12317:
                        ElseIf MaterialUniqueValues(i) = 3 Then
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brHoWa" & ResourceEnding) & " " & DickenstringWand & vbNewLine
12318:
                        ElseIf MaterialUniqueValues(i) = 0 Then
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brWaBeMa" & ResourceEnding) & " " & DickenstringWand & vbNewLine
                        End If
12319:                  i = i + 1
12320:                  Array.Clear(DickeFiltered, 0, DickeFiltered.Length)
12321:                  Array.Clear(valuefiltered, 0, valuefiltered.Length)
                    Loop
                End If
                ' Columns are described by cross-section name rather than by thickness, and their
                ' lines are appended to the same VerticStrClmSw text as the walls.
                AxisMaterial = AxisModel.Materials
                AxisMembers = AxisModel.Members
                Dim AxisCrosssection As AxisVM.AxisVMCrossSections = AxisModel.CrossSections
                ' This runs only for more than one column, and the selection is cleared again
                ' right after the ids are read.
                If AxisMembers.SelectAllColumns(ELongBoolean.lbTrue) > 1 Then
                    AxisMembers.SelectAllColumns(ELongBoolean.lbFalse)
                    AxisModel.Refresh()
                    Dim selmembID As Long
12322:              selmembID = 0
                    Dim membId As Integer() = {10000}
                    Dim stmembId As Array
                    ' Same 10000-slot id buffer pattern as for walls, filled by
                    ' GetSelectedColumnIds while all columns are selected.
                    stmembId = Array.CreateInstance(GetType(Int32), membId, lowerBounds)
                    Dim SurfaceAttrmemb As RSurfaceAttr
                    Dim selmembIdSt As Long
                    ' GetBeamData writes a material index into MaterialTypeColumn and a
                    ' cross-section index into LfDimXColumn, both at i - 1, so these arrays start
                    ' at 0 while the id buffer is read from 1.
                    Dim MaterialTypeColumn(10000) As AxisVM.EMaterialType
                    Dim LfDimXColumn(10000) As Double
                    Dim LfDimYColumn(10000) As Double
                    Dim Beam_xo, Beam_yo As RPoint3d
12323:              selmembIdSt = AxisMembers.SelectAllColumns(ELongBoolean.lbTrue)
12324:              AxisMembers.GetSelectedColumnIds(stmembId)
                    ' Column selection is dropped and the view refreshed as soon as the ids are
                    ' read, matching the wall section.
                    AxisMembers.SelectAllColumns(ELongBoolean.lbFalse)
                    AxisModel.Refresh()
12325:              i = 1
12326:              Dim z As Integer = 0
12327:              Do Until i > UBound(stmembId, 1)
12328:                  AxisMembers.Item(stmembId(i)).GetBeamData(MaterialTypeColumn(i - 1), LfDimXColumn(i - 1), LfDimXColumn(i - 1), Beam_xo, Beam_yo)
                        ' Replaces the material index just read with that material's type, so
                        ' columns can be grouped by type like the walls.
                        MaterialTypeColumn(i - 1) = AxisMaterial.Item(MaterialTypeColumn(i - 1)).MaterialType
12329:                  i = i + 1
                        SurfaceAttrmemb = Nothing
                    Loop
12330:              Array.Clear(MaterialUniqueValues, 0, MaterialUniqueValues.Length)
12331:              MaterialUniqueValues = Nothing
12332:              MaterialUniqueValues = MaterialTypeColumn.Distinct().ToArray()
                    Dim StrClmVert() As String = Nothing
12333:              Dim e As Integer = 0
                    Dim e1 As Integer = 0
12334:              Dim BreiteCrossBeamBottomMin As Double = 0
12335:              Dim BreiteCrossBeamBottomMax As Double = 0
                    Dim valuefiltered() As AxisVM.EMaterialType = Nothing
12336:              i = 0
12337:              Dim DickenstringName As String = ""
12338:              Do Until i = UBound(MaterialUniqueValues, 1)
12339:                  valuefiltered = Array.FindAll(MaterialTypeColumn, AddressOf searchfunc)
12340:                  Dim DickeFilteredBeamName(UBound(valuefiltered, 1)) As String
12341:                  e = 0
12342:                  e1 = 0
12343:                  Do Until e = UBound(MaterialTypeColumn, 1)
12345:                      If MaterialTypeColumn(e) = MaterialUniqueValues(i) Then
123451:                         If LfDimXColumn(e) > 0 Then
12346:                              DickeFilteredBeamName(e1) = AxisCrosssection(CInt(LfDimXColumn(e))).Name
                                End If
12347:                          e1 = e1 + 1
12348:
                            End If
12349:                      e = e + 1
12350:
                        Loop
12351:                  Dim DickenstringName1 As String = ""
                        ' A cross-section name is stored only for an entry whose cross-section
                        ' index is above 0. Distinct collapses repeated names before Join lists
                        ' them separated by ' - '.
                        Dim NameCrosssec() As String = DickeFilteredBeamName.Distinct().ToArray()
                        DickenstringName1 = String.Join(" - ", NameCrosssec)
12352:                  If MaterialUniqueValues(i) = 4 Then
                            ' Column lines reuse the wall material codes but with the column label
                            ' keys.
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brAlSt" & ResourceEnding) & " " & DickenstringName1 & vbNewLine
                        ElseIf MaterialUniqueValues(i) = 5 Then
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brMaSt" & ResourceEnding) & " " & DickenstringName1 & vbNewLine
                        ElseIf MaterialUniqueValues(i) = 2 Then
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brStBeSt" & ResourceEnding) & " " & DickenstringName1 & vbNewLine
                        ElseIf MaterialUniqueValues(i) = 1 Then
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brStSt" & ResourceEnding) & " " & DickenstringName1 & vbNewLine
                        ElseIf MaterialUniqueValues(i) = 3 Then
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brHoSt" & ResourceEnding) & " " & DickenstringName1 & vbNewLine
                        ElseIf MaterialUniqueValues(i) = 0 Then
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brStBeMa" & ResourceEnding) & " " & DickenstringName1 & vbNewLine
                        End If
                        i = i + 1
12353:                  Array.Clear(DickeFiltered, 0, DickeFiltered.Length)
                        Array.Clear(valuefiltered, 0, valuefiltered.Length)
                    Loop
                End If
12354:          cc = docWordDoc.SelectContentControlsByTag("_vert_trag")
                ' Written once both the wall and the column lines are complete. With no walls and
                ' at most one column, the text stays empty.
                Application.DoEvents()
12355:          If cc.Count <> 0 Then
                    For Each ctrl In cc
12356:                  ctrl.Range.Text = VerticStrClmSw
                    Next
                Else
12357:              MsgBox("No content controls found with that tag value. _vert_trag")
                End If
                ' Slabs are handled only when there is more than one. With one or none,
                ' _art_decken and _art_fundam keep their template text.
                If AxisDomains.SelectAllSlabs(ELongBoolean.lbTrue) > 1 Then
                    AxisDomains.SelectAllSlabs(ELongBoolean.lbFalse)
                    AxisModel.Refresh()
                    Dim selslId As Long
                    selslId = 0
                    Dim slId As Integer() = {10000}
                    Dim stslId As Array
                    stslId = Array.CreateInstance(GetType(Int32), UserSelectionvwId, lowerBounds)
                    Dim SurfaceAttrSlab As RSurfaceAttr
                    ' Two pairs of parallel arrays split the slabs: the F arrays take slabs
                    ' without elastic foundation, the U arrays those with one.
                    Dim MaterialTypeSlabF(10000) As AxisVM.EMaterialType
                    Dim ThickSlabF(10000) As Double
                    Dim MaterialTypeSlabU(10000) As AxisVM.EMaterialType
                    Dim ThickSlabU(10000) As Double
                    AxisMaterial = AxisModel.Materials
12358:              selslId = AxisDomains.SelectAllSlabs(ELongBoolean.lbTrue)
12359:              AxisDomains.GetSelectedSlabIds(stslId)
                    AxisDomains.SelectAllSlabs(ELongBoolean.lbFalse)
                    AxisModel.Refresh()
                    i = 1
                    Dim z As Integer = 0
12360:              Do Until i > UBound(stslId, 1)
12361:                  AxisDomains(stslId(i)).GetSurfaceAttr(SurfaceAttrSlab)
                        ' Index i - 1 - z keeps the F arrays packed, because each foundation slab
                        ' raises z and the next plain slab fills the next free F slot. Example:
                        ' slab 1 plain, slab 2 with foundation, slab 3 plain go to F(0), U(0) and
                        ' then F(3 - 1 - 1) = F(1).
                        If AxisDomains(stslId(i)).ElasticFoundationExists = ELongBoolean.lbFalse Then
12362:                      MaterialTypeSlabF(i - 1 - z) = AxisMaterial.Item(SurfaceAttrSlab.MaterialId).MaterialType
                            ThickSlabF(i - 1 - z) = SurfaceAttrSlab.Thickness
                            i = i + 1
                        Else
12363:                      MaterialTypeSlabU(z) = AxisMaterial.Item(SurfaceAttrSlab.MaterialId).MaterialType
                            ThickSlabU(z) = SurfaceAttrSlab.Thickness
                            z = z + 1
                            i = i + 1
                        End If
                        SurfaceAttrSlab = Nothing
                    Loop
12364:              Array.Clear(MaterialUniqueValues, 0, MaterialUniqueValues.Length)
12365:              MaterialUniqueValues = Nothing
12366:              MaterialUniqueValues = MaterialTypeSlabF.Distinct().ToArray()
                    ' The combined wall and column text has already gone to _vert_trag, so the
                    ' string is reset and reused for the floor slabs. Without the reset, the slab
                    ' text would repeat the walls and columns.
                    VerticStrClmSw = ""
12367:              Array.Clear(DickeFiltered, 0, DickeFiltered.Length)
12368:              DickeFiltered = {}
                    Dim e As Integer = 0
                    Dim e1 As Integer = 0
                    Dim BreiteCrossBeamBottomMin As Double = 0
                    Dim BreiteCrossBeamBottomMax As Double = 0
                    Dim valuefiltered() As AxisVM.EMaterialType = Nothing
                    i = 0
12369:              Dim DickenstringName As String = ""
12370:              Do Until i = UBound(MaterialUniqueValues, 1)
12371:                  valuefiltered = Array.FindAll(MaterialTypeSlabF, AddressOf searchfunc)
12372:                  ReDim DickeFiltered(UBound(valuefiltered, 1))
                        e = 0
                        e1 = 0
12373:                  Do Until e = UBound(MaterialTypeSlabF, 1)
12374:                      If MaterialTypeSlabF(e) = MaterialUniqueValues(i) Then
12375:                          DickeFiltered(e1) = ThickSlabF(e)
                                e1 = e1 + 1
                            End If
12376:                      e = e + 1
                        Loop
12378:                  BreiteCrossBeamBottomMin = FormatNumber(DickeFiltered.Min * 100, 0)
12379:                  BreiteCrossBeamBottomMax = FormatNumber(DickeFiltered.Max * 100, 0)
12380:                  DickenstringName = ""
                        ' Same whole-centimetre rounding and single-value-or-range rule as for the
                        ' walls.
                        If BreiteCrossBeamBottomMin = BreiteCrossBeamBottomMax Then
                            DickenstringName = BreiteCrossBeamBottomMax & "cm"
                        Else
                            DickenstringName = BreiteCrossBeamBottomMin & "cm" & " - " & BreiteCrossBeamBottomMax & "cm"
                        End If
12381:                  If MaterialUniqueValues(i) = 4 Then
                            ' Floor slab lines use the slab label keys, one line per material
                            ' type.
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brAlDe" & ResourceEnding) & " " & DickenstringName & vbNewLine
                        ElseIf MaterialUniqueValues(i) = 5 Then
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brMaDe" & ResourceEnding) & " " & DickenstringName & vbNewLine
                        ElseIf MaterialUniqueValues(i) = 2 Then
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brStBeDe" & ResourceEnding) & " " & DickenstringName & vbNewLine
                        ElseIf MaterialUniqueValues(i) = 1 Then
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brStDe" & ResourceEnding) & " " & DickenstringName & vbNewLine
                        ElseIf MaterialUniqueValues(i) = 3 Then
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brHoDe" & ResourceEnding) & " " & DickenstringName & vbNewLine
                        ElseIf MaterialUniqueValues(i) = 0 Then
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brDeBeMa" & ResourceEnding) & " " & DickenstringName & vbNewLine
                        End If
                        i = i + 1
12382:                  Array.Clear(DickeFiltered, 0, DickeFiltered.Length)
                        Array.Clear(valuefiltered, 0, valuefiltered.Length)
                    Loop
12383:              cc = docWordDoc.SelectContentControlsByTag("_art_decken")
12384:              If cc.Count <> 0 Then
                        For Each ctrl In cc
12385:                      ctrl.Range.Text = VerticStrClmSw
                        Next
                    Else
                        MsgBox("No content controls found with that tag value. _art_decken")
                    End If
12386:              Array.Clear(MaterialUniqueValues, 0, MaterialUniqueValues.Length)
12387:              MaterialUniqueValues = Nothing
12388:              MaterialUniqueValues = MaterialTypeSlabU.Distinct().ToArray()
                    ' Reset again so the foundation slab text, which goes to _art_fundam, starts
                    ' empty.
                    VerticStrClmSw = ""
                    Array.Clear(DickeFiltered, 0, DickeFiltered.Length)
12389:              DickeFiltered = Nothing
                    ' All grouping work values are reset before the second pass so nothing from
                    ' the floor slabs carries into the foundation list.
                    e = 0
                    e1 = 0
                    BreiteCrossBeamBottomMin = 0
                    BreiteCrossBeamBottomMax = 0
                    valuefiltered = Nothing
                    i = 0
12390:              DickenstringName = ""
                    Do Until i = UBound(MaterialUniqueValues, 1)
12391:                  valuefiltered = Array.FindAll(MaterialTypeSlabU, AddressOf searchfunc)
12392:                  ReDim DickeFiltered(UBound(valuefiltered, 1))
                        e = 0
                        e1 = 0
12393:                  Do Until e = UBound(MaterialTypeSlabU, 1)
                            If MaterialTypeSlabU(e) = MaterialUniqueValues(i) Then
12394:                          DickeFiltered(e1) = ThickSlabU(e)
                                e1 = e1 + 1
                            End If
                            e = e + 1
                        Loop
12395:                  BreiteCrossBeamBottomMin = FormatNumber(DickeFiltered.Min * 100, 0)
                        BreiteCrossBeamBottomMax = FormatNumber(DickeFiltered.Max * 100, 0)
                        DickenstringName = ""
                        If BreiteCrossBeamBottomMin = BreiteCrossBeamBottomMax Then
                            DickenstringName = BreiteCrossBeamBottomMax & "cm"
                        Else
                            DickenstringName = BreiteCrossBeamBottomMin & "cm" & " - " & BreiteCrossBeamBottomMax & "cm"
                        End If
12396:                  If MaterialUniqueValues(i) = 4 Then
                            ' Foundation slab lines use their own label keys per material type.
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brAlFuPl" & ResourceEnding) & " " & DickenstringName & vbNewLine
                        ElseIf MaterialUniqueValues(i) = 5 Then
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brMaFuPl" & ResourceEnding) & " " & DickenstringName & vbNewLine
                        ElseIf MaterialUniqueValues(i) = 2 Then
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brStBeFuPl" & ResourceEnding) & " " & DickenstringName & vbNewLine
                        ElseIf MaterialUniqueValues(i) = 1 Then
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brStFuPl" & ResourceEnding) & " " & DickenstringName & vbNewLine
                        ElseIf MaterialUniqueValues(i) = 3 Then
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brHoFuPl" & ResourceEnding) & " " & DickenstringName & vbNewLine
                        ElseIf MaterialUniqueValues(i) = 0 Then
                            VerticStrClmSw = VerticStrClmSw & My.Resources.ResourceManager.GetString("brFuPlBeMa" & ResourceEnding) & " " & DickenstringName & vbNewLine
                        End If
                        i = i + 1
                        Array.Clear(DickeFiltered, 0, DickeFiltered.Length)
                        Array.Clear(valuefiltered, 0, valuefiltered.Length)
                    Loop
12397:              cc = docWordDoc.SelectContentControlsByTag("_art_fundam")
12398:              If cc.Count <> 0 Then
                        For Each ctrl In cc
                            ctrl.Range.Text = VerticStrClmSw
                        Next
                    Else
                        MsgBox("No content controls found with that tag value. _art_fundam")
                    End If
                End If
                'Content-Control's with Tag _ja_hg (Auflistung erf. Geschosse(Hauptgeschosse), z.B. UG und OG bei Hochhäusern) get their button selection
12399:          cc = docWordDoc.SelectContentControlsByTag("_ja_hg")
                ' _ja_hg check boxes stay unchecked when AnzahlGeschosse equals
                ' AnzahlGeschosseErdbeben. Otherwise a matched fixing level checks them. Without a
                ' match they are checked only if the storey difference equals
                ' AnzahlUnterGeschosseGesamt, which is still 0 then; since the counts differ, the
                ' box ends unchecked.
                Application.DoEvents()
                If cc.Count <> 0 Then
                    For Each ctrl In cc
                        If Not (AnzahlGeschosse = AnzahlGeschosseErdbeben) Then
                            If Not SlectionFound = True Then
12400:                          If Math.Abs(AnzahlGeschosse - AnzahlGeschosseErdbeben) = AnzahlUnterGeschosseGesamt Then
                                    ctrl.Checked = True
                                Else
                                    ctrl.Checked = False
                                End If
                            Else
                                ctrl.Checked = True
                            End If
                        Else
                            ctrl.Checked = False
                        End If
                    Next
                Else
                    MsgBox("No content controls found with that tag value. _ja_hg")
                End If
                'Content-Control's with Tag _nein_hg (Auflistung erf. Geschosse(Hauptgeschosse), z.B. UG und OG bei Hochhäusern) get their button selection
                cc = docWordDoc.SelectContentControlsByTag("_nein_hg")
                ' _nein_hg is checked exactly when both storey counts are equal. It and _ja_hg can
                ' therefore both be unchecked, but never both checked.
                Application.DoEvents()
12401:          If cc.Count <> 0 Then
                    For Each ctrl In cc
                        If Not (AnzahlGeschosse = AnzahlGeschosseErdbeben) Then
                            ctrl.Checked = False
                        Else
                            ctrl.Checked = True
                        End If
                    Next
                Else
12402:              MsgBox("No content controls found with that tag value. _nein_hg")
                End If
                'Sektion: Aufzählung in Tabelle Materialisierung
1063:           AxisMaterial = AxisModel.Materials
                ' Both report templates keep the materials in their second table, so both branches
                ' take Tables(2).
                Dim tablematerials As Word.Table
                If rbBericht.Checked = True Then
                    tablematerials = docWordDoc.Tables(2)
                Else
                    tablematerials = docWordDoc.Tables(2)
                End If
                Dim tablezeile As Long
                ' tablezeile advances by one for each Rows.Add, so each value goes into the row
                ' appended for it. The closing double Rows.Add of every material leaves one empty
                ' row before the next one.
                tablezeile = 1
1064:           i = 1
1065:           Do Until i > AxisMaterial.Count
1066:               If AxisMaterial.Item(i).MaterialType = AxisVM.EMaterialType.mtConcrete Then
                        ' Concrete takes three rows: fcd = Fck / GammaC, then Ecm from ex, then
                        ' fck. Each value is divided by 1000 and shown with one decimal as N/mm2.
                        ' Example: Fck 30000 and GammaC 1.5 give 'fcd = 20.0N/mm2'.
                        tablematerials.Cell(tablezeile, 1).Range.Text = My.Resources.ResourceManager.GetString("brBe" & ResourceEnding) & " " & AxisMaterial.Item(i).Name
                        tablematerials.Cell(tablezeile, 2).Range.Text = "fcd = " & (FormatNumber(AxisMaterial.Item(i).Fck / AxisMaterial.Item(i).GammaC / 1000, 1)) & "N/mm2"
                        tablematerials.Rows.Add()
                        tablezeile = tablezeile + 1
                        tablematerials.Cell(tablezeile, 2).Range.Text = "Ecm = " & (FormatNumber(AxisMaterial.Item(i).ex / 1000, 1)) & "N/mm2"
                        tablematerials.Rows.Add()
                        tablezeile = tablezeile + 1
                        tablematerials.Cell(tablezeile, 2).Range.Text = "fck = " & (FormatNumber(AxisMaterial.Item(i).Fck / 1000, 1)) & "N/mm2"
                        tablematerials.Rows.Add()
                        tablematerials.Rows.Add()
                        tablezeile = tablezeile + 2
                    ElseIf AxisMaterial.Item(i).MaterialType = 5 Then
                        ' Material type 5 lists Ex and Ey, both divided by 1000 with one decimal.
                        tablematerials.Cell(tablezeile, 1).Range.Text = My.Resources.ResourceManager.GetString("brMa" & ResourceEnding) & " " & AxisMaterial.Item(i).Name
                        tablematerials.Cell(tablezeile, 2).Range.Text = "Ex = " & (FormatNumber(AxisMaterial.Item(i).ex / 1000, 1)) & "N/mm2"
                        tablematerials.Rows.Add()
                        tablezeile = tablezeile + 1
                        tablematerials.Cell(tablezeile, 2).Range.Text = "Ey = " & (FormatNumber(AxisMaterial.Item(i).ey / 1000, 1)) & "N/mm2"
                        tablematerials.Rows.Add()
                        tablematerials.Rows.Add()
                        tablezeile = tablezeile + 2
                    ElseIf AxisMaterial.Item(i).MaterialType = AxisVM.EMaterialType.mtSteel Then
                        ' Steel lists Ex, fy and fu. Timber below lists E0mean, E90mean, Gmean and
                        ' fmd = fmk / GammaM. All of these are divided by 1000 as well.
                        tablematerials.Cell(tablezeile, 1).Range.Text = My.Resources.ResourceManager.GetString("brSt" & ResourceEnding) & " " & AxisMaterial.Item(i).Name
                        tablematerials.Cell(tablezeile, 2).Range.Text = "Ex = " & (FormatNumber(AxisMaterial.Item(i).ex / 1000, 1)) & "N/mm2"
                        tablematerials.Rows.Add()
                        tablezeile = tablezeile + 1
                        tablematerials.Cell(tablezeile, 2).Range.Text = "fy = " & (FormatNumber(AxisMaterial.Item(i).Fy / 1000, 1)) & "N/mm2"
                        tablematerials.Rows.Add()
                        tablezeile = tablezeile + 1
                        tablematerials.Cell(tablezeile, 2).Range.Text = "fu = " & (FormatNumber(AxisMaterial.Item(i).Fu / 1000, 1)) & "N/mm2"
                        tablematerials.Rows.Add()
                        tablematerials.Rows.Add()
                        tablezeile = tablezeile + 2
                    ElseIf AxisMaterial.Item(i).MaterialType = AxisVM.EMaterialType.mtTimber Then
                        tablematerials.Cell(tablezeile, 1).Range.Text = My.Resources.ResourceManager.GetString("brHo" & ResourceEnding) & " " & AxisMaterial.Item(i).Name
                        tablematerials.Cell(tablezeile, 2).Range.Text = "E0mean = " & (FormatNumber(AxisMaterial.Item(i).ex / 1000, 1)) & "N/mm2"
                        tablematerials.Rows.Add()
                        tablezeile = tablezeile + 1
                        tablematerials.Cell(tablezeile, 2).Range.Text = "E90mean = " & (FormatNumber(AxisMaterial.Item(i).ey / 1000, 1)) & "N/mm2"
                        tablematerials.Rows.Add()
                        tablezeile = tablezeile + 1
                        tablematerials.Cell(tablezeile, 2).Range.Text = "Gmean = " & (FormatNumber(AxisMaterial.Item(i).Gmean / 1000, 1)) & "N/mm2"
                        tablematerials.Rows.Add()
                        tablezeile = tablezeile + 1
                        tablematerials.Cell(tablezeile, 2).Range.Text = "fmd = " & (FormatNumber(AxisMaterial.Item(i).fmk / AxisMaterial.Item(i).GammaM / 1000, 1)) & "N/mm2"
                        tablematerials.Rows.Add()
                        tablematerials.Rows.Add()
                        tablezeile = tablezeile + 2
                    End If
1080:               i = i + 1
                Loop

                'Sektion: Aufzählung in Tabelle Stahl
                Dim s1eel As String = ""
                ' Rebar grades continue in the same table from the current tablezeile. Only grades
                ' whose national design code is 7 are listed.
                Dim ss As AxisVM.AxisVMRebarSteelGrades = AxisModel.RebarSteelGrades
                Dim MyRRebarSteelGrade As RRebarSteelGrade
                i = 1
                Do Until i > ss.Count
                    If ss.get_NationalDesignCode(i) = 7 Then
                        ' GetData fills the grade name into s1eel and its record into
                        ' MyRRebarSteelGrade; the last character of the name follows the localized
                        ' ductility label.
                        ss.GetData(i, s1eel, MyRRebarSteelGrade)
                        tablematerials.Cell(tablezeile, 1).Range.Text = s1eel
                        tablematerials.Cell(tablezeile, 2).Range.Text = My.Resources.ResourceManager.GetString("brDuKl" & ResourceEnding) & " " & Strings.Right(s1eel, 1)
                        tablematerials.Rows.Add()
                        tablezeile = tablezeile + 1
                        tablematerials.Cell(tablezeile, 2).Range.Text = "fsk = " & (FormatNumber(MyRRebarSteelGrade.RebarSteelGrade_SIA.fsk / 1000, 1)) & "N/mm2"
                        tablematerials.Rows.Add()
                        tablezeile = tablezeile + 1
                        tablematerials.Cell(tablezeile, 2).Range.Text = "Euk ≥ " & (FormatNumber(MyRRebarSteelGrade.RebarSteelGrade_SIA.Epsuk / 1000, 1))
                        tablematerials.Rows.Add()
                        tablezeile = tablezeile + 1
                        ' fsd = fsk / GammaS / 1000 with one decimal. Example: fsk 500000 and
                        ' GammaS 1.15 give '434.8'.
                        tablematerials.Cell(tablezeile, 2).Range.Text = "fsd ≥ " & (FormatNumber(MyRRebarSteelGrade.RebarSteelGrade_SIA.fsk / MyRRebarSteelGrade.RebarSteelGrade_SIA.GammaS / 1000, 1))
                        tablematerials.Rows.Add()
                        tablematerials.Rows.Add()
                        tablezeile = tablezeile + 2
                    End If
                    i = i + 1
                Loop

                'Sektion: Aufzählung in Tabelle Stäbe (Lastfälle & Lastkombinationen)
                Dim LoadsFromCase As Array = Array.CreateInstance(GetType(Int32), LengthIdS, lowerBounds)
                ' Both buffers take their size from LengthIdS and their bounds from lowerBounds.
                ' GetCombination fills them, and the loop below reads them in step from index 1.
                Dim FactorsFromComb As Array = Array.CreateInstance(GetType(Int32), LengthIdS, lowerBounds)

                Dim TableLastfaelle As Word.Table
                If rbBericht.Checked = True Then
                    ' The plain report keeps load cases in table 3 and the Wallis report in table
                    ' 5. The later tables keep the same offset of two: 4 or 6, 6 or 8, 7 or 9.
                    TableLastfaelle = docWordDoc.Tables(3)
                Else
                    TableLastfaelle = docWordDoc.Tables(5)
                End If
                ' Row 1 receives the localized column headings, and data rows start at ie = 2.
                TableLastfaelle.Cell(1, 1).Range.Text = My.Resources.ResourceManager.GetString("brLaGrKo" & ResourceEnding)
                TableLastfaelle.Cell(1, 2).Range.Text = My.Resources.ResourceManager.GetString("brLa" & ResourceEnding)

                AxisLoadCases = AxisModel.LoadCases
                AxisLoadCombinations = AxisModel.LoadCombinations
                AxisLoadGroups = AxisModel.LoadGroups
                ' Word becomes visible here, before the load case, force and seismic tables are
                ' filled.
                appWord.Visible = True
                appWord.Activate()
                Dim ie As Long = 2
5555:           If rbLastfaelle.Checked = True Then
                    Dim iLc As Integer
                    Dim iLg As Integer
                    ' A single load case is found by the UID in SelNodeLF. Column 3 gets its load
                    ' group's type label and column 4 the fixed factor 1.00. With group id 0,
                    ' columns 1 and 3 stay empty.
                    iLc = AxisLoadCases.get_IndexOfUID(SelNodeLF)
                    iLg = AxisLoadCases.get_GroupId(iLc)
                    If iLg <> 0 Then
5556:                   TableLastfaelle.Cell(ie, 1).Range.Text = AxisLoadGroups.Item(iLg).Name
                        ' Load group type codes map to localized labels; a code outside the six
                        ' tested here leaves column 3 empty.
                        If AxisLoadGroups.Item(iLg).LoadGroupType = 2 Then
                            TableLastfaelle.Cell(ie, 3).Range.Text = My.Resources.ResourceManager.GetString("brAus" & ResourceEnding)
                        ElseIf AxisLoadGroups.Item(iLg).LoadGroupType = 1 Then
                            TableLastfaelle.Cell(ie, 3).Range.Text = My.Resources.ResourceManager.GetString("brVe" & ResourceEnding)
                        ElseIf AxisLoadGroups.Item(iLg).LoadGroupType = 5 Then
                            TableLastfaelle.Cell(ie, 3).Range.Text = My.Resources.ResourceManager.GetString("brBew" & ResourceEnding)
                        ElseIf AxisLoadGroups.Item(iLg).LoadGroupType = 0 Then
                            TableLastfaelle.Cell(ie, 3).Range.Text = My.Resources.ResourceManager.GetString("brStae" & ResourceEnding)
                        ElseIf AxisLoadGroups.Item(iLg).LoadGroupType = 4 Then
                            TableLastfaelle.Cell(ie, 3).Range.Text = My.Resources.ResourceManager.GetString("brVo" & ResourceEnding)
                        ElseIf AxisLoadGroups.Item(iLg).LoadGroupType = 3 Then
                            TableLastfaelle.Cell(ie, 3).Range.Text = My.Resources.ResourceManager.GetString("brEr" & ResourceEnding)
                        End If
                    End If
5557:               TableLastfaelle.Cell(ie, 2).Range.Text = AxisLoadCases.get_Name(iLc)
5558:               TableLastfaelle.Cell(ie, 4).Range.Text = "1.00"
                    TableLastfaelle.Rows.Add()
5559:               ie = ie + 1

                ElseIf rbLastkombi.Checked = True Then
                    Dim iLc As Integer
                    Dim iLg As Integer
                    ' A combination is found by the UID in SelNodeLK. Its name takes a row of its
                    ' own, followed by one row per contained load case with group name, case name,
                    ' case type label and factor.
                    iLc = AxisLoadCombinations.get_IndexOfUID(SelNodeLK)
5560:               LoadsFromComb = AxisLoadCombinations.GetCombination(iLc, FactorsFromComb, LoadsFromCase)
5561:               TableLastfaelle.Cell(ie, 1).Range.Text = AxisLoadCombinations.get_Name(iLc)
                    TableLastfaelle.Rows.Add()
                    ie = ie + 1
                    i = 1
5562:               Do Until i > UBound(LoadsFromCase, 1)
                        iLg = AxisLoadCases.get_GroupId(LoadsFromCase(i))
                        ' A load case with group id 0 or below gets the localized fallback label
                        ' instead of a group name.
                        If iLg > 0 Then
                            TableLastfaelle.Cell(ie, 1).Range.Text = AxisLoadGroups.Item(iLg).Name
                        Else
                            TableLastfaelle.Cell(ie, 1).Range.Text = My.Resources.ResourceManager.GetString("brUn" & ResourceEnding)
                        End If
5563:                   TableLastfaelle.Cell(ie, 2).Range.Text = AxisLoadCases.get_Name(LoadsFromCase(i))
                        ' Every load case is labelled by its load case type.
                        If AxisLoadCases.get_LoadCaseType(LoadsFromCase(i)) = ELoadCaseType.lctStandard Then
                            TableLastfaelle.Cell(ie, 3).Range.Text = My.Resources.ResourceManager.GetString("brStat" & ResourceEnding)
                        ElseIf AxisLoadCases.get_LoadCaseType(LoadsFromCase(i)) = 1 Then
                            TableLastfaelle.Cell(ie, 3).Range.Text = My.Resources.ResourceManager.GetString("brEinf" & ResourceEnding)
                        ElseIf AxisLoadCases.get_LoadCaseType(LoadsFromCase(i)) = 5 Then
                            TableLastfaelle.Cell(ie, 3).Range.Text = My.Resources.ResourceManager.GetString("brBeweg" & ResourceEnding)
                        ElseIf AxisLoadCases.get_LoadCaseType(LoadsFromCase(i)) = 0 Then
                            TableLastfaelle.Cell(ie, 3).Range.Text = My.Resources.ResourceManager.GetString("brStaen" & ResourceEnding)
                        ElseIf AxisLoadCases.get_LoadCaseType(LoadsFromCase(i)) = 4 Then
                            TableLastfaelle.Cell(ie, 3).Range.Text = My.Resources.ResourceManager.GetString("brVorsp" & ResourceEnding)
                        ElseIf AxisLoadCases.get_LoadCaseType(LoadsFromCase(i)) = 2 Then
                            TableLastfaelle.Cell(ie, 3).Range.Text = My.Resources.ResourceManager.GetString("brErd" & ResourceEnding)
                        ElseIf AxisLoadCases.get_LoadCaseType(LoadsFromCase(i)) = 6 Then
                            TableLastfaelle.Cell(ie, 3).Range.Text = My.Resources.ResourceManager.GetString("brZeAb" & ResourceEnding)
                        ElseIf AxisLoadCases.get_LoadCaseType(LoadsFromCase(i)) = 8 Then
                            TableLastfaelle.Cell(ie, 3).Range.Text = My.Resources.ResourceManager.GetString("brImp" & ResourceEnding)
                        ElseIf AxisLoadCases.get_LoadCaseType(LoadsFromCase(i)) = 7 Then
                            TableLastfaelle.Cell(ie, 3).Range.Text = My.Resources.ResourceManager.GetString("brPuOv" & ResourceEnding)
                        ElseIf AxisLoadCases.get_LoadCaseType(LoadsFromCase(i)) = 11 Then
                            TableLastfaelle.Cell(ie, 3).Range.Text = My.Resources.ResourceManager.GetString("brWin" & ResourceEnding)
                        ElseIf AxisLoadCases.get_LoadCaseType(LoadsFromCase(i)) = 9 Then
                            TableLastfaelle.Cell(ie, 3).Range.Text = My.Resources.ResourceManager.GetString("brSchn" & ResourceEnding)
                        End If
5564:                   TableLastfaelle.Cell(ie, 4).Range.Text = FactorsFromComb(i)
5565:                   ie = ie + 1
5566:                   i = i + 1
                        ' A row is appended after each load case, so the table ends with one empty
                        ' row.
                        TableLastfaelle.Rows.Add()
5567:
                    Loop
5568:
                End If
5569:           cc = docWordDoc.SelectContentControlsByTag("_horizont")
5570:           Application.DoEvents()
5571:           If cc.Count <> 0 Then
                    i = 0
                    For Each ctrl In cc
                        ' The storey whose Z equals the fixing height is found with IndexOfZ, and
                        ' its name follows a localized label.
                        ctrl.Range.Text = My.Resources.ResourceManager.GetString("brBoPla" & ResourceEnding) & " " & AxisStoreys.get_Name(AxisStoreys.IndexOfZ(Convert.ToDouble(tbEinspannH.Value)))
                    Next
                Else
                    MsgBox("No content controls found with that tag value. _horizont")
                End If
                Dim TableSchnittlast As Word.Table
5572:           If rbBericht.Checked = True Then
                    TableSchnittlast = docWordDoc.Tables(4)
                Else
                    TableSchnittlast = docWordDoc.Tables(6)
                End If
5573:           TableSchnittlast.Cell(2, 1).Range.Text = AxisStoreys.get_Name(AxisStoreys.IndexOfZ(Convert.ToDouble(tbEinspannH.Value)))
                ' Row 2 holds the fixing storey with '-' in place of a load; storey rows follow
                ' from row 3.
                TableSchnittlast.Cell(2, 3).Range.Text = "-"
                TableSchnittlast.Rows.Add()

                Dim r As Long
                i = 0
5574:           For r = 3 To (AnzahlGeschosseErdbeben + 2)
                    ' Rows 3 to AnzahlGeschosseErdbeben + 2 take the storeys from the last list
                    ' entry back to the first, through index AnzahlGeschosseErdbeben - 1 - i.
                    ' Example: 3 storeys fill rows 3, 4 and 5 from list indices 2, 1 and 0.
                    TableSchnittlast.Cell(r, 1).Range.Text = lbGeschosse.Items(AnzahlGeschosseErdbeben - 1 - i).ToString
                    ' Loads come from Fall when single load cases are chosen and from Komb
                    ' otherwise, with two decimals in both cases.
                    If rbLastfaelle.Checked Then
                        TableSchnittlast.Cell(r, 3).Range.Text = FormatNumber(Fall(AnzahlGeschosseErdbeben - 1 - i), 2)
                    Else
                        TableSchnittlast.Cell(r, 3).Range.Text = FormatNumber(Komb(AnzahlGeschosseErdbeben - 1 - i), 2)
                    End If
                    ' A row is added only while r is at most AnzahlGeschosseErdbeben + 1, so no
                    ' spare row follows the last storey; the Rows.Add after the loop then creates
                    ' the row for the total.
                    If r <= AnzahlGeschosseErdbeben + 1 Then
                        TableSchnittlast.Rows.Add()
                    End If
                    i = i + 1
                Next
                TableSchnittlast.Rows.Add()
5575:           r = TableSchnittlast.Rows.Count
                ' The total row is located as the last row by count and shows TotalLast without
                ' decimals after a Σ.
                TableSchnittlast.Cell(r, 3).Range.Text = "Σ" & FormatNumber(TotalLast, 0)
1081:           cc = docWordDoc.SelectContentControlsByTag("_zone")
                Application.DoEvents()
1082:           If cc.Count <> 0 Then
                    For Each ctrl In cc
                        ' Agd rounded to one decimal picks the zone label: 0.6 gives Z1, 1.0 gives
                        ' Z2, 1.3 gives Z3a and 1.6 gives Z3b. Any other value leaves the control
                        ' unchanged. FormatNumber returns text, which is converted back to a
                        ' number for each comparison.
                        If FormatNumber(Agd, 1) = 0.6 Then
                            ctrl.Range.Text = "Z1"
                        ElseIf FormatNumber(Agd, 1) = 1 Then
                            ctrl.Range.Text = "Z2"
                        ElseIf FormatNumber(Agd, 1) = 1.3 Then
                            ctrl.Range.Text = "Z3a"
                        ElseIf FormatNumber(Agd, 1) = 1.6 Then
                            ctrl.Range.Text = "Z3b"
                        End If
1083:
                    Next
                Else
1084:               MsgBox("No content controls found with that tag value. _zone")
                End If
                cc = docWordDoc.SelectContentControlsByTag("_a_gd")
                Application.DoEvents()
                If cc.Count <> 0 Then
                    For Each ctrl In cc
                        ' _a_gd shows the same Agd with one decimal.
                        ctrl.Range.Text = FormatNumber(Agd, 1)
                    Next
                Else
                    MsgBox("No content controls found with that tag value. _a_gd")
                End If
1085:           cc = docWordDoc.SelectContentControlsByTag("_gamma_f")
                ' The γf value is copied exactly as typed in tbGamma, without reformatting.
                Application.DoEvents()
1086:           If cc.Count <> 0 Then
1088:               For Each ctrl In cc
1089:                   ctrl.Range.Text = tbGamma.Text
1090:
                    Next
1091:
                Else
1092:               MsgBox("No content controls found with that tag value. _gamma_f")
                End If
                'Content-Control's with Tag _bgk (Bauwerkklasse) get their button selection
1093:           cc = docWordDoc.SelectContentControlsByTag("_bgk")
                Application.DoEvents()
1094:           If cc.Count <> 0 Then
1096:               For Each ctrl In cc
                        ' An empty string is written when no class is selected, so the placeholder
                        ' text is cleared rather than kept.
                        If lbBGKlasse.SelectedItem Is Nothing Then
                            ctrl.Range.Text = ""
                        Else
                            ctrl.Range.Text = lbBGKlasse.SelectedItem.ToString
                        End If
1097:
                    Next
                Else
1098:               MsgBox("No content controls found with that tag value. _bgk")
                End If

                'Content-Control's with Tag _q (Verhaltensbeiwert) get their text
                cc = docWordDoc.SelectContentControlsByTag("_q")
                Application.DoEvents()
                If cc.Count <> 0 Then
                    For Each ctrl In cc
                        ' The behaviour factor q is written with one decimal.
                        ctrl.Range.Text = FormatNumber(q, 1)
                    Next
                Else
                    MsgBox("No content controls found with that tag value. _q")
                End If
                cc = docWordDoc.SelectContentControlsByTag("_norm")
                Application.DoEvents()
                If cc.Count <> 0 Then
                    For Each ctrl In cc
                        ' A norm must be selected: with SelectedIndex -1 the Items lookup throws,
                        ' and the Catch then closes the unfinished document.
                        ctrl.Range.Text = cbNorm.Items(cbNorm.SelectedIndex).ToString
                    Next
                Else
                    MsgBox("No content controls found with that tag value. _norm")
                End If
                'Content-Control's with Tag _s (s-Koeffizienten) get their text
1099:           cc = docWordDoc.SelectContentControlsByTag("_s")
                ' The spectrum parameters S, TB, TC and TD are written with two decimals from
                ' Ssel, Tbsel, Tcsel and Tdsel.
                Application.DoEvents()
1100:           If cc.Count <> 0 Then
                    For Each ctrl In cc
1102:                   ctrl.Range.Text = FormatNumber(Ssel, 2)
                    Next
                Else
1103:               MsgBox("No content controls found with that tag value. _s")
                End If
1104:           cc = docWordDoc.SelectContentControlsByTag("_t_b")
1105:           If cc.Count <> 0 Then
1106:               For Each ctrl In cc
                        ctrl.Range.Text = FormatNumber(Tbsel, 2)
                    Next
                Else
1107:               MsgBox("No content controls found with that tag value. _t_b")
                End If
                'Content-Control's with Tag _t_c (Tc) get their text
1108:           cc = docWordDoc.SelectContentControlsByTag("_t_c")
1109:           If cc.Count <> 0 Then
                    Application.DoEvents()
                    For Each ctrl In cc
1110:                   ctrl.Range.Text = FormatNumber(Tcsel, 2)
                    Next
                Else
1111:               MsgBox("No content controls found with that tag value. _t_c")
                End If
                'Content-Control's with Tag _t_d (Td) get their text
1112:           cc = docWordDoc.SelectContentControlsByTag("_t_d")
1113:           If cc.Count <> 0 Then
1114:               i = 0
                    For Each ctrl In cc
1115:                   ctrl.Range.Text = FormatNumber(Tdsel, 2)
                    Next
                Else
1116:               MsgBox("No content controls found with that tag value. _t_d")
                End If
1118:           Chart1.SaveImage(ersatzkraftverfahren & "\spektrum.jpeg", ImageFormat.Jpeg)
1119:           cc = docWordDoc.ContentControls
                ' The chart has just been saved as spectrum.jpeg in the temp folder. Every picture
                ' content control in the document, whatever its tag, gets this same image.
                Application.DoEvents()
1120:           If cc.Count <> 0 Then
                    i = 0
                    For Each ctrl In cc
1121:                   If ctrl.Type = Word.WdContentControlType.wdContentControlPicture Then
1122:                       If ctrl.Range.InlineShapes.Count > 0 Then
                                ' The first inline picture already in the control is deleted
                                ' first, so the new image replaces it instead of sitting next to
                                ' it.
                                ctrl.Range.InlineShapes(1).Delete()
                            End If
11221:                      docWordDoc.InlineShapes.AddPicture(ersatzkraftverfahren & "\spektrum.jpeg", False, , ctrl.Range)
                        End If
                    Next
                Else
                    ' This message appears only when the document has no content controls at all,
                    ' since cc here is the full collection rather than a tag match.
                    MsgBox("No picture content controls found.")
                End If
11222:          cc = docWordDoc.SelectContentControlsByTag("_verfahren")
                Application.DoEvents()
                If cc.Count <> 0 Then
                    i = 0
                    For Each ctrl In cc
11223:                  ctrl.Range.Text = My.Resources.ResourceManager.GetString("Ersatzkraftverfahren" & ResourceEnding)
                    Next
                Else
11224:              MsgBox("No content controls found with that tag value. _verfahren")
                End If
                'tx' get their text 
11225:          cc = docWordDoc.SelectContentControlsByTag("_t_x")
11226:          Application.DoEvents()
11227:          If cc.Count <> 0 Then
                    i = 0
                    For Each ctrl In cc
                        ' Tx and Ty are written with two decimals.
                        ctrl.Range.Text = FormatNumber(Tx, 2)
                    Next
                Else
11228:              MsgBox("No content controls found with that tag value. _t_x")
                End If
11229:          cc = docWordDoc.SelectContentControlsByTag("_t_y")
                Application.DoEvents()
112210:         If cc.Count <> 0 Then
                    i = 0
                    For Each ctrl In cc
                        ctrl.Range.Text = FormatNumber(Ty, 2)
                    Next
                Else
                    MsgBox("No content controls found with that tag value. _t_y")
                End If
112211:         cc = docWordDoc.SelectContentControlsByTag("_t")
                Application.DoEvents()
112212:         If cc.Count <> 0 Then
                    i = 0
                    For Each ctrl In cc
                        ' _t receives the caption of the tab currently selected in TabControl2.
                        ctrl.Range.Text = TabControl2.SelectedTab.Text
                    Next
                Else
112213:             MsgBox("No content controls found with that tag value. _t")
                End If
112214:         cc = docWordDoc.SelectContentControlsByTag("_s_d_x")
                If cc.Count <> 0 Then
                    i = 0
                    ' SdX and SdY get two decimals, while TotalLast, FdX and FdY below are written
                    ' without decimals.
                    For Each ctrl In cc
112215:                 ctrl.Range.Text = FormatNumber(SdX, 2)
                    Next
                Else
                    MsgBox("No content controls found with that tag value. _s_d_x")
                End If
112216:         cc = docWordDoc.SelectContentControlsByTag("_s_d_y")
112217:         If cc.Count <> 0 Then
                    i = 0
                    For Each ctrl In cc
112218:                 ctrl.Range.Text = FormatNumber(SdY, 2)
                    Next
                Else
112219:             MsgBox("No content controls found with that tag value. _s_d_y")
                End If
112220:         Application.DoEvents()
112221:         cc = docWordDoc.SelectContentControlsByTag("_summe")
112222:         If cc.Count <> 0 Then
                    i = 0
                    For Each ctrl In cc
112223:                 ctrl.Range.Text = FormatNumber(TotalLast, 0)
                    Next
                Else
                    MsgBox("No content controls found with that tag value. _summe")
                End If
112224:         cc = docWordDoc.SelectContentControlsByTag("_f_d_x")
112225:         If cc.Count <> 0 Then
                    i = 0
                    For Each ctrl In cc
112226:                 ctrl.Range.Text = FormatNumber(FdX, 0)
                    Next
                Else
                    MsgBox("No content controls found with that tag value. _f_d_x")
                End If
112227:         cc = docWordDoc.SelectContentControlsByTag("_f_d_y")
112228:         If cc.Count <> 0 Then
                    i = 0
                    For Each ctrl In cc
112229:                 ctrl.Range.Text = FormatNumber(FdY, 0)
                    Next
                Else
112230:             MsgBox("No content controls found with that tag value. _f_d_y")
                End If
112231:         Dim TableMassgeblList As Word.Table
112232:         If rbBericht.Checked = True Then
112233:             TableMassgeblList = docWordDoc.Tables(6)
                Else
112234:             TableMassgeblList = docWordDoc.Tables(8)
                End If
1123:           TableMassgeblList.Cell(2, 1).Range.Text = 0
11231:          TableMassgeblList.Cell(2, 2).Range.Text = AxisStoreys.get_Name(AxisStoreys.IndexOfZ(Convert.ToDouble(tbEinspannH.Value)))
                ' Row 2 is the fixing storey with zeros in the numeric columns. Storey rows follow
                ' from row 3 in the same top-down order as the cut-force table.
                TableMassgeblList.Cell(2, 3).Range.Text = 0
                TableMassgeblList.Cell(2, 4).Range.Text = 0
                TableMassgeblList.Cell(2, 5).Range.Text = 0
                TableMassgeblList.Cell(2, 6).Range.Text = 0
                TableMassgeblList.Rows.Add()
                i = 0
                ' Column 1 numbers the storeys 1, 2, and so on from r - 2. Columns 3 to 6 hold the
                ' storey height, the load from Fall or Komb, and the storey forces FdiX and FdiY,
                ' all taken at index AnzahlGeschosseErdbeben - 1 - i.
                For r = 3 To AnzahlGeschosseErdbeben + 2
1124:               TableMassgeblList.Cell(r, 1).Range.Text = r - 2
1125:               TableMassgeblList.Cell(r, 2).Range.Text = lbGeschosse.Items(AnzahlGeschosseErdbeben - 1 - i).ToString
1126:               TableMassgeblList.Cell(r, 3).Range.Text = GeschosseHöheZ(AnzahlGeschosseErdbeben - 1 - i)
                    If rbLastfaelle.Checked Then
                        TableMassgeblList.Cell(r, 4).Range.Text = FormatNumber(Fall(AnzahlGeschosseErdbeben - 1 - i), 2)
                    Else
                        TableMassgeblList.Cell(r, 4).Range.Text = FormatNumber(Komb(AnzahlGeschosseErdbeben - 1 - i), 2)
                    End If
1128:               TableMassgeblList.Cell(r, 5).Range.Text = FormatNumber(FdiX(AnzahlGeschosseErdbeben - 1 - i), 2)
1129:               TableMassgeblList.Cell(r, 6).Range.Text = FormatNumber(FdiY(AnzahlGeschosseErdbeben - 1 - i), 2)
1130:               If Not r > AnzahlGeschosseErdbeben + 1 Then
                        TableMassgeblList.Rows.Add()
                    End If
                    i = i + 1
1131:
                Next
                ' One more row carries the sums TotalLast, FdX and FdY, each without decimals
                ' after a Σ.
                TableMassgeblList.Rows.Add()
                r = TableMassgeblList.Rows.Count
                TableMassgeblList.Cell(r, 4).Range.Text = "Σ" & FormatNumber(TotalLast, 0)
                TableMassgeblList.Cell(r, 5).Range.Text = "Σ" & FormatNumber(FdX, 0)
                TableMassgeblList.Cell(r, 6).Range.Text = "Σ" & FormatNumber(FdY, 0)
                'Tabelle Horizonzale Kraefte zuordnen
                Dim TableHorizontalForces As Word.Table
                If rbBericht.Checked = True Then
                    TableHorizontalForces = docWordDoc.Tables(7)
                Else
                    TableHorizontalForces = docWordDoc.Tables(9)
                End If
                ' _tat_exz: with no seismic storeys in the model, the control gets a localized
                ' hint and the horizontal forces table is deleted. Otherwise the table is filled
                ' and the control's range is deleted afterwards.
                cc = docWordDoc.SelectContentControlsByTag("_tat_exz")
                AxisSeismicStoreys = AxisModel.SeismicStoreys
                If cc.Count <> 0 Then
                    i = 0
                    For Each ctrl In cc
                        If AxisSeismicStoreys.Count = 0 Then
                            ctrl.Range.Text = My.Resources.ResourceManager.GetString("brHinw" & ResourceEnding)
                            TableHorizontalForces.Delete()
                        Else
                            Dim myStoreysLoop As Integer = 1
                            ' Each seismic storey takes two rows, X at ir and Y at ir + 1, so ir
                            ' steps by 2. Two rows are appended whenever the table has fewer rows
                            ' than ir. The storey name appears only on the X row.
                            Dim ir As Long = 2
                            Do Until myStoreysLoop > AxisSeismicStoreys.Count
                                ' The call fills SeismicSensitivityResults, which is not declared
                                ' in this method. Columns 3 to 5 show Gm, S and Gm minus S per
                                ' direction. Example: Gm_x 1.20 and S_x 0.35 give 0.85.
                                AxisSeismicStoreys.GetSeismicSensitivityResults_V171(myStoreysLoop, SeismicSensitivityResults)
                                If TableHorizontalForces.Rows.Count < ir Then
                                    TableHorizontalForces.Rows.Add()
                                    TableHorizontalForces.Rows.Add()
                                End If
                                TableHorizontalForces.Cell(ir, 1).Range.Text = AxisSeismicStoreys.get_Name(myStoreysLoop)
                                TableHorizontalForces.Cell(ir, 2).Range.Text = "X"
                                TableHorizontalForces.Cell(ir, 3).Range.Text = FormatNumber(SeismicSensitivityResults.Gm_x, 2)
                                TableHorizontalForces.Cell(ir, 4).Range.Text = FormatNumber(SeismicSensitivityResults.S_x, 2)
                                TableHorizontalForces.Cell(ir, 5).Range.Text = FormatNumber(SeismicSensitivityResults.Gm_x - SeismicSensitivityResults.S_x, 2)
                                TableHorizontalForces.Cell(ir + 1, 2).Range.Text = "Y"
                                TableHorizontalForces.Cell(ir + 1, 3).Range.Text = FormatNumber(SeismicSensitivityResults.Gm_y, 2)
                                TableHorizontalForces.Cell(ir + 1, 4).Range.Text = FormatNumber(SeismicSensitivityResults.S_y, 2)
                                TableHorizontalForces.Cell(ir + 1, 5).Range.Text = FormatNumber(SeismicSensitivityResults.Gm_y - SeismicSensitivityResults.S_y, 2)
                                myStoreysLoop = myStoreysLoop + 1
                                ir = ir + 2
                            Loop
                            ctrl.Range.Delete()
                        End If
                    Next
                Else
                    MsgBox("No content controls found with that tag value. _tat_exz")
                End If
                cc = docWordDoc.SelectContentControlsByTag("_bem_exz")
                If cc.Count <> 0 Then
                    i = 0
                    For Each ctrl In cc
                        ' Every _bem_exz control gets the second localized hint text, whatever the
                        ' seismic storey count.
                        ctrl.Range.Text = My.Resources.ResourceManager.GetString("brHinw2" & ResourceEnding)
                    Next
                Else
                    MsgBox("No content controls found with that tag value. _bem_exz")
                End If
                ' Dropping the reference does not close the document; it stays open in Word for
                ' the user.
                docWordDoc = Nothing
            End If
            ' These steps also run when no template was chosen: Timer1 stops and the progress bar
            ' is set to 100.
            Timer1.Stop()
            pB1.Value = 100
2000:       appWord.Visible = True
            appWord.Activate()
            ' Word is left running in a normal window; only this method's reference is released,
            ' and the instance is not quit.
            appWord.WindowState = Word.WdWindowState.wdWindowStateNormal
            appWord = Nothing
        Catch ex As Exception
            If docWordDoc IsNot Nothing Then
                ' Close(False) discards the partly filled document without saving, and Quit ends
                ' the Word instance started in this method.
                docWordDoc.Close(False)
            End If
            If appWord IsNot Nothing Then
                appWord.Quit()
            End If
            docWordDoc = Nothing
            appWord = Nothing
            ' Err.Erl returns the numeric label of the last labelled statement reached before the
            ' exception, which is why statements throughout carry numeric labels. A failure
            ' between labels reports the preceding label, and the exception text itself is not
            ' shown.
            MsgBox("Error Line:  " & Err.Erl)
        End Try
    End Sub
End Class
