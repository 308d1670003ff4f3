' Adds the load cases ERSX and ERSY to the open AxisVM model and builds four ctULSSeismic
' combinations, ERSX+, ERSX-, ERSY+ and ERSY-. Each combination adds one of the two new cases,
' with factor +1 or -1, to a set of existing load cases. That set comes either from the cases
' checked in tvSLastfaelle, each with factor 1, or from CheckedLoadsfromCombinations with its
' LoadFactors. For each storey in LevelZinAxis it then spreads that storey's forces FdiX(i) and
' FdiY(i) over the storey's slabs as constant surface loads. Optionally it fills and shows a
' LastenMaske report. Any runtime error shows a message and closes the form.
Imports Welravik.Apps.Core
Imports System.Math
Imports System.Threading
Imports System.Reflection


Partial Public Class ErsatzKraftMaske
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resource key prefix; joined with ResourceEnding, it fetches the form caption set when the
    ''' report is shown.
    ''' </summary>
    Private Const STR_PRG_ID As String = "Ersatzkraft"

    ''' <summary>
    ''' Order matters: the two load cases must exist before the combinations reference their
    ''' indices, and before slab loads are given their LoadCaseId.
    ''' </summary>
    Private Sub Applyloads()
        ' Any runtime error, including a bad index in the arrays below, jumps to ErrorHandler.
        ' Nothing here removes load cases, combinations or loads that were already added.
        On Error GoTo ErrorHandler

        Dim DomainLoad As AxisVM.RLoadDomainConstant

        ' DoEvents processes pending window messages, so the form stays responsive and
        ' Cancel_Clicked can change between the steps below.
        Application.DoEvents()
        If Cancel_Clicked Then CANCELHANDLER()

        ' After the Add, Count is taken as the number of the new case, which assumes Add appends
        ' it at the end of AxisVM's 1-based load-case list.
        AxisVMVariables.AxisLoadCases.Add("ERSX", AxisVM.ELoadCaseType.lctStandard)
        Dim nLastFallNrX As Long = AxisVMVariables.AxisLoadCases.Count

        Application.DoEvents()
        If Cancel_Clicked Then CANCELHANDLER()

        AxisVMVariables.AxisLoadCases.Add("ERSY", AxisVM.ELoadCaseType.lctStandard)
        ' ERSY is added right after ERSX, so ERSY becomes case Count and ERSX becomes Count-1. The
        ' rbLastkombi branch relies on exactly this position.
        Dim nLastFallNrY As Long = AxisVMVariables.AxisLoadCases.Count

        '==================Kombinationen anlegen und Listen vorbereiten==========================================

        Dim LoadinX(AxisVMVariables.AxisLoadCases.Count) As Double
        ' These arrays are sized Count+1 (0 to Count) so they can be indexed directly by load-case
        ' number; element 0 is not used.
        Dim LoadinXinv(AxisVMVariables.AxisLoadCases.Count) As Double
        Dim i1(AxisVMVariables.AxisLoadCases.Count) As Integer
        Dim LoadinY(AxisVMVariables.AxisLoadCases.Count) As Double
        Dim LoadinYinv(AxisVMVariables.AxisLoadCases.Count) As Double
        Dim i2(AxisVMVariables.AxisLoadCases.Count) As Integer

        Dim LoadArryinX As Array
        Dim LoadArryinXinv As Array
        Dim i1arry As Array
        Dim LoadArryinY As Array
        Dim LoadArryinYinv As Array
        Dim i2arry As Array

        ' Creates one-dimensional arrays of length Count with lowerBounds as the lower bound. They
        ' are filled at indices 1 to Count below, so lowerBounds must make that range valid.
        Dim LoadCount() As Integer = {AxisVMVariables.AxisLoadCases.Count}
        LoadArryinX = Array.CreateInstance(GetType(Double), LoadCount, lowerBounds)       'Array für Lastfallfaktoren Ersatzkraftlastfälle erstellen
        LoadArryinXinv = Array.CreateInstance(GetType(Double), LoadCount, lowerBounds)     'Array für Lastfallfaktoren inverse Ersatzkraftlastfälle erstellen
        i1arry = Array.CreateInstance(GetType(Integer), LoadCount, lowerBounds)        'Array für LS-Nummer Ersatzkraftlastfälle erstellen
        LoadArryinY = Array.CreateInstance(GetType(Double), LoadCount, lowerBounds)       'Array für Lastfallfaktoren Ersatzkraftlastfälle erstellen
        LoadArryinYinv = Array.CreateInstance(GetType(Double), LoadCount, lowerBounds)     'Array für Lastfallfaktoren inverse Ersatzkraftlastfälle erstellen
        i2arry = Array.CreateInstance(GetType(Integer), LoadCount, lowerBounds)        'Array für LS-Nummer Ersatzkraftlastfälle erstellen

        '=======================Fragen ob Geschoßweise oder Lastfallweise==============================================================================================
        If rbLastfaelle.Checked = True Then
            '==================Werte in Listen eintragen==========================================
            For i = 1 To AxisVMVariables.AxisLoadCases.Count
                ' ERSX gets +1 in ERSX+ and -1 in ERSX-, and 0 in both Y combinations. ERSY below
                ' is the mirror case, so each direction combination holds only its own
                ' equivalent-force case.
                If AxisVMVariables.AxisLoadCases.get_Name(i) = "ERSX" Then '=======================Initialisierung (ERS1=ERSx+,ERS2=ERSx-)================================
                    i1(i) = i
                    LoadinX(i) = 1
                    LoadinXinv(i) = -1
                    i2(i) = i
                    LoadinY(i) = 0
                    LoadinYinv(i) = 0
                ElseIf AxisVMVariables.AxisLoadCases.get_Name(i) = "ERSY" Then
                    i1(i) = i
                    LoadinX(i) = 0
                    LoadinXinv(i) = 0
                    i2(i) = i
                    LoadinY(i) = 1
                    LoadinYinv(i) = -1
                Else
                    '=======================Checken ob Lastfälle ausgewählt wurden und liste erstellen===============
                    For n = 0 To tvSLastfaelle.Nodes.Count - 1 Step 1
                        ' A case gets factor 1 in all four combinations if any checked node has
                        ' the same text. The Else branch resets it to 0 for each node that does
                        ' not match, so the last node decides unless a match exits the loop first.
                        If AxisVMVariables.AxisLoadCases.get_Name(i) = tvSLastfaelle.Nodes(n).Text And tvSLastfaelle.Nodes(n).Checked = True Then
                            i1(i) = i
                            LoadinX(i) = 1
                            LoadinXinv(i) = 1
                            i2(i) = i
                            LoadinY(i) = 1
                            LoadinYinv(i) = 1
                            Exit For
                        Else
                            ' If tvSLastfaelle has no nodes, this loop never runs. The case's
                            ' factors and its index entries then keep their default value 0.
                            i1(i) = i
                            LoadinX(i) = 0
                            LoadinXinv(i) = 0
                            i2(i) = i
                            LoadinY(i) = 0
                            LoadinYinv(i) = 0
                        End If
                    Next
                End If

                ' Copies the entries into the API arrays at the same index, so position i always
                ' describes load case i.
                LoadArryinX.SetValue(LoadinX(i), i)
                LoadArryinXinv.SetValue(LoadinXinv(i), i)
                i1arry.SetValue(i1(i), i)
                LoadArryinY.SetValue(LoadinY(i), i)
                LoadArryinYinv.SetValue(LoadinYinv(i), i)
                i2arry.SetValue(i2(i), i)
            Next i
            ' i1arry is shared by the X pair and i2arry by the Y pair. Only the factor arrays
            ' differ, which flips the sign of ERSX between ERSX+ and ERSX-.
            AxisVMVariables.AxisLoadCombinations.Add("ERSX+", AxisVM.ECombinationType.ctULSSeismic, LoadArryinX, i1arry)
            AxisVMVariables.AxisLoadCombinations.Add("ERSX-", AxisVM.ECombinationType.ctULSSeismic, LoadArryinXinv, i1arry)
            AxisVMVariables.AxisLoadCombinations.Add("ERSY+", AxisVM.ECombinationType.ctULSSeismic, LoadArryinY, i2arry)
            AxisVMVariables.AxisLoadCombinations.Add("ERSY-", AxisVM.ECombinationType.ctULSSeismic, LoadArryinYinv, i2arry)
            '==========================================Lastfälle und Ersatzkraftfälle zusammen berücksichtigen============================================================
        ElseIf rbLastkombi.Checked = True Then
            '==================Werte in Listen eintragen==========================================
            For i = 1 To AxisVMVariables.AxisLoadCases.Count
                ' Starts every case at factor 0, so cases not named in
                ' CheckedLoadsfromCombinations stay out of all four combinations.
                i1(i) = i
                LoadinX(i) = 0
                LoadinXinv(i) = 0
                i2(i) = i
                LoadinY(i) = 0
                LoadinYinv(i) = 0
            Next
            '=======================Checken ob Lastfälle ausgewählt wurden und liste erstellen===========================
            For n = 1 To UBound(CheckedLoadsfromCombinations)
                ' Entry n is the load-case number and LoadFactors(n) is its factor; element 0 is
                ' skipped. If a case number appears twice, the later factor wins.
                i1(CheckedLoadsfromCombinations(n)) = CheckedLoadsfromCombinations(n)
                LoadinX(CheckedLoadsfromCombinations(n)) = LoadFactors(n)
                LoadinXinv(CheckedLoadsfromCombinations(n)) = LoadFactors(n)
                i2(CheckedLoadsfromCombinations(n)) = CheckedLoadsfromCombinations(n)
                LoadinY(CheckedLoadsfromCombinations(n)) = LoadFactors(n)
                LoadinYinv(CheckedLoadsfromCombinations(n)) = LoadFactors(n)
            Next
            '============================Ersatzkraftlastfall1 und Ersatzkraftlastfall2 eintragen============================================
            i1(AxisVMVariables.AxisLoadCases.Count - 1) = AxisVMVariables.AxisLoadCases.Count - 1   '=======================Initialisierung (ERS1=ERSx+,ERS2=ERSx-)================================
            ' These writes come after the loop above, so they overwrite any factor it set for the
            ' last two cases. With ERSX at Count-1 this gives +1 in ERSX+, -1 in ERSX- and 0 in
            ' the Y pair.
            LoadinX(AxisVMVariables.AxisLoadCases.Count - 1) = 1
            LoadinXinv(AxisVMVariables.AxisLoadCases.Count - 1) = -1
            i2(AxisVMVariables.AxisLoadCases.Count - 1) = AxisVMVariables.AxisLoadCases.Count - 1
            LoadinY(AxisVMVariables.AxisLoadCases.Count - 1) = 0
            LoadinYinv(AxisVMVariables.AxisLoadCases.Count - 1) = 0
            ' ERSY at index Count gets 0 in the X pair, +1 in ERSY+ and -1 in ERSY-.
            i1(AxisVMVariables.AxisLoadCases.Count) = AxisVMVariables.AxisLoadCases.Count
            LoadinX(AxisVMVariables.AxisLoadCases.Count) = 0
            LoadinXinv(AxisVMVariables.AxisLoadCases.Count) = 0
            i2(AxisVMVariables.AxisLoadCases.Count) = AxisVMVariables.AxisLoadCases.Count
            LoadinY(AxisVMVariables.AxisLoadCases.Count) = 1
            LoadinYinv(AxisVMVariables.AxisLoadCases.Count) = -1
            ' This copy runs after all the overrides, so the API arrays receive the final factors.
            For i = 1 To AxisVMVariables.AxisLoadCases.Count
                LoadArryinX.SetValue(LoadinX(i), i)
                LoadArryinXinv.SetValue(LoadinXinv(i), i)
                i1arry.SetValue(i1(i), i)
                LoadArryinY.SetValue(LoadinY(i), i)
                LoadArryinYinv.SetValue(LoadinYinv(i), i)
                i2arry.SetValue(i2(i), i)
            Next i
            AxisVMVariables.AxisLoadCombinations.Add("ERSX+", AxisVM.ECombinationType.ctULSSeismic, LoadArryinX, i1arry)
            AxisVMVariables.AxisLoadCombinations.Add("ERSX-", AxisVM.ECombinationType.ctULSSeismic, LoadArryinXinv, i1arry)
            AxisVMVariables.AxisLoadCombinations.Add("ERSY+", AxisVM.ECombinationType.ctULSSeismic, LoadArryinY, i2arry)
            AxisVMVariables.AxisLoadCombinations.Add("ERSY-", AxisVM.ECombinationType.ctULSSeismic, LoadArryinYinv, i2arry)
        End If

        '===========================================Lasten aufbringen=============================================

        For i = 0 To AnzahlGeschosseErdbeben - 1 Step 1 '============Alle Flächen mit den markierten Geschossen werden markiert============

            Application.DoEvents()
            If Cancel_Clicked Then CANCELHANDLER()

            ' Finds the AxisVM storey at this level's Z coordinate; a negative index means no
            ' storey exists at that height.
            StoreyIndex = AxisVMVariables.AxisStoreys.IndexOfZ(LevelZinAxis(i))
            If StoreyIndex < 0 Then
                ' Creates the missing storey, named after list item i, then looks it up again to
                ' get its index.
                AxisVMVariables.AxisStoreys.Add(LevelZinAxis(i), lbGeschosse.Items(i))
                StoreyIndex = AxisVMVariables.AxisStoreys.IndexOfZ(LevelZinAxis(i))
            End If
            ' Selects the slabs of this storey. The selection count and the selected IDs below are
            ' read from this selection.
            AxisVMVariables.AxisDomains.SelectAllSlabsAtStorey(AxisVM.ELongBoolean.lbTrue, StoreyIndex)    'Markiert alle Flächen des in AxisVM aktuellen Geschosses

            ' A storey with no slabs is reported and skipped, so its FdiX(i) and FdiY(i) are not
            ' applied to any slab.
            If Not AxisVMVariables.AxisDomains.SelCount > 0 Then
                Dim Meldung = My.Resources.ResourceManager.GetString("KeinBereich" & ResourceEnding) + AxisVMVariables.AxisStoreys.get_Name(StoreyIndex) + My.Resources.ResourceManager.GetString("KeinBereich2" & ResourceEnding)
                MsgBox(Meldung)
                Continue For
            End If


            ' One ID slot per selected slab.
            LengthId = AxisVMVariables.AxisDomains.SelCount                       '============Geschoßweise Bereitstellung der Flächen-IDs===================
            LengthIdS = {AxisVMVariables.AxisDomains.SelCount}
            ReDim LinesIDs(AxisVMVariables.AxisDomains.SelCount)
            Dim LenIdArry As Array
            LenIdArry = Array.CreateInstance(GetType(Integer), LengthIdS, lowerBounds)

            For n = 1 To LengthId
                Application.DoEvents()
                If Cancel_Clicked Then CANCELHANDLER()
                ' LinesIDs was just ReDim'd, so this fills LenIdArry with zeros; the domain IDs
                ' are read from LenIdArry after GetSelectedSlabIds.
                LenIdArry.SetValue(LinesIDs(n), n)            'IDs aus LinesIDs Array in LenIdArry übergeben für AxisVMVariables.AxisDomains.GetSelectedSlabIds
                LenIdArry.SetValue(LinesIDs(n), n)
            Next

            Application.DoEvents()
            If Cancel_Clicked Then CANCELHANDLER()

            ' After this call, the code reads entries 1 to UBound of LenIdArry as the domain IDs
            ' of this storey's selected slabs.
            AxisVMVariables.AxisDomains.GetSelectedSlabIds(LenIdArry)
            ' Totals are reset for each storey, so each storey's force is shared only among its
            ' own slabs.
            TotalVolumen = 0
            TotalArea = 0
            For n = 1 To UBound(LenIdArry, 1)
                Application.DoEvents()
                If Cancel_Clicked Then CANCELHANDLER()
                TotalVolumen = TotalVolumen + AxisVMVariables.AxisDomains.Item(LenIdArry(n)).Volume
                TotalArea = TotalArea + AxisVMVariables.AxisDomains.Item(LenIdArry(n)).Area
            Next
            Application.DoEvents()
            If Cancel_Clicked Then CANCELHANDLER()

            For n = 1 To UBound(LenIdArry, 1) Step 1                            '============Flächen auf ausgewähltem Geschoß, Lasten definieren und aufbringen=============
                Application.DoEvents()
                If Cancel_Clicked Then CANCELHANDLER()

                ' DomainLoad is reused for every slab and both directions, so every field that
                ' differs is set again before each AddDomainConstant.
                DomainLoad.DistributionType = AxisVM.ESurfaceDomainDistributionType.sddtSurface
                DomainLoad.DomainId = LenIdArry(n)

                DomainLoad.LoadCaseId = nLastFallNrX                     'Ersatzkräfte Geschoß und Richtung definieren
                ' qy must be 0 so the X-case load carries no leftover Y component from the
                ' previous slab.
                DomainLoad.qy = 0
                If rbDecken.Checked = True Then
                    ' Volume share: each slab gets its volume fraction of FdiX(i), divided by its
                    ' own area to give a surface load. Example: volumes 4 and 6 (total 10), areas
                    ' 20 and 40, FdiX=100 give forces 40 and 60, so qx is 2 and 1.5.
                    DomainLoad.qx = (AxisVMVariables.AxisDomains.Item(LenIdArry(n)).Volume / TotalVolumen * FdiX(i)) / AxisVMVariables.AxisDomains.Item(LenIdArry(n)).Area
                Else
                    ' Area share: the slab's area cancels out, so every slab gets
                    ' FdiX(i)/TotalArea. Example: areas 20 and 30 with FdiX=100 give qx=2 on both,
                    ' and the resultants 40+60 add up to 100.
                    DomainLoad.qx = (AxisVMVariables.AxisDomains.Item(LenIdArry(n)).Area / TotalArea * FdiX(i)) / AxisVMVariables.AxisDomains.Item(LenIdArry(n)).Area
                End If
                AxisVMVariables.AxisLoads.AddDomainConstant(DomainLoad)                     'Last Applyen-DeckenEK   

                Application.DoEvents()
                If Cancel_Clicked Then CANCELHANDLER()

                If rbDecken.Checked = True Then
                    DomainLoad.qy = (AxisVMVariables.AxisDomains.Item(LenIdArry(n)).Volume / TotalVolumen * FdiY(i)) / AxisVMVariables.AxisDomains.Item(LenIdArry(n)).Area
                Else
                    DomainLoad.qy = (AxisVMVariables.AxisDomains.Item(LenIdArry(n)).Area / TotalArea * FdiY(i)) / AxisVMVariables.AxisDomains.Item(LenIdArry(n)).Area
                End If
                ' Clears the X value left from the ERSX load, so the ERSY case gets only the Y
                ' component.
                DomainLoad.qx = 0
                DomainLoad.LoadCaseId = nLastFallNrY                     'Ersatzkräfte Geschoß und Richtung definieren

                AxisVMVariables.AxisLoads.AddDomainConstant(DomainLoad)                     'Last Applyen-DeckenEK   

                Application.DoEvents()
                If Cancel_Clicked Then CANCELHANDLER()

                ' Deselects each slab once it is loaded, so none of this storey's slabs remain
                ' selected when the next storey is selected and counted.
                AxisVMVariables.AxisDomains.set_Selected(LenIdArry(n), AxisVM.ELongBoolean.lbFalse)
            Next
            Application.DoEvents()
            If Cancel_Clicked Then CANCELHANDLER()
        Next
        ' Clears any slab selection still left in the model after the last storey.
        AxisVMVariables.AxisDomains.SelectAllSlabs(AxisVM.ELongBoolean.lbFalse)



        Application.DoEvents()
        If Cancel_Clicked Then CANCELHANDLER()

        ' DefaultDesktopOnly shows the completion message on the active desktop with no owner
        ' window.
        MessageBox.Show(My.Resources.ResourceManager.GetString("Berechnung1" & ResourceEnding) + vbCrLf + vbCrLf + My.Resources.ResourceManager.GetString("Berechnung2" & ResourceEnding), My.Resources.ResourceManager.GetString("Berechnung3" & ResourceEnding), MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)


        '=======================Kontrollbericht anzeigen==============================================================================================
        If rbKeinBericht.Checked Then
            ' When rbKeinBericht is checked, this builds the report dialog: the progress bar is
            ' set to full and LastenMaske receives the resource suffix and design code.
            Timer1.Stop()
            pB1.Value = 100
            Dim x As New LastenMaske With {
            .ResEnd = ResourceEnding,
            .DesignCode = Norm
            }
            ' Sets this form's caption to the localized program name.
            Text = My.Resources.ResourceManager.GetString(STR_PRG_ID & ResourceEnding)
            Dim ValuesParam(3) As String
            Dim SubItemsParam(2) As String
            Dim itmXParam As System.Windows.Forms.ListViewItem
            ' The two strings are split on "/" and paired by position: ArryParam2(i) is the
            ' parameter name and ArryParam1(i) is its value.
            Dim ArryParam1 = Split(DatenFürKontroll, "/")
            Dim ArryParam2 = Split(ParameterFürKontroll, "/")
            x.ParamList.Columns.Add(My.Resources.ResourceManager.GetString("Parameter" & ResourceEnding), 85, System.Windows.Forms.HorizontalAlignment.Left)
            x.ParamList.Columns.Add(My.Resources.ResourceManager.GetString("Wert" & ResourceEnding), 70, HorizontalAlignment.Left)
            ' The loop is bounded by ArryParam1. If ArryParam2 has fewer entries, the index fails
            ' and control goes to ErrorHandler.
            For i = 0 To (UBound(ArryParam1))
                SubItemsParam(0) = ArryParam2(i)
                SubItemsParam(1) = ArryParam1(i)
                itmXParam = New System.Windows.Forms.ListViewItem(SubItemsParam)
                x.ParamList.Items.Add(itmXParam)
            Next i

            Dim selectedInd As Integer
            x.LastList.Columns.Add("", 45, HorizontalAlignment.Left)
            x.LastList.Columns.Add(My.Resources.ResourceManager.GetString("xRichtung" & ResourceEnding), 65, System.Windows.Forms.HorizontalAlignment.Left)
            x.LastList.Columns.Add(My.Resources.ResourceManager.GetString("yRichtung" & ResourceEnding), 65, System.Windows.Forms.HorizontalAlignment.Left)

            ' The last element of FdiX is left out of the table, and the rows are numbered
            ' counting down from it.
            selectedInd = UBound(FdiX)

            For i = 0 To UBound(FdiX)
                If i <> selectedInd Then
                    ' Example: UBound(FdiX)=3 gives rows Fd(3), Fd(2) and Fd(1) for i=0, 1 and 2.
                    ValuesParam(0) = "Fd(" & CStr(selectedInd - i) & ")"
                    ValuesParam(1) = FormatNumber(FdiX(i), 2) & " kN"
                    ValuesParam(2) = FormatNumber(FdiY(i), 2) & " kN"
                    itmXParam = New System.Windows.Forms.ListViewItem(ValuesParam)
                    x.LastList.Items.Add(itmXParam)
                End If
            Next
            x.LastList.Columns(0).AutoResize(ColumnHeaderAutoResizeStyle.ColumnContent)
            x.LastList.Columns(1).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
            x.LastList.Columns(2).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
            ' TopMost keeps the report above the AxisVM window; ShowDialog blocks until the user
            ' closes it.
            x.TopMost = True

            x.ShowDialog()
        End If


        Exit Sub

ErrorHandler:
        ' Shows the error number, description, Err.Erl and source, plus the method name from
        ' reflection.
        MsgBox("Error: " & Err.Number & vbNewLine & "Description: " & Err.Description & vbNewLine & "Error Line: " & Err.Erl _
        & vbNewLine & Err.Source & vbCrLf & vbCrLf & MethodInfo.GetCurrentMethod.Name)
        ' Closes this form after any error, so the remaining steps are not run.
        Me.Close()
    End Sub


End Class
