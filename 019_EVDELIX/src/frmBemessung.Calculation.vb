Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math
Imports System.Reflection
Imports System.ComponentModel

Partial Public Class frmBemessung
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles both btnGo and Button2. It reads the mask, checks the critical zone (EVDELIX mode only),
    ''' then every storey row in dgElastisch, then the basement wall if blWandfundationBem is set.
    ''' Results go to labels, tooltips, the reportvaluestosend fields and tick images in the owner's
    ''' wall grid. Any runtime error, including a failed CDbl on a text box, jumps to Err_Execute,
    ''' which shows the message and closes the form.
    ''' </summary>
    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click, Button2.Click
        On Error GoTo Err_Execute
        Dim v As Double
        Dim M As Double
        Dim vBezug As Double
        ' ChangeFromUser is set back to True only at the normal end of the method. Every early
        ' Exit Sub and the error path leave it False.
        ChangeFromUser = False
        ' A non-empty return lists the unfilled inputs. The list is appended to the message, and
        ' nothing is computed.
        If SearchForEmptyControls() <> "" Then
            MsgBox(My.Resources.ResourceManager.GetString("hinwMeldungMaskeAusfullen" & ResourceEnding) & SearchForEmptyControls())
            Exit Sub
        End If
82:
83:
84:
        Dim dg As DataGridView
        ' The search is recursive over the owner's controls. Both branches take the first match.
        ' With no match, dgprop(0) throws, and control goes to Err_Execute.
        Dim dgprop As Control() = Owner.Controls.Find("dgwall", True)
85:
        If dgprop.Count = 1 Then
87:
            dg = DirectCast(dgprop(0), DataGridView)
        Else
            dg = DirectCast(dgprop(0), DataGridView)
88:
        End If
        ' All three flags start True, and any failed check clears them. Plastic-zone checks drive
        ' Cells(1) of the wall row, storey checks drive Cells(2), and basement checks drive
        ' Cells(3).
        blPlVerified = True
        blFundVerified = True
        blElVerified = True
        ' The limits are percentages of reinforcement: 4 at the edge, 0.5 in the web, 1 in total,
        ' with 0.3 as the minimum. Outside EVDELIX mode the upper limits become 8 and the minimum 0,
        ' so a positive ratio can then only fail on the upper bound.
        Dim maxElRBG As Double = 4
        Dim maxElSBG As Double = 0.5
        Dim maxElTBG As Double = 1
        Dim minElBG As Double = 0.3
        If ClassAxisVMVariables.bolEVDELIX = False Then
            maxElRBG = 8
            maxElSBG = 8
            maxElTBG = 8
            minElBG = 0.0
        End If
        '-----EVDELIX-----'
1:
        q = CDbl(tb_q.Text)
2:
        T1 = CDbl(tb_T1.Text)
3:
        TC = CDbl(tb_TC.Text)
        '04- Wandlänge [m] var_lw."
4:
        lw = CDbl(tb_lw.Text)
        '05- Höhe der Wand vom Stahlbetonwandfusspunkt bis OK Stahlbetonwand [m] var_hs."
5:
        hs = CDbl(tb_hs.Text)
        '06- Minimale Dicke der Wand [m] var_bw,0."
6:
        bw0 = CDbl(tb_bw0.Text)
        '07- Dicke der Wand [m] var_bw."
7:
        bw = CDbl(tb_bw.Text)
        '08- Wandhöhe vom Stahlbetonwandfusspunkt bis OK Unterzug [m] var_hw."
8:
        hw = CDbl(tb_hw.Text)
        If ClassAxisVMVariables.bolEVDELIX = True Then
            '09- Horizontale (negative) Normalkraft aus Erdbeben Nd [kN (Druck negativ)] var_Nd."
9:
            ' Compression is stored as negative: an input of 1200 becomes Nd = -1200 kN. Vd and Md
            ' take the absolute value, so the sign of their inputs has no effect.
            Nd = CDbl(tb_Nd.Text) * -1
            '10- Wert der Querkraft [kN] var_Vd."
10:
            Vd = Abs(CDbl(tb_Vd.Text))
            '11- Wert des maximalen Momentes aus Erdbeben [kNm] var_Md."
11:
            Md = Abs(CDbl(tb_Md.Text))
        Else
            'read values from datagrid
            For Each r As DataGridViewRow In dgElastisch.Rows
                ' Outside EVDELIX mode the loads come from the row whose clGeschoss equals a leading
                ' space plus the localized EG text. If several rows match, the last one wins. If
                ' none matches, Nd, Vd and Md keep their earlier values.
                If r.Cells("clGeschoss").Value = " " & My.Resources.ResourceManager.GetString("txtEG" & ResourceEnding) Then
                    Nd = CDbl(r.Cells("clNd").Value) * -1
                    Vd = Abs(CDbl(r.Cells("clVd").Value))
                    Md = Abs(CDbl(r.Cells("clMd").Value))
                End If
            Next
        End If

12:
        c = CDbl(tb_c.Text)
        '13- Betonbemessung-Konstante: f'cd "Betondesignfestigkeit Druck [N/mm²].""
13:
        fcd = CDbl(tb_fcd.Text)
        '14- Betonbemessung-Konstante: fsyd "Designfestigkeit von Verbewehrung [N/mm²].""
14:
        fsd = CDbl(tb_fsd.Text)
        '15- Betonbemessung-Konstante: fsyk "Charakteristische Fliessspannung der Verbewehrung [N/mm²].""
15:
        fsk = CDbl(tb_fsk.Text)
        '16- Vertikale Bewehrung bei Wandrand und -steg: Number of bars. var_nr, var_nw."
16:
        ' The entered count is per wall end, so nr holds both ends; input 4 gives nr = 8. The
        ' report halves it again.
        nr = CInt(tb_nr.Text) * 2
        '17- Abstand vertikaler Bewehrung [mm] vom Wandrand. var_sr."
17:
        sr = CDbl(tb_sr.Text)
        '18- Durchmesser vertikale Randbewehrung [mm] var_dr."
18:
        dr = CDbl(tb_dr.Text)
        '19- Abstand vertikale Bewehrung am Wandsteg [mm] var_sw."
19:
        sw = CDbl(tb_sw.Text)
        '20- Durchmesser vertikale Stegbewehrung [mm] var_dw."
20:
        dw = CDbl(tb_dw.Text)
        '------------------EVDELIX----------------
        Dukti = CStr(cbDukti.SelectedItem)
        Dim phi As Double
        Dim epsilon As Double
        Dim kc As Double
        'Vergrösserungsfaktor kappa errechnet aus der anzahl der Geschosse 
        Dim AnzGeschosse As Integer = CInt(tb_n_geschoss.Text)
        ' The / operator divides in floating point here. For n ≤ 5 the factor is 0.9 + n/10; e.g.
        ' n = 3 gives 1.2 and n = 5 gives 1.4. From n = 6 on it stays at 1.5.
        If AnzGeschosse > 5 Then
            reportvaluestosendKAPPA = "1.5"
            phi = 1.5
        Else
            phi = 0.9 + (AnzGeschosse / 10)
            reportvaluestosendKAPPA = "0.9 + n / 10 = " & FormatNumber(phi, 2)
        End If
        '-------------------------------------------------22---------'
        reportvaluestosendND = FormatNumber(Nd, 0)
        reportvaluestosendMD = FormatNumber(Md, 0)
        reportvaluestosendVD = FormatNumber(Vd, 0)
        reportvaluestosendCNOM = FormatNumber(c, 0)
        reportvaluestosendTCS = FormatNumber(TC, 2)
        reportvaluestosendT1S = FormatNumber(T1, 2)
        reportvaluestosendQ = FormatNumber(q, 0)
        If q = 4 Then
            reportvaluestosendQHINWEIS = My.Resources.ResourceManager.GetString("hinwMeldungQ" & ResourceEnding) & vbNewLine & "(SIA 262, 4.3.9.3.3)"
        Else
            reportvaluestosendQHINWEIS = ""
        End If
        reportvaluestosendDUKTILITAET = Dukti
        reportvaluestosendFCD = FormatNumber(fcd, 0)
        reportvaluestosendFSD = FormatNumber(fsd, 0)
        reportvaluestosendFSK = FormatNumber(fsk, 0)

        reportvaluestosendHW = FormatNumber(hw, 2)
        reportvaluestosendLW = FormatNumber(lw, 2)
        reportvaluestosendHS = FormatNumber(hs, 2)
        reportvaluestosendBW1000 = FormatNumber(bw, 2)
        reportvaluestosendBW01000 = FormatNumber(bw0, 2)

        ' The whole plastic-zone block runs only in EVDELIX mode. Without it, Cells(1) of the wall row
        ' is not touched, and the fields set here keep their previous values.
        If ClassAxisVMVariables.bolEVDELIX = True Then
            ' SIA 262 4.3.9.4.2 Check Schlankheit
21:
            ' The wall is slender enough when hw/lw ≥ 2; e.g. hw = 12 m and lw = 5 m gives 2.4.
            If hw / lw >= 2 Then
22:
                lblSchlankheit.ForeColor = Color.SeaGreen '(250, 20, 47)
                lblSchlankheit.Text = My.Resources.ResourceManager.GetString("txtSchlankheit" & ResourceEnding) & " =  " & FormatNumber(hw / lw, 2)
                ttschl.RemoveAll()
                reportvaluestosendSCHLANKHEIT = My.Resources.ResourceManager.GetString("hinwEntspricht" & ResourceEnding)
            Else
23:
                lblSchlankheit.ForeColor = Color.FromArgb(250, 20, 47) 'Color.DodgerBlue
                lblSchlankheit.Text = My.Resources.ResourceManager.GetString("txtSchlankheit" & ResourceEnding) & " =  " & FormatNumber(hw / lw, 2)
24:
                blPlVerified = False
                reportvaluestosendSCHLANKHEIT = My.Resources.ResourceManager.GetString("hinwNichtEntspricht" & ResourceEnding)
                ttschl.SetToolTip(lblSchlankheit, My.Resources.ResourceManager.GetString("hinwSchlank" & ResourceEnding) & " (SIA 262, 4.3.9.4.1)")
            End If
            reportvaluestosendHWLW = FormatNumber(hw / lw, 2)

25:
            ' SIA 262 4.3.9.4.2 Distance of interested support from the working jointe
26:
            ' If both conditions hold, hpl equals hs. Otherwise it is Max(lw, hw/6). Example with
            ' hw = 18 m and lw = 4 m: the bounds are hw/9 = 2 and 2·lw/3 = 2.67, so hs = 3 gives
            ' hpl = 3 and hs = 2.5 gives hpl = Max(4, 3) = 4. The storey loop compares lw against
            ' this v for its first row.
            If hs >= hw / 9 And hs >= 2 * lw / 3 Then
                'Plastische Gelenke können überall angeordnet werden
27:
                v = hs
                lblHpl.Text = "hpl = " & FormatNumber(v, 2)
                reportvaluestosendABMINDERUNG = My.Resources.ResourceManager.GetString("hinwPlastGelenkErf" & ResourceEnding)
            Else
28:
                v = Max(lw, hw / 6)
                lblHpl.Text = "hpl = " & FormatNumber(v, 2)
                reportvaluestosendABMINDERUNG = My.Resources.ResourceManager.GetString("hinwPlastGelenkNichtErf" & ResourceEnding)
            End If
            reportvaluestosendHW_6 = FormatNumber(hw / 6, 2)
            reportvaluestosendHW_9 = FormatNumber(hw / 9, 2)
            reportvaluestosendLW_3 = FormatNumber(2 * lw / 3, 2)
            reportvaluestosendHPL = FormatNumber(v, 2)
            reportvaluestosendHPL_CALC = FormatNumber(Max(lw, hw / 6), 2)

            ' SIA 262 4.3.9.4.3 Längsbewehrungsgehalt [%] in der Randzone rho_r [%] XX Mrd
29:
            ' The result is a percent of the edge zone area. The numerator is the bar area in mm².
            ' The edge zone length is (nr/2 − 0.5)·sr + 50 mm, and bw is in m, hence the /10.
            ' Example with nr = 8, dr = 16, sr = 150 and bw = 0.3: 1608.5 mm² / 575 mm / 0.3 / 10
            ' = 0.93 %.
            Dim rhore As Double = nr * (PI * dr ^ 2 / 4) / ((nr / 2 - 0.5) * sr + 50) / bw / 10
            reportvaluestosendRANDGRUNDE = ""
            reportvaluestosendSTEGGRUNDE = ""
            reportvaluestosendRANDBEWEHRUNG = ""
            reportvaluestosendSTEGBEWEHRUNG = ""
30:
            If rhore >= minElBG And rhore <= maxElRBG Then
                ' OK
                lbl_BewehrungsgehaltR.Text = ""
                lbl_BewehrungsgehaltR.ForeColor = Color.SeaGreen
                ttRhor.RemoveAll()
            Else
                If rhore < minElBG Then
                    lbl_BewehrungsgehaltR.Text = My.Resources.ResourceManager.GetString("txtBewGehalt" & ResourceEnding) & " < " & minElBG & "%"
                    lbl_BewehrungsgehaltR.ForeColor = Color.DodgerBlue
                    reportvaluestosendRANDGRUNDE &= My.Resources.ResourceManager.GetString("hinwRBewKlein" & ResourceEnding) & " "
                ElseIf rhore > 3 Then
                    lbl_BewehrungsgehaltR.Text = My.Resources.ResourceManager.GetString("txtBewGehalt" & ResourceEnding) & " > " & maxElRBG & "%"
                    lbl_BewehrungsgehaltR.ForeColor = Color.FromArgb(250, 20, 47) 'Color.DodgerBlue
                    reportvaluestosendRANDGRUNDE &= My.Resources.ResourceManager.GetString("hinwRBewGross" & ResourceEnding) & " "
                End If
                blPlVerified = False
                ttRhor.SetToolTip(lbl_BewehrungsgehaltR, My.Resources.ResourceManager.GetString("hinwRBew" & ResourceEnding) & " (SIA 262, 5.7.1.1)")
                reportvaluestosendRANDBEWEHRUNG = " " & My.Resources.ResourceManager.GetString("hinwNicht" & ResourceEnding)
            End If

            ' SIA 262 4.3.9.4.3 Längsbewehrungsgehalt [%] in den Wandstegen rho_w [%]
31:
            ' Two bars, one per face, every sw mm, over the web thickness bw0 in m, as a percent.
            ' Example with dw = 10, sw = 200 and bw0 = 0.2: 157.1 / 200 / 0.2 / 10 = 0.39 %.
            Dim rhowe As Double = (2 * PI * dw ^ 2 / 4) / sw / bw0 / 10
32:
            If rhowe >= minElBG And rhowe <= maxElSBG Then
                ' OK
                lbl_BewehrungsgehaltW.Text = ""
                lbl_BewehrungsgehaltW.ForeColor = Color.SeaGreen
                ttRhow.RemoveAll()
            Else
                If rhowe < minElBG Then
                    lbl_BewehrungsgehaltW.Text = My.Resources.ResourceManager.GetString("txtBewGehalt" & ResourceEnding) & " < " & minElBG & "%"
                    lbl_BewehrungsgehaltW.ForeColor = Color.DodgerBlue
                    reportvaluestosendSTEGGRUNDE &= My.Resources.ResourceManager.GetString("hinwSBewKlein" & ResourceEnding) & " "
                ElseIf rhowe > maxElSBG Then
                    lbl_BewehrungsgehaltW.Text = My.Resources.ResourceManager.GetString("txtBewGehalt" & ResourceEnding) & " > " & maxElSBG & "%"
                    lbl_BewehrungsgehaltW.ForeColor = Color.FromArgb(250, 20, 47) 'Color.DodgerBlue
                    reportvaluestosendSTEGGRUNDE &= My.Resources.ResourceManager.GetString("hinwSBewGross" & ResourceEnding) & " "
                End If
                ttRhow.SetToolTip(lbl_BewehrungsgehaltW, My.Resources.ResourceManager.GetString("hinwSBew" & ResourceEnding) & " (SIA 262, 5.7.1.1)")
                blPlVerified = False
                reportvaluestosendSTEGBEWEHRUNG = " " & My.Resources.ResourceManager.GetString("hinwNicht" & ResourceEnding)
            End If

            ' SIA 262 4.3.9.4.3 Totale Längsbewehrungsgehalt [%] rho_t [%]
33:
            ' This is the number of web bars on both faces along the length left after the two
            ' edge zones. Round uses banker's rounding. Example with lw = 5, nr = 8, sr = 150 and
            ' sw = 200: (5000 − 1050 − 100) / 200 · 2 = 38.5, which rounds to 38.
            nw = CInt(Round((lw * 1000 - (nr - 1) * sr - 100) / sw * 2, 0))
34:
            ' The result is the steel area in mm² over the gross section bw0·lw in mm², as a
            ' percent. With the example above: (2·201.1·8 + 38·78.5) / 1,000,000 · 100 = 0.62 %.
            Dim rhote As Double = (2 * PI * dr ^ 2 / 4 * nr + nw * PI * dw ^ 2 / 4) / (bw0 * 1000 * lw * 1000) * 100
            If rhote >= minElBG And rhote <= maxElTBG Then
                'OK                  
                lbl_BewehrungsgehaltT.Text = ""
35:
                lbl_BewehrungsgehaltT.ForeColor = Color.SeaGreen
                ttRhot.RemoveAll()
                reportvaluestosendTOTALEBEWEHRUNG = My.Resources.ResourceManager.GetString("hinwIO" & ResourceEnding)
            Else
                If rhote < minElBG Then
                    lbl_BewehrungsgehaltT.Text = My.Resources.ResourceManager.GetString("txtTotBew" & ResourceEnding) & " < " & minElBG & "%"
                    lbl_BewehrungsgehaltT.ForeColor = Color.DodgerBlue
                    reportvaluestosendTOTALEBEWEHRUNG = "< " & minElBG & "%"
                ElseIf rhote > maxElTBG Then
                    lbl_BewehrungsgehaltT.Text = My.Resources.ResourceManager.GetString("txtTotBew" & ResourceEnding) & " > " & maxElTBG & "%"
                    lbl_BewehrungsgehaltT.ForeColor = Color.FromArgb(250, 20, 47) 'Color.DodgerBlue
                    reportvaluestosendTOTALEBEWEHRUNG = "> " & maxElTBG & "%"
                End If
36:
                ttRhot.SetToolTip(lbl_BewehrungsgehaltT, My.Resources.ResourceManager.GetString("hinwTBew" & ResourceEnding) & " (D0171, S.146)")
                blPlVerified = False
            End If

            '4.3.9.4.3 Check Bugelabstand, Längsbewehrungabstand in den Randzone
37:
            ' The spacing must satisfy both limits, sr ≤ 250 mm and sr ≤ 25·dw. For dw = 8 the
            ' second limit, 200 mm, governs.
            If sr <= 250 And sr <= 25 * dw Then
                lbl_sr.ForeColor = Color.SeaGreen '(250, 50, 70)
                ttsr.RemoveAll()
            Else
                lbl_sr.ForeColor = Color.FromArgb(250, 20, 47)
                ttsr.SetToolTip(lbl_sr, My.Resources.ResourceManager.GetString("hinwTBewKlein" & ResourceEnding) & " (SIA 262, 5.7.1.1)")
                blPlVerified = False
                reportvaluestosendRANDGRUNDE &= My.Resources.ResourceManager.GetString("hinwTBewGross" & ResourceEnding) & " "
                reportvaluestosendRANDBEWEHRUNG = " " & My.Resources.ResourceManager.GetString("hinwNicht" & ResourceEnding)
            End If

            '4.3.9.4.3 Check Bugelabstand, Längsbewehrungabstand in den Stegen
38:
            If sw <= 250 And sw <= 25 * dw Then
                lbl_sw.ForeColor = Color.SeaGreen '(250, 50, 70)
                ttsw.RemoveAll()
            Else
                lbl_sw.ForeColor = Color.FromArgb(250, 20, 47)
                ttsw.SetToolTip(lbl_sw, My.Resources.ResourceManager.GetString("hinwTBewKleinS" & ResourceEnding) & " (SIA 262, 5.7.1.1)")
                blPlVerified = False
                reportvaluestosendSTEGBEWEHRUNG = " " & My.Resources.ResourceManager.GetString("hinwNicht" & ResourceEnding)
                reportvaluestosendSTEGGRUNDE &= My.Resources.ResourceManager.GetString("hinwTBewGrossS" & ResourceEnding) & " "
            End If

371:
            ' The bar diameter is limited to a tenth of the wall thickness in mm; e.g. bw = 0.25 m
            ' allows 25 mm.
            If dr <= bw * 1000 / 10 Then
                lbl_dr.ForeColor = Color.SeaGreen '(250, 50, 70)
                ttdr.RemoveAll()
            Else
                lbl_dr.ForeColor = Color.FromArgb(250, 20, 47)
                ttdr.SetToolTip(lbl_dr, My.Resources.ResourceManager.GetString("hinwMaxDurch" & ResourceEnding) & " (D0171, S.166)")
                blPlVerified = False
                reportvaluestosendRANDBEWEHRUNG = " " & My.Resources.ResourceManager.GetString("hinwNicht" & ResourceEnding)
                reportvaluestosendRANDGRUNDE &= (My.Resources.ResourceManager.GetString("hinwRDurchGross" & ResourceEnding)) & " "
            End If

381:
            If dw <= bw * 1000 / 10 Then
                lbl_dw.ForeColor = Color.SeaGreen '(250, 50, 70)
                ttdw.RemoveAll()
            Else
                lbl_dw.ForeColor = Color.FromArgb(250, 20, 47)
                ttdw.SetToolTip(lbl_dw, My.Resources.ResourceManager.GetString("hinwMaxDurch" & ResourceEnding) & " (D0171, S.166)")
                blPlVerified = False
                reportvaluestosendSTEGBEWEHRUNG = " " & My.Resources.ResourceManager.GetString("hinwNicht" & ResourceEnding)
                reportvaluestosendSTEGGRUNDE &= (My.Resources.ResourceManager.GetString("hinwSDurchGross" & ResourceEnding)) & " "
            End If
            reportvaluestosendNR = FormatNumber(nr / 2, 0)
            reportvaluestosendSR = FormatNumber(sr, 0)
            reportvaluestosendDR = FormatNumber(dr, 0)
            reportvaluestosendDS = FormatNumber(dw, 0)
            reportvaluestosendSS = FormatNumber(sw, 0)
            reportvaluestosendRBG = FormatNumber(rhore, 1)
            reportvaluestosendSBG = FormatNumber(rhowe, 1)
            reportvaluestosendTBG = FormatNumber(rhote, 1)
            ' ******** SIA 262. 4.3.9.4.3 Krafte und Hebelarme ******************
            'Abschatzung der Druckzonhohe x fur den ersten Iteration
391:
            ' The start value is half of the 4·bw limit tested after the loop; e.g. bw = 0.25 m
            ' starts at x = 0.50 m. The loop walks in 1 mm steps, so a start far from the solution
            ' costs many iterations.
            x = bw * 4 / 2
            N = 0
            '****************** Hier dimensionieren wir die Tabellen mit den Namen als ArrayList ************************    
            Dim l As Double() = New Double(3) {}  'Tabelle für Hebelarmen der 4 Armkräften
            Dim z As Double() = New Double(3) {} 'Tabelle für Inneren Hebelarmen 
            Dim ux As Double() = New Double(3) {} 'Tabelle für x übrig (noch nicht gedrueckt)
            Dim A_sx As Double() = New Double(3) {} ' noch nicht gedrueckte Beton der Druckzohne 
            Dim x_neg As Double() = New Double(3) {} ' untere x Wert neg x (bei der untere Randbewehrung)
            Dim i As Integer = 0
            'Wiederholungsschrittberechnung aufwärts (Gefahr vermeiden eine Endlose wiederholung) 
40:
            ' vBezug stays -3 in every iteration of this method. With that value, x +
            ' x·2.122/vBezug works out to about 0.293·x. That product is the reach compared with
            ' the edge zone length l(0) below.
            vBezug = -3 'Initialisierung einer bestimmten Bezugsgeschosshöhe für sicherheitseinhalten
            'Iteration(Wiederholung) bis das Nd und N übereinstimmmen      
            While Not (Math.Abs(N * 1000 - Nd) < 10) 'diese Bedingung ist erreicht wenn die Differenz Nd und N ist weniger als 10N 
                'Gefahr vermeiden eine Endlose wiederholung  
                If i > 10000000 Then
                    MsgBox(My.Resources.ResourceManager.GetString("hinwIterationen" & ResourceEnding))
                    ' This leaves the whole Sub, not just the loop. The remaining checks, the tick
                    ' images and the chart updates are skipped, and ChangeFromUser stays False.
                    Exit Sub
                End If

                '***** Berechung der Hebelarme von oberem Eisen (zug Letztes Stab)  nach Konzept p17.1  ****     
                'Randbewehrung obere horizontalen Stab(unten)
                ' l(0) Hebelarmen der obere Zugbewehrung ergänzen und Formel f berechnen
41:
                ' l(0) is the edge zone length in m, the same length as the denominator of rhore:
                ' nr = 8 and sr = 150 give 0.575 m.
                l(0) = (((nr / 2 - 0.5) * sr) / 1000) + 0.05 'Hebelarmen
                'neue Höhe der Druckzohne Hebelarm unverandert
                ux(0) = lw - ((-x * 2.122 / vBezug) + x) 'x_neg ist nicht bewehrt 
                'berechung der unbewehrte Höhe getrennt durch benanten der Zu- und Druckbewehrung 
                If (x + (x * 2.122 / vBezug)) > l(0) Then
                    x_neg(0) = 0
                Else
                    x_neg(0) = l(0) - (x + (x * 2.122 / vBezug))
                End If

                ' Together with x_neg(0) this splits l(0) into a reached part and a remainder. The
                ' invariant is A_sx(0) + x_neg(0) = l(0).
                If (x + (x * 2.122 / vBezug)) > l(0) Then
                    A_sx(0) = l(0)
                Else
                    A_sx(0) = (x + (x * 2.122 / vBezug))
                End If

                'Randbewehrung 1.Stab oben (obere Abstand)
                l(1) = lw - (((nr / 2 - 1) * sr) / 2000 + 0.05)
                'neue Höhe der Druckzohne Hebelarm  
42:
                ' ux(1) is taken halfway along the part of ux(0) that lies beyond l(0).
                ux(1) = lw - l(0) - (ux(0) - l(0)) / 2
                'berechung der verandert bewehrte Höhe getrennt durch benanten der Zu- und Druckbewehrung 
                x_neg(1) = A_sx(0) + (x_neg(0) / 2)
                'Randbewehrung 1.Stab oben (untere abstand)
                If (x + ((x * 2.122) / vBezug)) > l(0) Then
                    A_sx(1) = ((nr / 2 - 1) * sr / 2000 + 0.05)
                Else
                    A_sx(1) = ((x + ((x * 2.122) / vBezug) - 0.05) / 2 + 0.05)
                End If

                '****** Berechung der bewehrte Querschnitt der Bügelstäbe und der Umschnurung an dem untere Eisenband ****     
43:
                ' The total edge bar area in mm². Rows 2 of x_neg and A_sx divide it with the
                ' ratio (A_sx(0) − 0.05) / (l(0) − 0.05), so the two always add up to l(2). When
                ' A_sx(0) equals l(0), the ratio is 1 and x_neg(2) is 0.
                l(2) = nr * PI * (dr ^ 2) / 4
                ' The web steel rate is 2·area/sw in mm² per mm. It is multiplied by the length
                ' (ux(0) − l(0)) in m, times 1000.
                ux(2) = (((2 * PI * (dw ^ 2) / 4) / sw) * (ux(0) - l(0)) * 1000)
                ' If l(0) is 0.05 m, the ratio's denominator is zero and both areas become NaN or
                ' Infinity.
                x_neg(2) = (1 - ((A_sx(0) - 0.05) / (l(0) - 0.05))) * nr * PI * (dr ^ 2) / 4
                A_sx(2) = ((A_sx(0) - 0.05) / (l(0) - 0.05)) * nr * PI * (dr ^ 2) / 4

                '****** Berechung der Abstände der Hebelarme als Querkräfte ****     
44:
                ' Row 3 holds −vBezug·(d − x)/x for each lever arm d. Its sign decides tension or
                ' compression. T_1, T_2 and C_a2 use only that sign through Abs(v)/v, while C_a1
                ' scales with x_neg(3)/2.122 itself. A term that is exactly zero makes Abs(v)/v
                ' NaN, and N with it.
                l(3) = -vBezug * (l(1) - x) / x
                'pfeilshöhe im ersten "step" ändert
                ux(3) = -vBezug * (ux(1) - x) / x
                x_neg(3) = -vBezug * (x_neg(1) - x) / x
                A_sx(3) = -vBezug * (A_sx(1) - x) / x
                'vertikale Bügelkräfte
45:
                ' N/mm² times mm², divided by 10^6, gives MN.
                T_1 = Abs(l(3)) / l(3) * fsd * l(2) / 1000 / 1000 'Hebelarme an der oberste 
                T_2 = Abs(ux(3)) / ux(3) * fsd * ux(2) / 1000 / 1000 'Hebelarme an dem 1. Stab
                'druckkräfte
                C_a1 = x_neg(3) / 2.122 * fsd * x_neg(2) / 1000 / 1000 'Hebelarme zwischen der Zug- und Druckzohne
                C_a2 = Abs(A_sx(3)) / A_sx(3) * fsd * A_sx(2) / 1000 / 1000 'Hebelarmen zwischen der Druckzohne und Pfeile
                'Druckzohne
                C_b = k1 * fcd * bw * 1 * x

46:
                ' N is the axial resistance in MN with compression negative, so it can be compared
                ' directly with Nd/1000.
                N = (T_1 + T_2 + C_a1 + C_a2 - C_b) * -1

                If Nd - (N * 1000) > 0 Then
47:
                    x = x + 0.001
                Else
                    x = x - 0.001
                End If
                ' Overwritten on every pass, so it keeps the last difference in MN.
                reportvaluestosendDIFFERENZ = FormatNumber(Nd / 1000 - N, 2)
                'das Programm Zählt die Anzahl der Wiederholungen bis die Nd und N übereinstimmen 
                i = i + 1
            End While
48:
            lbl_x.Text = "x = " & FormatNumber(x, 3) & "m"
            ' Exceeding 4·bw changes only the label, the tooltip and the report text. blPlVerified
            ' is not cleared here.
            If x <= bw * 4 Then
                lbl_x.ForeColor = Color.SeaGreen '(250, 50, 70)
                ttx.RemoveAll()
                reportvaluestosendDRUCKZONE = My.Resources.ResourceManager.GetString("hinwDruckzoneIO" & ResourceEnding)
            Else
                lbl_x.ForeColor = Color.FromArgb(250, 20, 47)
                ttx.SetToolTip(lbl_x, (My.Resources.ResourceManager.GetString("hinwWandstarke" & ResourceEnding)))
                reportvaluestosendDRUCKZONE = (My.Resources.ResourceManager.GetString("hinwDruckzoneNichtIO" & ResourceEnding))
            End If

49:
            ' Moments are taken about the wall centre lw/2. The concrete force acts at k2·x from
            ' the compressed edge. The result is in MN·m, and ×1000 gives kNm.
            Mrd = T_1 * (l(1) - lw / 2) + T_2 * (ux(1) - lw / 2) + C_a1 * (x_neg(1) - lw / 2) + C_a2 * (A_sx(1) - lw / 2) + C_b * (lw / 2 - k2 * x)

50:
            lbl_Mrd.Text = "MRd = " & FormatNumber(Mrd * 1000, 0)
            ' Mrd ≥ Md passes. Above 1.15·Md it still passes but gets "(!)" and a tooltip; e.g. Md
            ' = 1000 kNm passes plainly up to 1150, and 1200 is marked.
            If Mrd * 1000 >= Md Then
                lbl_Mrd.Text = "Mrd = " & FormatNumber(Mrd * 1000, 0)
                lbl_Mrd.ForeColor = Color.SeaGreen
                If Mrd * 1000 > 1.15 * Md Then
                    lbl_Mrd.Text &= "(!)"
                    ttMrd.SetToolTip(lbl_Mrd, My.Resources.ResourceManager.GetString("hinwMrd" & ResourceEnding))
                Else
                    ttMrd.RemoveAll()
                End If
                reportvaluestosendMRDHINWEIS = My.Resources.ResourceManager.GetString("hinwEntsprichtNorm" & ResourceEnding)
            Else
                lbl_Mrd.Text = "Mrd = " & FormatNumber(Mrd * 1000, 0) & " < Md"
                lbl_Mrd.ForeColor = Color.DodgerBlue
                blPlVerified = False
                ttMrd.RemoveAll()
                reportvaluestosendMRDHINWEIS = My.Resources.ResourceManager.GetString("hinwEntsprichtNormNicht" & ResourceEnding)
            End If
            reportvaluestosendX = FormatNumber(x * 100, 0)
            reportvaluestosendBW4 = FormatNumber(bw * 4 * 100, 0)
            reportvaluestosendT1 = FormatNumber(T_1 * 1000, 0)
            reportvaluestosendT2 = FormatNumber(T_2 * 1000, 0)
            reportvaluestosendCA = FormatNumber((C_a1 + C_a2) * 1000, 0)
            reportvaluestosendCB = FormatNumber((C_b) * 1000, 0)
            reportvaluestosendN = FormatNumber(N * 1000, 2)
            reportvaluestosendMRD = FormatNumber(Mrd * 1000, 2)

            ' ******** SIA 262. 4.3.9.4.3 Krafte und Hebelarme ******************
            Dim fskfaktor As Double = 1.0
            ' The steel factor depends on the ductility class: B gives 1.1, C gives 1.2, and
            ' anything else gives 1.0, including no selection, since CStr(Nothing) is "".
            If Dukti = "B" Then
                fskfaktor = 1.1
            ElseIf Dukti = "C" Then
                fskfaktor = 1.2
            End If

            'Abschatzung der Druckzonhohe x fur den ersten Iteration
51:
            ' The second iteration reuses the arrays and the fields T_1, T_2, C_a1, C_a2, C_b and
            ' N from the first one. Mrd and its report values therefore have to be taken before
            ' this point, because the loop below overwrites every input they were built from.
            x2 = bw * 4 / 2
            N = 0
52:
            ' fcm is fixed at 38 N/mm² and does not depend on tb_fcd.
            fcm = 1.1 * 30 + 5 'f'cm [N/mm²] Mittelwert der tatsächlichen Betondruckfestigkeit.
            'Wiederholungsschrittberechnung aufwärts (Gefahr vermeiden eine Endlose wiederholung) 
            i = 0
            '**************************************************************************************************
            'Iteration(Wiederholung) bis das Nd und N übereinstimmmen      
53:
            ' Each pass moves x by a fixed 1 mm toward the side where N·1000 approaches Nd. Forces
            ' are in MN, so N·1000 is in kN and the loop ends once it is within 10 kN of Nd. If a
            ' 1 mm step changes N by more than about 20 kN, x can alternate around the target
            ' until the counter limit ends the whole Sub.
            While Not (Math.Abs(N * 1000 - Nd) < 10) 'diese Bedingung ist erreicht wenn die Differenz Nd und N ist weniger als 10N 
                'Gefahr vermeiden eine Endlose wiederholung 
                If i > 10000000 Then
                    MsgBox(My.Resources.ResourceManager.GetString("hinwIterationen" & ResourceEnding))
                    Exit Sub
                End If

                '***** Berechung der Hebelarme von oberem Eisen (zug Letztes Stab)  nach Konzept p17.1  ****     
                'Randbewehrung obere horizontalen Stab(unten)
                ' l(0) Hebelarmen der obere Zugbewehrung ergänzen und Formel f berechnen
54:
                l(0) = (((nr / 2 - 0.5) * sr) / 1000) + 0.05 'Hebelarmen
                'neue Höhe der Druckzohne Hebelarm unverandert
                ux(0) = lw - ((-x2 * 2.122 / vBezug) + x2) 'x_neg ist nicht bewehrt 
                'berechung der unbewehrte Höhe getrennt durch benanten der Zu- und Druckbewehrung 
                If (x2 + (x2 * 2.122 / vBezug)) > l(0) Then
                    x_neg(0) = 0
                Else
                    x_neg(0) = l(0) - (x2 + (x2 * 2.122 / vBezug))
                End If

                If (x2 + (x2 * 2.122 / vBezug)) > l(0) Then
55:
                    A_sx(0) = l(0)
                Else
                    A_sx(0) = (x2 + (x2 * 2.122 / vBezug))
                End If

                'Randbewehrung 1.Stab oben (obere Abstand)
56:
                l(1) = lw - (((nr / 2 - 1) * sr) / 2000 + 0.05)
                'neue Höhe der Druckzohne Hebelarm  
                ux(1) = lw - l(0) - (ux(0) - l(0)) / 2
                'berechung der verandert bewehrte Höhe getrennt durch benanten der Zu- und Druckbewehrung 
                x_neg(1) = A_sx(0) + (x_neg(0) / 2)
                'Randbewehrung 1.Stab oben (untere abstand)
                If (x2 + ((x2 * 2.122) / vBezug)) > l(0) Then
                    A_sx(1) = ((nr / 2 - 1) * sr / 2000 + 0.05)
                Else
                    A_sx(1) = ((x2 + ((x2 * 2.122) / vBezug) - 0.05) / 2 + 0.05)
                End If

                '****** Berechung der bewehrte Querschnitt der Bügelstäbe und der Umschnurung an dem untere Eisenband ****     
                l(2) = nr * PI * (dr ^ 2) / 4
57:
                ux(2) = (((2 * PI * (dw ^ 2) / 4) / sw) * (ux(0) - l(0)) * 1000)
                x_neg(2) = (1 - ((A_sx(0) - 0.05) / (l(0) - 0.05))) * nr * PI * (dr ^ 2) / 4
                A_sx(2) = ((A_sx(0) - 0.05) / (l(0) - 0.05)) * nr * PI * (dr ^ 2) / 4

                '****** Berechung der Abstände der Hebelarme als Querkräfte ****     
58:
                l(3) = -vBezug * (l(1) - x2) / x2
                'pfeilshöhe im ersten "step" ändert
                ux(3) = -vBezug * (ux(1) - x2) / x2
                x_neg(3) = -vBezug * (x_neg(1) - x2) / x2
                A_sx(3) = -vBezug * (A_sx(1) - x2) / x2
                'vertikale Bügelkräfte
                T_1 = Abs(l(3)) / l(3) * fsk * fskfaktor * l(2) / 1000 / 1000 'Hebelarme an der oberste 
59:
                T_2 = Abs(ux(3)) / ux(3) * fsk * fskfaktor * ux(2) / 1000 / 1000 'Hebelarme an dem 1. Stab
                'druckkräfte
                C_a1 = x_neg(3) / 2.122 * fsk * fskfaktor * x_neg(2) / 1000 / 1000 'Hebelarme zwischen der Zug- und Druckzohne
                C_a2 = Abs(A_sx(3)) / A_sx(3) * fsk * fskfaktor * A_sx(2) / 1000 / 1000 'Hebelarmen zwischen der Druckzohne und Pfeile
                'Druckzohne
60:
                C_b = k1 * fcm * bw * 1 * x2

                N = (T_1 + T_2 + C_a1 + C_a2 - C_b) * -1

                If Nd - (N * 1000) > 0 Then
61:
                    x2 = x2 + 0.001
                Else
                    x2 = x2 - 0.001
                End If
                reportvaluestosendDIFFERENZ_M = FormatNumber(Nd / 1000 - N, 2)
                'das Programm Zählt die Anzahl der Wiederholungen bis die Nd und N übereinstimmen 
                i = i + 1
            End While
62:
            lbl_x2.Text = "x = " & FormatNumber(x2, 3) & "m"
            ' M is the overstrength resistance in MN·m. Later code reuses it: the shear factor
            ' epsilon, the storey shear epsilon and, in EVDELIX mode, the basement top moment MO all
            ' depend on it.
            M = T_1 * (l(1) - lw / 2) + T_2 * (ux(1) - lw / 2) + C_a1 * (x_neg(1) - lw / 2) + C_a2 * (A_sx(1) - lw / 2) + C_b * (lw / 2 - k2 * x2)
63:
            lbl_Mplusrd.Text = "M+Rd = " & FormatNumber(M * 1000, 0)
            If M * 1000 >= Md Then
                lbl_Mplusrd.ForeColor = Color.SeaGreen
            Else
                lbl_Mplusrd.ForeColor = Color.DodgerBlue
                blPlVerified = False
            End If
            '-------------EVDELIX----------------')
            reportvaluestosendFCM = FormatNumber(fcm, 2)
            reportvaluestosendFSKFAKTOR = FormatNumber(fskfaktor, 2)
            reportvaluestosendFSK1 = FormatNumber(fskfaktor * fsk, 2)
            reportvaluestosendFSK = FormatNumber(fsk, 0)
            reportvaluestosendX_MAX = FormatNumber(x2 * 100, 0)
            reportvaluestosendT1_M = FormatNumber(T_1 * 1000, 0)
            reportvaluestosendT2_M = FormatNumber(T_2 * 1000, 0)
            reportvaluestosendCA_M = FormatNumber((C_a1 + C_a2) * 1000, 0)
            reportvaluestosendCB_M = FormatNumber((C_b) * 1000, 0)
            reportvaluestosendN_M = FormatNumber(N * 1000, 2)
            reportvaluestosendMPLUSRD = FormatNumber(M * 1000, 2)

            ' SIA 262, 4.3.9.4.4 Criterien fur die Stabilizierung der plastischen Gelenke
64:
            If bw * 1000 >= 200 And bw >= hs / 15 Then
                lbl_bw.ForeColor = Color.SeaGreen
                lbl_bw_check.ForeColor = Color.SeaGreen
                lbl_bw_check.Text = "bw,min = " & FormatNumber(Max(0.2, hs / 15), 2)
                ttbw.RemoveAll()
                reportvaluestosendSTABILISIERUNG = My.Resources.ResourceManager.GetString("hinwPlastGelenkIO" & ResourceEnding)
            Else
                lbl_bw.ForeColor = Color.DodgerBlue
                lbl_bw_check.ForeColor = Color.DodgerBlue
                lbl_bw_check.Text = "bw,min = " & FormatNumber(Max(0.2, hs / 15), 2)
                ttbw.SetToolTip(lbl_bw, "bw > 0.2m; bw > hs/15")
                reportvaluestosendSTABILISIERUNG = My.Resources.ResourceManager.GetString("hinwPlastGelenkNichtIO" & ResourceEnding)
                blPlVerified = False
            End If
            reportvaluestosendBWMIN = FormatNumber(Max(200, hs / 15 * 1000), 0)
            reportvaluestosendBW = FormatNumber(bw * 1000, 0)

            ' SIA 262, 5.7.1.2 Check Krümmungsduktilität
65:
            ' lc is in m: the edge bar field plus dr/2, the cover c and sr/2. Example with nr = 8,
            ' sr = 150, dr = 16 and c = 30: 450 + 8 + 30 + 75 = 563 mm.
            Dim lc As Double = ((nr / 2 - 1) * sr + dr / 2 + c + sr / 2) / 1000
            lbl_lc.Text = "lc = " & FormatNumber(lc * 1000, 0) & "mm"
            ' The checks use x from the first, design-strength iteration, not x2. lc must lie
            ' between Max(0.3, lw/10, 0.7·x) and Min(0.2·lw, 4·bw).
            If lc >= 0.3 And lc >= lw / 10 And lc >= 0.7 * x And lc <= 0.2 * lw And lc <= 4 * bw Then
                lbl_lc.ForeColor = Color.SeaGreen
                reportvaluestosendKRUMMUNGSDUKTILITAT = My.Resources.ResourceManager.GetString("hinwKrummIO" & ResourceEnding)
                ttlc.RemoveAll()
            Else
                ' When a lower and an upper bound fail together, the lower-bound colour wins.
                If lc < 0.3 Or lc < lw / 10 Or lc < 0.7 * x Then
                    lbl_lc.ForeColor = Color.DodgerBlue
                ElseIf lc > 0.2 * lw Or lc > 4 * bw Then
                    lbl_lc.ForeColor = Color.FromArgb(250, 20, 47)
                End If
                reportvaluestosendKRUMMUNGSDUKTILITAT = My.Resources.ResourceManager.GetString("hinwKrummNichtIO" & ResourceEnding)
                ttlc.SetToolTip(lbl_lc, My.Resources.ResourceManager.GetString("hinwLC1" & ResourceEnding) & " (SIA 262, 5.7.1.2)" & vbCrLf & My.Resources.ResourceManager.GetString("hinwLC2" & ResourceEnding) & " (D0191, S.53/54)")
                blPlVerified = False
            End If
            reportvaluestosendLCMIN = FormatNumber(Max(Max(0.3, lw / 10), 0.7 * x) * 1000, 0)
            reportvaluestosendLCMAX = FormatNumber(Min(0.2 * lw, 4 * bw) * 1000, 0)
            reportvaluestosendLC = FormatNumber(lc * 1000, 0)

            ' Sia 262 5.7.1.3 Check Stegdicke
66:
            ' The minimum is the largest of lw/25, hs/20 and 0.15, rounded to cm with banker's
            ' rounding. lw = 5 and hs = 3.6 give 0.20 m.
            Dim bw0min As Double = Math.Round(Max(Max(lw / 25, hs / 20), 0.15), 2)
            If bw0 >= bw0min Then
                lbl_bw0.ForeColor = Color.SeaGreen
                ttbw0.RemoveAll()
                reportvaluestosendBW0OK = My.Resources.ResourceManager.GetString("hinwIO" & ResourceEnding)
            Else
                lbl_bw0.ForeColor = Color.DodgerBlue
                ttbw0.SetToolTip(lbl_bw0, My.Resources.ResourceManager.GetString("hinwStegdicke" & ResourceEnding) & " (SIA 262, 5.7.1.3). (bw0,min = " & bw0min & "m)")
                blPlVerified = False
                reportvaluestosendBW0OK = My.Resources.ResourceManager.GetString("hinwNichtIO" & ResourceEnding)
            End If
            reportvaluestosendBW0MIN = FormatNumber(bw0min * 1000, 0)
            reportvaluestosendBW0 = FormatNumber(bw0 * 1000, 0)

            ' SIA 262, 5.7.1.4 Check Wwd 
67:
            ' tb_sh holds mm, so sh is in cm. Later code uses sh·10 to get back to mm, compares sh
            ' with the cm value sb0min, and treats sh > 10 as a spacing over 100 mm. dh stays in
            ' mm. Both conversions are implicit, so non-numeric text throws.
            Dim sh As Double = tb_sh.Text / 10
            Dim dh As Double = tb_dh.Text
            Dim Wwdmin As Double
            Dim Wwd As Double
            Dim alpha As Double
            Dim AlphaS As Double
            Dim mu As Double
            Dim Ac As Double
            Dim wv As Double
            Dim nbw As Double
            Dim omegaV As Double
            ' Example with q = 3, T1 = 0.4 and TC = 0.5: mu = 1 + 2·2·0.5/0.4 = 6. With T1 ≥ TC,
            ' mu is 2q − 1 = 5. T1 = 0 in the second branch gives Infinity.
            If T1 >= TC Then
                'Vermutung
68:
                mu = 2 * q - 1
            Else
                mu = 1 + 2 * (q - 1) * TC / T1
            End If
            'bw0beton
69:
            ' These are the core dimensions in mm. bw0beton is the wall thickness less the cover
            ' on both faces. lbeton is lc less one cover and half an edge spacing. Example: 300 −
            ' 60 = 240 mm and 563 − 30 − 75 = 458 mm.
            Dim bw0beton As Double = bw * 1000 - 2 * c
            'lbeton 
            Dim lbeton As Double = lc * 1000 - c - sr / 2
            'https://structurae.de/en/books/handbuch-fur-stahlbeton

            Dim arccondition As Double
            ' Spacings up to 100 mm are counted double. With sr = 150, arc = 458 / 150 = 3.05.
            If sr <= 100 Then
                arccondition = 2 * sr
            Else
                arccondition = sr
            End If
            '5.3.20 Eine Berechnung des Faktors nach der Formel 5.27
            Dim arc As Double = lbeton / arccondition ' will be 150 (maximum 2, minimum 0.25), SIA 262 -> 5.3.20
70:
            ' Example with the values above: 1 − 3.05·150² / (6·240·458) = 1 − 68,700 / 659,520 =
            ' 0.90.
            alpha = 1 - arc * arccondition ^ 2 / (6 * bw0beton * lbeton) '5.27
            ' sh·10 turns the cm value back into mm. A spacing of twice the core width or length
            ' makes the factor zero, and Wwdmin then divides by zero.
            AlphaS = (1 - (sh * 10) / (2 * bw0beton)) * (1 - (sh * 10) / (2 * lbeton))
            Ac = bw * 1000 * lw * 1000
71:
            ' rhowe is a percent, hence /100.
            omegaV = rhowe / 100 * fsd / fcd
            ' Nd·1000 is in N and Ac·fcd in N, so the axial term has no unit. Nd is negative for
            ' compression, so that term is negative.
            Wwdmin = (1 / (alpha * AlphaS)) * (30 * mu * (((Nd * 1000) / (Ac * fcd)) + omegaV) * (fsd / 205000) * (bw * 1000 / bw0beton) - 0.035)
            ' wv is the hoop steel per layer: the perimeter 2·(b + l) times the hoop bar area,
            ' plus Round(arc − 1) cross ties across the width. Round rounds halves to even, so arc
            ' = 3.05 gives two ties. nbw is the core volume of one hoop spacing in mm³.
            wv = 2 * (bw0beton + lbeton) * (dh ^ 2 * PI / 4) + Round(arc - 1) * bw0beton * (dh ^ 2 * PI / 4)
            nbw = bw0beton * lbeton * (sh * 10)
72:
            Wwd = (wv / nbw) * (fsd / fcd) '5.30
            If Wwd >= Wwdmin Then
                lblwwd.Text = "Wwd = " & FormatNumber(Wwd, 2)
                lblwwd.ForeColor = Color.SeaGreen
                ttwwd.RemoveAll()
                reportvaluestosendWWDIO = My.Resources.ResourceManager.GetString("hinwIO" & ResourceEnding)
                reportvaluestosendWWDMELDUNG = My.Resources.ResourceManager.GetString("hinwEntsprichtNorm" & ResourceEnding) & " (SIA 262, 5.7.1.4)"
            Else
                lblwwd.Text = "Wwd = " & FormatNumber(Wwd, 2) & " < " & FormatNumber(Wwdmin, 2)
                lblwwd.ForeColor = Color.DodgerBlue
                blPlVerified = False
                ttwwd.SetToolTip(lblwwd, My.Resources.ResourceManager.GetString("hinwWWd" & ResourceEnding) & " (SIA 262, 5.7.1.4)")
                reportvaluestosendWWDIO = My.Resources.ResourceManager.GetString("hinwNichtIO" & ResourceEnding)
                reportvaluestosendWWDMELDUNG = My.Resources.ResourceManager.GetString("hinwWWd2" & ResourceEnding) & " (SIA 262, 5.7.1.4)"
            End If
            ' The result is in cm: Min(15, 0.6·dr). dr = 16 gives 9.6 cm, shown as 96 mm.
            Dim sb0min As Double = Min(15, 6 * dr / 10) ' anfänglich 15 und massgebend was kleiner ist
73:
            ' The value is in mm; e.g. dr = 16 requires dh ≥ 5.6 mm.
            Dim db0min As Double = 0.35 * dr
            If dh >= db0min Then
74:
                lbl_dh.ForeColor = Color.SeaGreen
                ttdh.RemoveAll()
                reportvaluestosendUMSCHNURD = ""
            Else
                lbl_dh.ForeColor = Color.DodgerBlue
                ttdh.SetToolTip(lbl_dh, My.Resources.ResourceManager.GetString("hinwDurchErh" & ResourceEnding) & " (SIA 262, 5.7.1.4)")
75:
                blPlVerified = False
                reportvaluestosendUMSCHNURD = My.Resources.ResourceManager.GetString("hinwDurchKlein" & ResourceEnding)
            End If
            If sh <= sb0min Then
                lbl_sh.ForeColor = Color.SeaGreen
                ttsh.RemoveAll()
                reportvaluestosendUMSCHNURT = ""
            Else
                lbl_sh.ForeColor = Color.Red
                ttsh.SetToolTip(lbl_sh, My.Resources.ResourceManager.GetString("hinwAbstUmsch" & ResourceEnding) & " " & sb0min * 10 & " mm.(SIA 262, 5.7.1.4)")
76:
                blPlVerified = False
                reportvaluestosendUMSCHNURT = My.Resources.ResourceManager.GetString("hinwTeilung" & ResourceEnding) & " " & sb0min * 10 & " mm."
            End If
            If sh > 10 Then
                reportvaluestosendHALTERUNG = My.Resources.ResourceManager.GetString("hinwJedeStab" & ResourceEnding) & " (SIA 262, 5.7.1.4)"
            Else
                reportvaluestosendHALTERUNG = My.Resources.ResourceManager.GetString("hinwJedeZweite" & ResourceEnding) & " (SIA 262, 5.7.1.4)"
            End If

            If reportvaluestosendUMSCHNURD = "" And reportvaluestosendUMSCHNURT = "" Then
                reportvaluestosendUMSCHNUR = ""
            Else
                reportvaluestosendUMSCHNUR = " " & My.Resources.ResourceManager.GetString("hinwNicht" & ResourceEnding)
            End If


            reportvaluestosendSBGMIN = FormatNumber(sb0min * 10, 0)
            reportvaluestosendDBGMIN = FormatNumber(db0min, 0)
            reportvaluestosendWCMIN = FormatNumber(Wwdmin, 2)
            reportvaluestosendWWD = FormatNumber(Wwd, 2)
            reportvaluestosendVBUGEL = FormatNumber(wv, 2)
            reportvaluestosendVBETON = FormatNumber(nbw, 2)
            reportvaluestosendALPHAN = FormatNumber(alpha, 2)
            reportvaluestosendALPHAS = FormatNumber(AlphaS, 2)
            reportvaluestosendMUUU = FormatNumber(mu, 2)
            reportvaluestosendAC = FormatNumber(Ac, 2)
            reportvaluestosendWV = FormatNumber(omegaV, 2)
            reportvaluestosendAC = FormatNumber(Ac * 0.000001, 2)
            reportvaluestosendDH = FormatNumber(dh, 0)
            reportvaluestosendSH = FormatNumber(sh * 10, 0)

            ' SIA 262, 5.7.1.1 Check Vertikale Bewehrung, Abstand
            Dim dv, sv, diag As Double
            dv = CDbl(tb_dv.Text)
77:
            sv = CDbl(tb_sv.Text)
            diag = nud_diag.Value
            reportvaluestosendSCHRITT6OK = ""

            If sv <= 250 And sv <= 25 * dv Then
78:
                lbl_sv.ForeColor = Color.SeaGreen
                ttsv.RemoveAll()
            Else
                If sv > 250 Or sv > 25 * dv Then
                    lbl_sv.ForeColor = Color.FromArgb(250, 20, 47)
                End If
                ttsv.SetToolTip(lbl_sv, My.Resources.ResourceManager.GetString("hinwBewAbst" & ResourceEnding) & " (SIA 262, 5.7.1.1)")
                blPlVerified = False
                reportvaluestosendSCHRITT6OK = My.Resources.ResourceManager.GetString("hinwAbstGrossen" & ResourceEnding) & " " & Min(250, 25 * dv) & "mm" & ". "
            End If
            ' SIA 262, Bewehrungsgehalt Vertikale Bewehrung Check (D0126,Tabelle 4.8 Zeile1)
            If dv < Round(((Max(0.003, 0.25 * rhote / 100)) * sv / 10 * 10 * bw0 * 1000 * 4 / (2 * PI)) ^ 0.5, 0) Then
                ' Reached when dv is below the diameter at which two legs every sv mm give Max(0.3
                ' %, rhote/4) of bw0. The /10·10 in the expression cancels out. Example with sv =
                ' 200 and bw0 = 0.2: √(0.003·200·200·4/2π) = 8.7, which rounds to 9 mm.
                ttdv.SetToolTip(lbl_dv, My.Resources.ResourceManager.GetString("hinwSchubbewMeldung" & ResourceEnding) & " (SIA 262, 5.7.1.1)")
                ttdv.SetToolTip(lbl_BewehrungsgehaltV, My.Resources.ResourceManager.GetString("hinwSchubbewMeldung" & ResourceEnding) & " (SIA 262, 5.7.1.1)")
                lbl_dv.ForeColor = Color.DodgerBlue
                blPlVerified = False
                lbl_BewehrungsgehaltV.Visible = True
                lbl_BewehrungsgehaltV.ForeColor = Color.DodgerBlue
                reportvaluestosendSCHRITT6OK &= My.Resources.ResourceManager.GetString("hinwBewGehalt" & ResourceEnding) & " " & FormatNumber(Max(0.003, 0.25 * rhote / 100) * 100, 2) & "%."
            Else
                ttdv.RemoveAll()
                lbl_dv.ForeColor = Color.SeaGreen
                lbl_BewehrungsgehaltV.Visible = False
            End If
            If reportvaluestosendSCHRITT6OK = "" Then
                reportvaluestosendSCHRITT6OK = My.Resources.ResourceManager.GetString("hinwBewIO" & ResourceEnding)
            End If
79:
            ' This is the overstrength ratio M+Rd/Md, with M·1000 in kNm. Md = 0 gives Infinity.
            epsilon = M * 1000 / Md
80:
            ' Example with M+Rd = 1500, Md = 1200, phi = 1.2 and Vd = 400: 1.25·1.2·400 = 600 kN.
            Dim Vplusd As Double = epsilon * phi * Vd
            If ClassAxisVMVariables.bolEVDELIX = False Then
                Vplusd = Vd
            End If
            kc = CDbl(tb_kc.Text)
81:
            ' The two legs' area per sv times the lever arm 0.8·lw in mm, times fsd and cot(diag)
            ' in degrees; /1000 gives kN. Example with dv = 10, sv = 200, lw = 5, fsd = 435 and
            ' 45°: 157.1 / 200 · 4000 · 435 / 1000 = 1367 kN.
            Dim Vrds As Double = (2 * dv ^ 2 * PI / 4 / sv * 0.8 * lw * 1000 * fsd * (1 / Tan(PI / 180 * diag))) / 1000
            ' Concrete strut resistance with the lever arm 0.8·lw and the user's kc. At 45°,
            ' sin·cos = 0.5.
            Dim Vrdc As Double = bw * 1000 * 0.8 * lw * 1000 * kc * fcd * Sin(PI / 180 * diag) * Cos(PI / 180 * diag) / 1000
            lbl_Vrd_s.Text = "Vrd,s = " & FormatNumber(Vrds, 2) & "kN"
            lbl_Vrd_c.Text = "Vrd,c = " & FormatNumber(Vrdc, 2) & "kN"
            lbl_Vplusrd.Text = "V+d = " & FormatNumber(Vplusd, 2) & " kN"
            If Vrds >= Vplusd And Vrdc >= Vplusd Then
                lbl_Vplusrd.ForeColor = Color.SeaGreen
                reportvaluestosendREICHEN = My.Resources.ResourceManager.GetString("hinwReichen" & ResourceEnding)
                ttVPRd.RemoveAll()
            Else
                lbl_Vplusrd.ForeColor = Color.FromArgb(250, 20, 47)
                ttVPRd.SetToolTip(lbl_Vplusrd, My.Resources.ResourceManager.GetString("hinwVrdsc" & ResourceEnding))
                blPlVerified = False
                reportvaluestosendREICHEN = My.Resources.ResourceManager.GetString("hinwReichenNicht" & ResourceEnding)
            End If
            reportvaluestosendVPLUSD = FormatNumber(Vplusd, 2)
            reportvaluestosendEPSILON = FormatNumber(epsilon, 2)
            reportvaluestosendN_G = "n = " & AnzGeschosse
            reportvaluestosendDV = FormatNumber(dv, 0)
            reportvaluestosendSV = FormatNumber(sv, 0)
            reportvaluestosendDIAG = FormatNumber(diag, 2)
            reportvaluestosendVRDS = FormatNumber(Vrds, 2)
            reportvaluestosendVRDC = FormatNumber(Vrdc, 2)
            ' Any kc other than 0.4 adds a report note showing the value used.
            If kc <> 0.4 Then
                reportvaluestosendKCANGEPASST = My.Resources.ResourceManager.GetString("hinwKc" & ResourceEnding) & " " & FormatNumber(kc, 2) & " " & My.Resources.ResourceManager.GetString("hinwKc2" & ResourceEnding)
            Else
                reportvaluestosendKCANGEPASST = ""
            End If


            '888 - Setze die TickSymbol wenn nötig
            If blPlVerified = True Then 'das Fenster ist korrekt ausgefüllt
89:
                ' Me.Tag holds the 1-based row of this wall in the owner grid and is converted
                ' implicitly to a number. Cells(1) is the plastic-zone result.
                dg.Rows.Item(Me.Tag - 1).Cells(1).Value = My.Resources.check
            Else
90:
                dg.Rows.Item(Me.Tag - 1).Cells(1).Value = My.Resources.not_check
            End If
        End If

        ' ******************  Elastische Analyse Geschosse   ******************
91:
        ' Storey checks run in both modes and fill the messages for steps 7 to 9.
        reportvaluestosendGESCHOSS = FormatNumber(AnzahlGeschosse - 1, 0)
        reportvaluestosendSCHRITT7MELDUNGEN = "" 'Eintragen der Meldungen in static String
        reportvaluestosendSCHRITT8MELDUNGEN = ""
        reportvaluestosendSCHRITT9MELDUNGEN = ""
        Dim k As Integer = 1
        Dim minZeile As Integer
        If ClassAxisVMVariables.bolEVDELIX = True Then
            minZeile = 1
        Else
            minZeile = 0
        End If
        ' k runs from 1 to Rows.Count. Each row is addressed as AnzahlGeschosse − k − minZeile, so
        ' the index falls by one per pass, and EVDELIX mode shifts it down by one more. A negative
        ' index throws and ends in Err_Execute.
        Dim maxZeile As Integer = dgElastisch.Rows.Count + 1
93:
        While k < maxZeile
930:
            reportvaluestosendSCHRITT7MELDUNGEN &= vbNewLine & dgElastisch(clGeschoss.Index, AnzahlGeschosse - k - minZeile).Value
            ' ******************  Schritt 7 Bemessung Wand   ******************
            Dim verified As Boolean = True
            Dim AnzRand As Integer ' Anzahl der Eisen am Rande
            Dim SRand As Double ' Abstand der Eisen am Rande
            Dim dRand As Double ' Durchmesser am Rande
            Dim dInnen As Double ' Durchmesser im Inneren
            Dim SInnen As Double ' Abstand im Inneren

            'read values from datagrid
94:
            ' Doubled like nr: the cell holds bars per wall end.
            AnzRand = CDbl(dgElastisch(clAnzRand.Index, AnzahlGeschosse - k - minZeile).Value) * 2
95:
            dRand = dgElastisch(clDRand.Index, AnzahlGeschosse - k - minZeile).Value
96:
            SRand = dgElastisch(clSRand.Index, AnzahlGeschosse - k - minZeile).Value
97:
            dInnen = dgElastisch(clDinnen.Index, AnzahlGeschosse - k - minZeile).Value
98:
            SInnen = dgElastisch(clSInnen.Index, AnzahlGeschosse - k - minZeile).Value
99:
            ' bw and bw0 are overwritten with each storey's values. After the loop they hold the
            ' last row's values.
            bw = dgElastisch(clWRand.Index, AnzahlGeschosse - k - minZeile).Value
931:
            bw0 = dgElastisch(clWInnen.Index, AnzahlGeschosse - k - minZeile).Value

            'RANDBEWEHRUNG
            Dim Rhote As Double
932:
            ' Same formula as rhore, applied to this row's edge bars.
            Rhote = (AnzRand) * (PI * dRand ^ 2 / 4) / ((AnzRand / 2 - 0.5) * SRand + 50) / bw / 10
            If Rhote >= minElBG And Rhote <= maxElRBG Then
                dgElastisch(clAnzRand.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DarkSeaGreen
                dgElastisch(clDRand.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DarkSeaGreen
                dgElastisch(clSRand.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DarkSeaGreen
                dgElastisch(clSRand.Index, AnzahlGeschosse - k - minZeile).ToolTipText = ""
                dgElastisch(clAnzRand.Index, AnzahlGeschosse - k - minZeile).ToolTipText = ""
                dgElastisch(clDRand.Index, AnzahlGeschosse - k - minZeile).ToolTipText = ""
            Else
                If Rhote > maxElRBG Then
                    dgElastisch(clAnzRand.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.FromArgb(250, 20, 47)
                    dgElastisch(clDRand.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.FromArgb(250, 20, 47)
                    dgElastisch(clSRand.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.FromArgb(250, 20, 47)
                    dgElastisch(clSRand.Index, AnzahlGeschosse - k - minZeile).ToolTipText = My.Resources.ResourceManager.GetString("hinwRBG" & ResourceEnding) & " > " & maxElRBG & " %"
                    dgElastisch(clAnzRand.Index, AnzahlGeschosse - k - minZeile).ToolTipText = My.Resources.ResourceManager.GetString("hinwRBG" & ResourceEnding) & " > " & maxElRBG & " %"
                    dgElastisch(clDRand.Index, AnzahlGeschosse - k - minZeile).ToolTipText = My.Resources.ResourceManager.GetString("hinwRBG" & ResourceEnding) & " > " & maxElRBG & " %"
                    reportvaluestosendSCHRITT7MELDUNGEN &= vbNewLine & My.Resources.ResourceManager.GetString("hinwRBG" & ResourceEnding) & " > " & maxElRBG & " %"
                ElseIf Rhote < minElBG Then 'Then Only OK if Lightweight Concrete
                    dgElastisch(clAnzRand.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DodgerBlue
                    dgElastisch(clDRand.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DodgerBlue
                    dgElastisch(clSRand.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DodgerBlue
                    dgElastisch(clSRand.Index, AnzahlGeschosse - k - minZeile).ToolTipText = My.Resources.ResourceManager.GetString("hinwRBG" & ResourceEnding) & " < " & minElBG & " %"
                    dgElastisch(clAnzRand.Index, AnzahlGeschosse - k - minZeile).ToolTipText = My.Resources.ResourceManager.GetString("hinwRBG" & ResourceEnding) & " < " & minElBG & " %"
                    dgElastisch(clDRand.Index, AnzahlGeschosse - k - minZeile).ToolTipText = My.Resources.ResourceManager.GetString("hinwRBG" & ResourceEnding) & " < " & minElBG & " %"
                    reportvaluestosendSCHRITT7MELDUNGEN &= vbNewLine & My.Resources.ResourceManager.GetString("hinwRBG" & ResourceEnding) & " < " & minElBG & " %"
                End If
                verified = False
                blElVerified = False
            End If

            'SEITENWANDBEWEHRUNG
            Dim Rhoto As Double
933:
            ' Same formula as rhowe, with the web bar diameter and spacing from this row.
            Rhoto = (2 * dInnen ^ 2 * PI / 4) / SInnen / bw0 / 10
            If Rhoto >= minElBG And Rhoto <= maxElSBG Then
                dgElastisch(clDinnen.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DarkSeaGreen
                dgElastisch(clSInnen.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DarkSeaGreen
                dgElastisch(clSInnen.Index, AnzahlGeschosse - k - minZeile).ToolTipText = ""
                dgElastisch(clDinnen.Index, AnzahlGeschosse - k - minZeile).ToolTipText = ""
            Else
                If Rhoto > maxElSBG Then
                    dgElastisch(clDinnen.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.FromArgb(250, 20, 47)
                    dgElastisch(clSInnen.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.FromArgb(250, 20, 47)
                    dgElastisch(clSInnen.Index, AnzahlGeschosse - k - minZeile).ToolTipText = My.Resources.ResourceManager.GetString("hinwSBG" & ResourceEnding) & " > " & maxElSBG & " %"
                    dgElastisch(clDinnen.Index, AnzahlGeschosse - k - minZeile).ToolTipText = My.Resources.ResourceManager.GetString("hinwSBG" & ResourceEnding) & " > " & maxElSBG & " %"
                    reportvaluestosendSCHRITT7MELDUNGEN &= vbNewLine & My.Resources.ResourceManager.GetString("hinwSBG" & ResourceEnding) & " > " & maxElSBG & " %"
                ElseIf Rhoto < minElBG Then 'Then Only OK if Lightweight Concrete
                    dgElastisch(clDinnen.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DodgerBlue
                    dgElastisch(clSInnen.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DodgerBlue
                    dgElastisch(clSInnen.Index, AnzahlGeschosse - k - minZeile).ToolTipText = My.Resources.ResourceManager.GetString("hinwSBG" & ResourceEnding) & " < " & minElBG & " %"
                    dgElastisch(clDinnen.Index, AnzahlGeschosse - k - minZeile).ToolTipText = My.Resources.ResourceManager.GetString("hinwSBG" & ResourceEnding) & " < " & minElBG & " %"
                    reportvaluestosendSCHRITT7MELDUNGEN &= vbNewLine & My.Resources.ResourceManager.GetString("hinwSBG" & ResourceEnding) & " < " & minElBG & " %"
                End If
                verified = False
934:
                blElVerified = False
            End If

            'TOTALBEWEHRUNGSGEHALT
935:
            ' The inner Round rounds halves to even. The outer Round only converts the result to
            ' Integer.
            Dim nwi As Integer = Round(Round((lw * 1000 - (AnzRand - 1) * SRand - 100) / SInnen * 2, 0))
936:
            Dim Rhotot As Double = (2 * PI * dRand ^ 2 / 4 * AnzRand + nwi * PI * dInnen ^ 2 / 4) / (bw0 * 1000 * lw * 1000) * 100
937:
            If Rhotot >= minElBG And Rhotot <= maxElTBG Then
                'OK                  
            Else
9838:
                If Rhotot > maxElTBG Then
                    dgElastisch(clAnzRand.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.FromArgb(250, 20, 47)
                    dgElastisch(clDRand.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.FromArgb(250, 20, 47)
                    dgElastisch(clSRand.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.FromArgb(250, 20, 47)
                    dgElastisch(clDinnen.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.FromArgb(250, 20, 47)
                    dgElastisch(clSInnen.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.FromArgb(250, 20, 47)
                    dgElastisch(clSInnen.Index, AnzahlGeschosse - k - minZeile).ToolTipText += vbNewLine & My.Resources.ResourceManager.GetString("hinwTBew" & ResourceEnding)
                    dgElastisch(clDinnen.Index, AnzahlGeschosse - k - minZeile).ToolTipText += vbNewLine & My.Resources.ResourceManager.GetString("hinwTBew" & ResourceEnding)
                    dgElastisch(clSRand.Index, AnzahlGeschosse - k - minZeile).ToolTipText += vbNewLine & My.Resources.ResourceManager.GetString("hinwTBew" & ResourceEnding)
                    dgElastisch(clDRand.Index, AnzahlGeschosse - k - minZeile).ToolTipText += vbNewLine & My.Resources.ResourceManager.GetString("hinwTBew" & ResourceEnding)
                    dgElastisch(clAnzRand.Index, AnzahlGeschosse - k - minZeile).ToolTipText += vbNewLine & My.Resources.ResourceManager.GetString("hinwTBew" & ResourceEnding)
                    reportvaluestosendSCHRITT7MELDUNGEN &= vbNewLine & My.Resources.ResourceManager.GetString("hinwTotBew" & ResourceEnding) & " > " & maxElTBG & " %"
                ElseIf Rhotot < minElBG Then 'Then Only OK if Lightweight Concrete
                    dgElastisch(clAnzRand.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DodgerBlue
                    dgElastisch(clDRand.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DodgerBlue
                    dgElastisch(clSRand.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DodgerBlue
                    dgElastisch(clDinnen.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DodgerBlue
                    dgElastisch(clSInnen.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DodgerBlue
                    dgElastisch(clSInnen.Index, AnzahlGeschosse - k - minZeile).ToolTipText += vbNewLine & My.Resources.ResourceManager.GetString("hinwTBew" & ResourceEnding)
                    dgElastisch(clDinnen.Index, AnzahlGeschosse - k - minZeile).ToolTipText += vbNewLine & My.Resources.ResourceManager.GetString("hinwTBew" & ResourceEnding)
                    dgElastisch(clSRand.Index, AnzahlGeschosse - k - minZeile).ToolTipText += vbNewLine & My.Resources.ResourceManager.GetString("hinwTBew" & ResourceEnding)
                    dgElastisch(clDRand.Index, AnzahlGeschosse - k - minZeile).ToolTipText += vbNewLine & My.Resources.ResourceManager.GetString("hinwTBew" & ResourceEnding)
                    dgElastisch(clAnzRand.Index, AnzahlGeschosse - k - minZeile).ToolTipText += vbNewLine & My.Resources.ResourceManager.GetString("hinwTBew" & ResourceEnding)
                    reportvaluestosendSCHRITT7MELDUNGEN &= vbNewLine & My.Resources.ResourceManager.GetString("hinwTotBew" & ResourceEnding) & " < " & minElBG & " %"
                End If
                verified = False
                blElVerified = False
            End If
            '4.3.9.4.3 Check Bugelabstand, Längsbewehrungabstand in den Randzone
393:
            If SRand <= 250 And SRand <= 25 * dInnen Then
9393:
            Else
                blElVerified = False
                verified = False
                dgElastisch(clSRand.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.FromArgb(250, 20, 47)
                dgElastisch(clSRand.Index, AnzahlGeschosse - k - minZeile).ToolTipText += vbNewLine & "Teilung > 250mm und 25*ø"
                reportvaluestosendSCHRITT7MELDUNGEN &= vbNewLine & My.Resources.ResourceManager.GetString("hinwTeilRand" & ResourceEnding) & " > 250mm und 25*ø"

            End If
            If SInnen <= 250 And SInnen <= 25 * dInnen Then
            Else
                verified = False
                blElVerified = False
                dgElastisch(clSInnen.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.FromArgb(250, 20, 47)
                dgElastisch(clSInnen.Index, AnzahlGeschosse - k - minZeile).ToolTipText += vbNewLine & "Teilung > 250mm und 25*ø"
395:
                reportvaluestosendSCHRITT7MELDUNGEN &= vbNewLine & My.Resources.ResourceManager.GetString("hinwTeilSteg" & ResourceEnding) & " > 250mm und 25*ø"
            End If
            'END ND BERECHNNUNG
            'NEGATIVE BEREHCNUG ---> x und Mrd
3983:
            ' Each storey restarts at x = 2·bw and N = 0, with its own counter. It uses design
            ' strengths fsd and fcd, like the first critical-zone loop.
            x = bw * 4 / 2
            Dim lneg As Double() = New Double(3) {}  'Tabelle für Hebelarmen der 4 Armkräften
            Dim zneg As Double() = New Double(3) {} 'Tabelle für Inneren Hebelarmen 
            Dim uxneg As Double() = New Double(3) {} 'Tabelle für x übrig (noch nicht gedrueckt)
            Dim A_sxneg As Double() = New Double(3) {} ' noch nicht gedrueckte Beton der Druckzohne 
            Dim x_negneg As Double() = New Double(3) {} ' untere x Wert neg x (bei der untere Randbewehrung)
100:
            N = 0
1001:
            ' Compression becomes negative, as with Nd.
            Nd_el = dgElastisch(clNd.Index, AnzahlGeschosse - k - minZeile).Value * -1
            vBezug = -3
            Dim ineg As Integer = 0
            'Iteration(Wiederholung) bis das Nd und N übereinstimmmen      
            While Not (Math.Abs(N * 1000 - Nd_el) < 10) 'diese Bedingung ist erreicht wenn die Differenz Nd und N ist weniger als 10N 
                'Gefahr vermeiden eine Endlose wiederholung  
                If ineg > 10000000 Then
                    MsgBox(My.Resources.ResourceManager.GetString("hinwIterationen" & ResourceEnding))
                    Exit Sub
                End If

                '***** Berechung der Hebelarme von oberem Eisen (zug Letztes Stab)  nach Konzept p17.1  ****     
                'Randbewehrung obere horizontalen Stab(unten)
                ' l(0) Hebelarmen der obere Zugbewehrung ergänzen und Formel f berechnen
                lneg(0) = (((AnzRand / 2 - 0.5) * SRand) / 1000) + 0.05 'Hebelarmen
                'neue Höhe der Druckzohne Hebelarm unverandert
                uxneg(0) = lw - ((-x * 2.122 / vBezug) + x) 'x_neg ist nicht bewehrt 
                'berechung der unbewehrte Höhe getrennt durch benanten der Zu- und Druckbewehrung 
                If (x + (x * 2.122 / vBezug)) > lneg(0) Then
                    x_negneg(0) = 0
                Else
                    x_negneg(0) = lneg(0) - (x + (x * 2.122 / vBezug))
                End If

                If (x + (x * 2.122 / vBezug)) > lneg(0) Then
                    A_sxneg(0) = lneg(0)
                Else
                    A_sxneg(0) = (x + (x * 2.122 / vBezug))
                End If

                'Randbewehrung 1.Stab oben (obere Abstand)
                lneg(1) = lw - (((AnzRand / 2 - 1) * SRand) / 2000 + 0.05)
                'neue Höhe der Druckzohne Hebelarm  
120:
                uxneg(1) = lw - lneg(0) - (uxneg(0) - lneg(0)) / 2
                'berechung der verandert bewehrte Höhe getrennt durch benanten der Zu- und Druckbewehrung 
                x_negneg(1) = A_sxneg(0) + (x_negneg(0) / 2)
                'Randbewehrung 1.Stab oben (untere abstand)
                If (x + ((x * 2.122) / vBezug)) > lneg(0) Then
                    A_sxneg(1) = ((AnzRand / 2 - 1) * SRand / 2000 + 0.05)
                Else
                    A_sxneg(1) = ((x + ((x * 2.122) / vBezug) - 0.05) / 2 + 0.05)
                End If

                '****** Berechung der bewehrte Querschnitt der Bügelstäbe und der Umschnurung an dem untere Eisenband ****     
                lneg(2) = AnzRand * PI * (dRand ^ 2) / 4
                uxneg(2) = (((2 * PI * (dInnen ^ 2) / 4) / SInnen) * (uxneg(0) - lneg(0)) * 1000)
                x_negneg(2) = (1 - ((A_sxneg(0) - 0.05) / (lneg(0) - 0.05))) * AnzRand * PI * (dRand ^ 2) / 4
                A_sxneg(2) = ((A_sxneg(0) - 0.05) / (lneg(0) - 0.05)) * AnzRand * PI * (dRand ^ 2) / 4

                '****** Berechung der Abstände der Hebelarme als Querkräfte ****     
                lneg(3) = -vBezug * (lneg(1) - x) / x
                'pfeilshöhe im ersten "step" ändert
                uxneg(3) = -vBezug * (uxneg(1) - x) / x
                x_negneg(3) = -vBezug * (x_negneg(1) - x) / x
                A_sxneg(3) = -vBezug * (A_sxneg(1) - x) / x
                'vertikale Bügelkräfte
                T_1 = Abs(lneg(3)) / lneg(3) * fsd * lneg(2) / 1000 / 1000 'Hebelarme an der oberste 
                T_2 = Abs(uxneg(3)) / uxneg(3) * fsd * uxneg(2) / 1000 / 1000 'Hebelarme an dem 1. Stab
                'druckkräfte
                C_a1 = x_negneg(3) / 2.122 * fsd * x_negneg(2) / 1000 / 1000 'Hebelarme zwischen der Zug- und Druckzohne
130:
                C_a2 = Abs(A_sxneg(3)) / A_sxneg(3) * fsd * A_sxneg(2) / 1000 / 1000 'Hebelarmen zwischen der Druckzohne und Pfeile
                'Druckzohne
                C_b = k1 * fcd * bw * 1 * x

140:
                N = (T_1 + T_2 + C_a1 + C_a2 - C_b) * -1

150:
                If Nd_el - (N * 1000) > 0 Then
160:
                    x = x + 0.001
                Else
170:
                    x = x - 0.001
                End If

                'das Programm Zählt die Anzahl der Wiederholungen bis die Nd und N übereinstimmen 
                ineg = ineg + 1
            End While
180:
            ' The cell receives a formatted string rounded to 2 decimals, not a number.
            dgElastisch(clx.Index, AnzahlGeschosse - k - minZeile).Value = FormatNumber(x, 2)
190:
            ' Same moment as Mrd, in MN·m, built from this storey's forces.
            Dim Mrdal As Double = T_1 * (lneg(1) - lw / 2) + T_2 * (uxneg(1) - lw / 2) + C_a1 * (x_negneg(1) - lw / 2) + C_a2 * (A_sxneg(1) - lw / 2) + C_b * (lw / 2 - k2 * x)
191:
            dgElastisch(clMrd.Index, AnzahlGeschosse - k - minZeile).Value = FormatNumber(Mrdal * 1000, 2)

            ' --------------- Check M+d VALUE -------------------'
192:
            ' In EVDELIX mode the first row uses the critical-zone Mrd unchanged when lw > hpl. Every
            ' other case scales it as Mrd·(lw + hw − z − 0.06·d)/hw.
            If ClassAxisVMVariables.bolEVDELIX = True Then
                If k = 1 Then
                    If lw > v Then
                        Mplusd_el = Mrd
                    Else
                        ' Example with Mrd = 2.0 MN·m, hw = 18, lw = 5, hs = 6 and dr = 16: 2.0·(5
                        ' + 18 − 6 − 0.96)/18 = 1.78 MN·m.
                        Mplusd_el = Mrd / hw * lw + Mrd / hw * (hw - (hs + (dr) * 0.06))
                    End If
                Else
                    '-------------- HAUPTformel-------------------------
                    Mplusd_el = Mrd / hw * lw + Mrd / hw * (hw - (dgElastisch(clZ.Index, AnzahlGeschosse - k).Value + (dgElastisch(clDRand.Index, AnzahlGeschosse - k).Value * 0.06)))
                End If
            Else

193:
                ' Takes clMrd of the EG row in MN·m. That cell holds this pass's result only if
                ' the loop already reached that row; otherwise it holds the earlier content. This
                ' also overwrites the field Mrd.
                For Each r As DataGridViewRow In dgElastisch.Rows
                    If r.Cells("clGeschoss").Value = " " & My.Resources.ResourceManager.GetString("txtEG" & ResourceEnding) Then
194:
                        Mrd = r.Cells("clMrd").Value / 1000
                    End If
                Next

195:
                ' clGeschoss, clZ and clDRand are read at AnzahlGeschosse − k without minZeile. In
                ' EVDELIX mode they therefore come from the row one index higher than the row being
                ' checked.
                If dgElastisch(clGeschoss.Index, AnzahlGeschosse - k).Value = " " & My.Resources.ResourceManager.GetString("txtEG" & ResourceEnding) Then
196:
                    Mplusd_el = Mrd
                Else
197:
                    Mplusd_el = Mrd / hw * lw + Mrd / hw * (hw - (dgElastisch(clZ.Index, AnzahlGeschosse - k).Value + (dgElastisch(clDRand.Index, AnzahlGeschosse - k).Value * 0.06)))
                End If
198:
            End If

            ' clMd is in kNm, so this converts it to MN·m to match Mrdal.
            Md_el = dgElastisch(clMd.Index, AnzahlGeschosse - k - minZeile).Value / 1000
            dgElastisch(clMplusd.Index, AnzahlGeschosse - k - minZeile).Value = FormatNumber(Mplusd_el * 1000, 2)

            '---------------- END M+d VALUE -------------------'
1212:
            ' Values are rounded to 4 decimals in MN·m before comparing. The storey passes only if
            ' Mrdal covers both M+d,el and Md,el.
            If Abs(Round(Mrdal, 4)) >= Abs(Round(Mplusd_el, 4)) And Abs(Round(Mrdal, 4)) >= Abs(Round(Md_el, 4)) Then
                dgElastisch(clMrd.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DarkSeaGreen
                dgElastisch(clMplusd.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DarkSeaGreen
                dgElastisch(clMd.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DarkSeaGreen
                dgElastisch(clMrd.Index, AnzahlGeschosse - k - minZeile).ToolTipText = ""
            Else
                blElVerified = False
                verified = False
                If Abs(Round(Mrdal, 4)) < Abs(Round(Mplusd_el, 4)) Then
                    dgElastisch(clMrd.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DodgerBlue
                    dgElastisch(clMplusd.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.Red
                    dgElastisch(clMrd.Index, AnzahlGeschosse - k - minZeile).ToolTipText = "Mrd < M+d,el"
                    reportvaluestosendSCHRITT7MELDUNGEN &= vbNewLine & "Mrd < M+d,el"
                End If
                If Abs(Round(Mrdal, 4)) < Abs(Round(Md_el, 4)) Then
                    dgElastisch(clMrd.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DodgerBlue
                    dgElastisch(clMd.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.Red
                    dgElastisch(clMrd.Index, AnzahlGeschosse - k - minZeile).ToolTipText = "Mrd/Md < 1"
                    reportvaluestosendSCHRITT7MELDUNGEN &= vbNewLine & "Mrd/Md < 1"

                End If
            End If
            If verified = True Then
                reportvaluestosendSCHRITT7MELDUNGEN &= vbNewLine & " " & My.Resources.ResourceManager.GetString("hinwIO" & ResourceEnding)
            End If
            reportvaluestosendSCHRITT7MELDUNGEN &= vbNewLine


            ' ******************  Schritt 8 Bemessung Biege- & Querkräfte   ******************

            Dim Vdverified As Boolean = True 'angenommen das Fenester ist korrect, uberprüfung
            Dim Vplusd_el, Vrds_el, Vrdc_el As Double

            reportvaluestosendSCHRITT8MELDUNGEN &= vbNewLine & dgElastisch(clGeschoss.Index, AnzahlGeschosse - k - minZeile).Value
            ' The round trip through FormatNumber rounds each input to 2 decimals.
            Dim DQBew As Double = FormatNumber(dgElastisch(clDQBew.Index, AnzahlGeschosse - k - minZeile).Value, 2)
            Dim SQBew As Double = FormatNumber(dgElastisch(clSQBew.Index, AnzahlGeschosse - k - minZeile).Value, 2)
125:
            Dim DIag As Double = FormatNumber(dgElastisch(clDIag.Index, AnzahlGeschosse - k - minZeile).Value, 2)
            If SQBew <= 250 And SQBew <= 25 * DQBew Then
                dgElastisch(clSQBew.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DarkSeaGreen
                dgElastisch(clSQBew.Index, AnzahlGeschosse - k - minZeile).ToolTipText = ""
            Else
                Vdverified = False
                blElVerified = False
                If SQBew > 250 Or SQBew > 25 * DQBew Then
                    dgElastisch(clSQBew.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.FromArgb(250, 20, 47)
                    dgElastisch(clSQBew.Index, AnzahlGeschosse - k - minZeile).ToolTipText = My.Resources.ResourceManager.GetString("hinwTeilung2" & ResourceEnding) & " > " & Max(250, 25 * DQBew) & "mm"
                    reportvaluestosendSCHRITT8MELDUNGEN &= vbNewLine & My.Resources.ResourceManager.GetString("hinwTeilung2" & ResourceEnding) & " > " & Max(250, 25 * DQBew) & "mm"
                End If
            End If

            'Tabelle Alt Wert
            Vd_el = Abs(CDbl(dgElastisch(clVd.Index, AnzahlGeschosse - k - minZeile).Value))

            ' Every storey uses the critical-zone ratio M+Rd/Md and the same phi, so the storey
            ' shear scales uniformly.
            If ClassAxisVMVariables.bolEVDELIX = True Then
                epsilon = M * 1000 / Md
            Else
                epsilon = 1
            End If

            ' Example with epsilon = 1.25, phi = 1.2 and Vd,el = 300: 450 kN.
            Vplusd_el = epsilon * phi * Vd_el
            If ClassAxisVMVariables.bolEVDELIX = False Then
                Vplusd_el = Vd_el
            End If
135:
            dgElastisch(clVplusd.Index, AnzahlGeschosse - k - minZeile).Value = FormatNumber(Vplusd_el, 2)
            ' ******** STAHLVERSAGEN *********   5.4.7 Formeln (5.67)&(5.68)
            kc = 0.55

            ' kc was set to 0.55 just above, overriding the value read from tb_kc for all storey
            ' shear checks. This is the same formula as Vrds, using the row's diameter, spacing
            ' and angle.
            Vrds_el = (2 * DQBew ^ 2 * PI / 4 / SQBew * 0.8 * lw * 1000 * fsd * (1 / Tan(PI / 180 * DIag))) / 1000
            dgElastisch(clVrds.Index, AnzahlGeschosse - k - minZeile).Value = FormatNumber(Vrds_el, 2)
            ' ******** BETONVERSAGEN *********
            '5.4.7 Formeln (5.67)&(5.68)
            Vrdc_el = bw * 1000 * 0.8 * lw * 1000 * kc * fcd * Sin(PI / 180 * DIag) * Cos(PI / 180 * DIag) / 1000
1475:
            dgElastisch(clVrdc.Index, AnzahlGeschosse - k - minZeile).Value = FormatNumber(Vrdc_el, 2)

            If Vrds_el >= Vplusd_el And Vrdc_el >= Vplusd_el Then
                dgElastisch(clVplusd.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DarkSeaGreen
                dgElastisch(clVrds.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DarkSeaGreen
                dgElastisch(clVrdc.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DarkSeaGreen
            Else
                blElVerified = False
                Vdverified = False
                dgElastisch(clVplusd.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.Red
                dgElastisch(clVrds.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DarkSeaGreen
                dgElastisch(clVrdc.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DarkSeaGreen

                If Vplusd_el > Vrds_el Then
                    reportvaluestosendSCHRITT8MELDUNGEN &= vbNewLine & "V+d,el > VRd,s"
                    dgElastisch(clVrds.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DodgerBlue
                End If
                If Vplusd_el > Vrdc_el Then
                    reportvaluestosendSCHRITT8MELDUNGEN &= vbNewLine & "V+d,el > VRd,c"
                    dgElastisch(clVrdc.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DodgerBlue 'Color.FromArgb(250, 20, 47)
                End If
            End If
            If Vdverified = True Then
                reportvaluestosendSCHRITT8MELDUNGEN &= vbNewLine & " " & My.Resources.ResourceManager.GetString("hinwIO" & ResourceEnding)
            End If
            reportvaluestosendSCHRITT8MELDUNGEN &= vbNewLine
            Dim bewO As Double
            Dim bewD As Double
            Dim Smin As Double
            Dim Dradius As Double

            '*********************** ARREHD  *****************************
            '2 Biege Bügelabstand
            'Einfache checks m2 Randstreifen SIA 262 CH#5.3.1.3.
            Dim BewVerified As Boolean = True 'angenommen das Fenester ist korrect, uberprüfung
            reportvaluestosendSCHRITT9MELDUNGEN &= vbNewLine & dgElastisch(clGeschoss.Index, AnzahlGeschosse - k - minZeile).Value
            ' The cell value is divided by 10 before it is compared with Smin.
            bewO = dgElastisch(clSBBew.Index, AnzahlGeschosse - k - minZeile).Value / 10
1257:
            bewD = dgElastisch(clDBBew.Index, AnzahlGeschosse - k - minZeile).Value

12571:
            ' The smallest of 30, 1.5·dRand and the wall thickness in cm, as bewO; e.g. dRand = 16
            ' and bw = 0.25 give Min(30, 24, 25) = 24, shown as 240 mm.
            Smin = Min(Min(30, 1.5 * dRand), bw * 100)
12572:
            ' The stirrup diameter must be at least a third of the edge bar diameter; e.g. 18 mm
            ' needs 6 mm.
            Dradius = dRand / 3
12573:
            If bewD >= Dradius Then
                dgElastisch(clDBBew.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DarkSeaGreen
12574:
                dgElastisch(clDBBew.Index, AnzahlGeschosse - k - minZeile).ToolTipText = ""
            Else
12575:
                blElVerified = False
                BewVerified = False
                dgElastisch(clDBBew.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DodgerBlue
                dgElastisch(clDBBew.Index, AnzahlGeschosse - k - minZeile).ToolTipText = "ø" & " < " & Dradius & " mm"
12576:
                reportvaluestosendSCHRITT9MELDUNGEN &= vbNewLine & "ø" & " < " & Dradius & " mm"
            End If

12577:
            If bewO <= Smin Then
                dgElastisch(clSBBew.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.DarkSeaGreen
12578:
                dgElastisch(clSBBew.Index, AnzahlGeschosse - k - minZeile).ToolTipText = ""
            Else
                blElVerified = False
                BewVerified = False
12579:
                dgElastisch(clSBBew.Index, AnzahlGeschosse - k - minZeile).Style.BackColor = Color.Red
                dgElastisch(clSBBew.Index, AnzahlGeschosse - k - minZeile).ToolTipText = My.Resources.ResourceManager.GetString("hinwTeilung2" & ResourceEnding) & " > " & Smin * 10 & " mm"
                reportvaluestosendSCHRITT9MELDUNGEN &= vbNewLine & My.Resources.ResourceManager.GetString("hinwTeilung2" & ResourceEnding) & " > " & Smin * 10 & " mm"
            End If
125710:
            If BewVerified = True Then
                reportvaluestosendSCHRITT9MELDUNGEN &= vbNewLine & " " & My.Resources.ResourceManager.GetString("hinwIO" & ResourceEnding)
            End If
            reportvaluestosendSCHRITT9MELDUNGEN &= vbNewLine
            k += 1
        End While


        ' Cells(2) is the storey result. It is set in both modes.
        If blElVerified = True Then 'das Fenester ist korrekt ausgefüllt
200:
            dg.Rows.Item(Me.Tag - 1).Cells(2).Value = My.Resources.check
        Else
201:
            dg.Rows.Item(Me.Tag - 1).Cells(2).Value = My.Resources.not_check
        End If
        '------------------------------------
        ' SECTION FOR THE ANLABENAGEL 
        '---------------------------------------
        If blWandfundationBem = True Then
            'hUG --> Hohe Wand Unter Zug 
            'bwUG --> Dicke Wand Unter Zug 
            'lwUG --> Lange Wand Unter Zug
            'MO --> Moment Oben 
            'MU --> Moment Unten

            ' SIA 262, 4.3.9.4.5 Check VRd
            '***************************************EINSPANNUNGGRAD***********************************************

            Dim hUG As Double = tb_hUG.Text
            Dim bwUG As Double = tb_bwUG.Text
            Dim lwUG As Double = tb_lwUG.Text
            Dim einsp As Double = tb_einsp.Text
            reportvaluestosendLWUG = FormatNumber(lwUG, 2)
            reportvaluestosendBWUG = FormatNumber(bwUG, 2)
            reportvaluestosendHUG = FormatNumber(hUG, 2)
            reportvaluestosendWANDEINSP = FormatNumber(einsp, 2)
            Dim MO As Double
            'BENDING BEAMS MO
202:
            ' The top moment of the basement wall is the overstrength M+Rd in kNm in EVDELIX mode,
            ' otherwise Md.
            If ClassAxisVMVariables.bolEVDELIX = True Then
                MO = M * 1000

            Else
203:
                MO = Md
            End If
204:
            lbl_Mo.Text = "M (" & My.Resources.ResourceManager.GetString("txtoben" & ResourceEnding) & ") = " & FormatNumber(MO, 0) & " kNm"
            ' *************CALCULATION OF THE FORMER REDUCED BY THE CORNER BENDING MOMENT **************
205:
            ' einsp scales the top moment; e.g. MO = 1500 and einsp = 0.5 give MU = 750 kNm.
            Dim MU As Double = einsp * MO
206:
            lbl_Mu.Text = "M (" & My.Resources.ResourceManager.GetString("txtunten" & ResourceEnding) & ") = " & FormatNumber(MU, 0) & " kNm"
            ' *************CALCULATION OF THE FORMER REDUCED BY THE CORNER SHEAR CODE **************
207:
            ' This shear comes from both end moments over the height: (1500 + 750)/3 = 750 kN. hUG
            ' = 0 gives Infinity.
            Dim VUG As Double = (MO + MU) / hUG
208:
            lbl_VUG.Text = "V" & My.Resources.ResourceManager.GetString("txtUG" & ResourceEnding) & " = " & FormatNumber(VUG, 0) & " kN"
            reportvaluestosendMO = FormatNumber(MO, 2)
            reportvaluestosendMU = FormatNumber(MU, 2)
            reportvaluestosendVUG = FormatNumber(VUG, 2)

            ' *****************************ANSCHLIESSENE BIEGEBEWEHRUNG*********************************
209:
            Dim wanddms As Double
            Dim wandss As Double
            wanddms = tb_df.Text
            wandss = tb_sf.Text
            Dim wandWDia As Double = nud_alphaf.Value

            ' Stage 10 minimum
210:
            ' Two legs at 0.2 % of bwUG per spacing; e.g. s = 200 and bwUG = 0.3 give √(120·4/2π)
            ' = 8.7, rounded to 9 mm.
            Dim dmin As Double = Math.Round(((0.002 * wandss * bwUG * 1000 * 4) / (2 * PI)) ^ 0.5, 0)

211:
            ' A diameter below dmin only colours the label. blFundVerified is not cleared here.
            If wanddms >= dmin Then
                lbl_df.ForeColor = Color.SeaGreen
            Else
                lbl_df.ForeColor = Color.FromArgb(250, 20, 47)

            End If

            ' Stage 11
212:
            ' The field Vd is replaced by the basement input here. The checks below compare
            ' against VUG.
            Vd = Abs(CDbl(tb_VdEG.Text))
213:
            kc = 0.55
            ' *************************** (Stage 11) Check Vrds *******************************************************

214:
            Dim Vrds As Double = (2 * wanddms ^ 2 * PI / 4 / wandss * 0.8 * lwUG * 1000 * fsd * (1 / Tan(PI / 180 * wandWDia))) / 1000
215:
            lbl_VrdsF.Text = "VRd,s = " & FormatNumber(Vrds, 0)
            ' **************************** (Stage 11.0) Check Vrdc ****************************************************
216:
            Dim Vrdc As Double = bwUG * 1000 * 0.8 * lwUG * 1000 * kc * fcd * Sin(PI / 180 * wandWDia) * Cos(PI / 180 * wandWDia) / 1000
217:
            lbl_VrdcF.Text = "VRd,c = " & FormatNumber(Vrdc, 0)


            ' Vrd soll größer als Vd sein +++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++


218:
            If Vrds >= VUG And Vrdc >= VUG Then
219:
                lbl_VUG.ForeColor = Color.SeaGreen
                reportvaluestosendREICHENUG = My.Resources.ResourceManager.GetString("hinwReichen" & ResourceEnding)
                ttVUG.RemoveAll()
            Else
220:
                lbl_VUG.ForeColor = Color.DodgerBlue '(250, 20, 47)
                ttVUG.SetToolTip(lbl_VUG, My.Resources.ResourceManager.GetString("hinwVrdsc" & ResourceEnding) & " (SIA 262, 4.3.3.4.3 und 4.3.3.4.6)")
221:
                blFundVerified = False
222:
                reportvaluestosendREICHENUG = My.Resources.ResourceManager.GetString("hinwReichenNicht" & ResourceEnding)
            End If
            '-------------------------------------------------22---------'
223:
            reportvaluestosendDF = FormatNumber(wanddms, 0)
            reportvaluestosendSF = FormatNumber(wandss, 0)
            reportvaluestosendDIAGF = FormatNumber(wandWDia, 2)

            reportvaluestosendVRDSF = FormatNumber(Vrds, 2)
            reportvaluestosendVRDCF = FormatNumber(Vrdc, 2)


            ' ************************ BEWEHRUNGGEHALT LÄNGS UND QUER BEWEHRUNG CHECK *******************
            '******************************************************************************************
224:
            ' Doubled like nr: the input is per wall end.
            Dim nrc As Integer = CDbl(tb_nrF.Text) * 2
225:
            Dim drc As Double = CDbl(tb_drF.Text)
            Dim src As Double
226:
            src = CDbl(tb_srF.Text)
            Dim dwc As Double
            Dim swc As Double
            Dim rhorc, rhowc, rhotc As Double ' Initializing the rho calculations for length and shear

227:
            dwc = CDbl(tb_dwF.Text)
228:
            swc = CDbl(tb_swF.Text)
229:
            ' Same edge ratio as rhore, over the basement thickness bwUG.
            rhorc = nrc * (PI * drc ^ 2 / 4) / ((nrc / 2 - 0.5) * src + 50) / bwUG / 10
230:
            If rhorc >= minElBG And rhorc <= maxElRBG Then
                lbl_BewehrungsgehaltRF.ForeColor = Color.SeaGreen
                lbl_BewehrungsgehaltRF.Visible = False
                lbl_BewehrungsgehaltRF.Text = ""
            Else
                lbl_BewehrungsgehaltRF.Visible = True
                If rhorc < minElBG Then
                    lbl_BewehrungsgehaltRF.ForeColor = Color.DodgerBlue
                    lbl_BewehrungsgehaltRF.Text = My.Resources.ResourceManager.GetString("txtBewGehalt" & ResourceEnding) & " < " & minElBG & "%"
                ElseIf rhorc > maxElRBG Then
                    lbl_BewehrungsgehaltRF.ForeColor = Color.FromArgb(250, 20, 47)
                    lbl_BewehrungsgehaltRF.Text = My.Resources.ResourceManager.GetString("txtBewGehalt" & ResourceEnding) & " > " & maxElRBG & "%"
                End If
                blFundVerified = False
            End If

            ' CHECK SIA 262. 4.3.9.4.3 Längsbewehrungsgehalt [%] in den Wandstegen rho_w [%]
231:
            rhowc = (2 * PI * dwc ^ 2 / 4) / swc / bwUG / 10
            If rhowc >= minElBG And rhowc <= maxElSBG Then
                lbl_BewehrungsgehaltWF.ForeColor = Color.SeaGreen
                lbl_BewehrungsgehaltWF.Visible = False
                lbl_BewehrungsgehaltWF.Text = ""
            Else
                lbl_BewehrungsgehaltWF.Visible = True
                If rhowc < minElBG Then
                    lbl_BewehrungsgehaltWF.ForeColor = Color.DodgerBlue
                    lbl_BewehrungsgehaltWF.Text = My.Resources.ResourceManager.GetString("txtBewGehalt" & ResourceEnding) & " < " & minElBG & "%"
                ElseIf rhowc > maxElSBG Then
                    lbl_BewehrungsgehaltWF.ForeColor = Color.FromArgb(250, 20, 47)
                    lbl_BewehrungsgehaltWF.Text = My.Resources.ResourceManager.GetString("txtBewGehalt" & ResourceEnding) & " > " & maxElSBG & "%"
                End If
                blFundVerified = False
            End If

            ' CHECK 3.   
232:
            ' Same bar count as nw, over lwUG.
            Dim nwic As Int32 = Round(Round((lwUG * 1000 - (nrc - 1) * src - 100) / swc * 2, 0))
233:
            rhotc = (2 * PI * drc ^ 2 / 4 * nrc + nwic * PI * dwc ^ 2 / 4) / (bwUG * 1000 * lwUG * 1000) * 100
234:
            If rhotc >= minElBG And rhotc <= maxElTBG Then
                lbl_BewehrungsgehaltTF.ForeColor = Color.SeaGreen
                lbl_BewehrungsgehaltTF.Visible = False
                lbl_BewehrungsgehaltTF.Text = ""
            Else
                lbl_BewehrungsgehaltTF.Visible = True
                If rhotc < minElBG Then
                    lbl_BewehrungsgehaltTF.ForeColor = Color.DodgerBlue
                    lbl_BewehrungsgehaltTF.Text = My.Resources.ResourceManager.GetString("txtTotBew" & ResourceEnding) & " < " & minElBG & "%"
                ElseIf rhotc > maxElTBG Then
                    lbl_BewehrungsgehaltTF.ForeColor = Color.FromArgb(250, 20, 47)
                    lbl_BewehrungsgehaltTF.Text = My.Resources.ResourceManager.GetString("txtTotBew" & ResourceEnding) & " > " & maxElTBG & "%"
                End If
                blFundVerified = False
            End If
            ' ******** SIA 262. 4.3.9.4.3 Krafte und Hebelarme ******************
            'Abschatzung der Druckzonhohe x fur den ersten Iteration
235:
            ' This iteration uses the basement geometry and bars with design strengths, and starts
            ' at x = 2·bwUG.
            x = bwUG * 4 / 2
            'N errechnen, Iteration mit x anders bemessen bis Nd und N übereinstimmen'
            N = 0
            '****************** Hier dimensionieren wir die Tabellen als Array Informationen ************************    
            Dim l As Double() = New Double(3) {}  'Tabelle für Hebelarmen der 4 Armkräften
            Dim z As Double() = New Double(3) {} 'Tabelle für Inneren Hebelarmen 
            Dim ux As Double() = New Double(3) {} 'Tabelle für x übrig (noch nicht gedrueckt)
            Dim A_sx As Double() = New Double(3) {} ' noch nicht gedrueckte Beton der Druckzohne 
            Dim x_neg As Double() = New Double(3) {} ' untere x Wert neg x (bei der untere Randbewehrung)

            Dim i As Integer = 0
            'Wiederholungsschrittberechnung aufwärts (Gefahr vermeiden eine Endlose wiederholung) 
            Dim NdUG As Double = tb_NdUG.Text * -1 ' Nd Drucknormalkraft die Wand
            ' The input is taken as compression and stored negative, like Nd.
            vBezug = -3 'Initialisierung einer bestimmten Bezugsgeschosshöhe für sicherheitseinhalten
            'Iteration(Wiederholung) bis das Nd und N übereinstimmmen      
236:
            While Not (Math.Abs(N * 1000 - NdUG) < 10) 'diese Bedingung ist erreicht wenn die Differenz Nd und N ist weniger als 10N 
                'Gefahr vermeiden eine Endlose wiederholung  
                If i > 10000000 Then
                    MsgBox(My.Resources.ResourceManager.GetString("hinwIterationen" & ResourceEnding))
                    Exit Sub
                End If

                '***** Berechung der Hebelarme von oberem Eisen (zug Letztes Stab)  nach Konzept p17.1  ****     
                'Randbewehrung obere horizontalen Stab(unten)
                ' l(0) Hebelarmen der obere Zugbewehrung ergänzen und Formel f berechnen
                l(0) = (((nrc / 2 - 0.5) * src) / 1000) + 0.05 'Hebelarmen
                'neue Höhe der Druckzohne Hebelarm unverandert
                ux(0) = lwUG - ((-x * 2.122 / vBezug) + x) 'x_neg ist nicht bewehrt 
                'berechung der unbewehrte Höhe getrennt durch benanten der Zu- und Druckbewehrung 
                If (x + (x * 2.122 / vBezug)) > l(0) Then
                    x_neg(0) = 0
                Else
                    x_neg(0) = l(0) - (x + (x * 2.122 / vBezug))
                End If

                If (x + (x * 2.122 / vBezug)) > l(0) Then
                    A_sx(0) = l(0)
                Else
                    A_sx(0) = (x + (x * 2.122 / vBezug))
                End If

                'Randbewehrung 1.Stab oben (obere Abstand)
                l(1) = lwUG - (((nrc / 2 - 1) * src) / 2000 + 0.05)
                'neue Höhe der Druckzohne Hebelarm  
                ux(1) = lwUG - l(0) - (ux(0) - l(0)) / 2
                'berechung der verandert bewehrte Höhe getrennt durch benanten der Zu- und Druckbewehrung 
                x_neg(1) = A_sx(0) + (x_neg(0) / 2)
                'Randbewehrung 1.Stab oben (untere abstand)
                If (x + ((x * 2.122) / vBezug)) > l(0) Then
                    A_sx(1) = ((nrc / 2 - 1) * src / 2000 + 0.05)
                Else
                    A_sx(1) = ((x + ((x * 2.122) / vBezug) - 0.05) / 2 + 0.05)
                End If

                '****** Berechung der bewehrte Querschnitt der Bügelstäbe und der Umschnurung an dem untere Eisenband ****     
                l(2) = nrc * PI * (drc ^ 2) / 4
                ux(2) = (((2 * PI * (dwc ^ 2) / 4) / swc) * (ux(0) - l(0)) * 1000)
                x_neg(2) = (1 - ((A_sx(0) - 0.05) / (l(0) - 0.05))) * nrc * PI * (drc ^ 2) / 4
                A_sx(2) = ((A_sx(0) - 0.05) / (l(0) - 0.05)) * nrc * PI * (drc ^ 2) / 4

                '****** Berechung der Abstände der Hebelarme als Querkräfte ****     
                l(3) = -vBezug * (l(1) - x) / x
                'pfeilshöhe im ersten "step" ändert
                ux(3) = -vBezug * (ux(1) - x) / x
                x_neg(3) = -vBezug * (x_neg(1) - x) / x
                A_sx(3) = -vBezug * (A_sx(1) - x) / x
                'vertikale Bügelkräfte
                T_1 = Abs(l(3)) / l(3) * fsd * l(2) / 1000 / 1000 'Hebelarme an der oberste 
                T_2 = Abs(ux(3)) / ux(3) * fsd * ux(2) / 1000 / 1000 'Hebelarme an dem 1. Stab
                'druckkräfte
                C_a1 = x_neg(3) / 2.122 * fsd * x_neg(2) / 1000 / 1000 'Hebelarme zwischen der Zug- und Druckzohne
                C_a2 = Abs(A_sx(3)) / A_sx(3) * fsd * A_sx(2) / 1000 / 1000 'Hebelarmen zwischen der Druckzohne und Pfeile
                'Druckzohne
                C_b = k1 * fcd * bwUG * 1 * x

                N = (T_1 + T_2 + C_a1 + C_a2 - C_b) * -1

                If NdUG - (N * 1000) > 0 Then
                    x = x + 0.001
                Else
                    x = x - 0.001
                End If

                'das Programm Zählt die Anzahl der Wiederholungen bis die Nd und N übereinstimmen 
                i += 1
            End While
            lbl_xF.Text = "x = " & FormatNumber(x, 3) & " m"
            ' Die Berechnung der Momentenaufnahmefähigkeit 
            Dim MrdUG As Double = T_1 * (l(1) - lwUG / 2) + T_2 * (ux(1) - lwUG / 2) + C_a1 * (x_neg(1) - lwUG / 2) + C_a2 * (A_sx(1) - lwUG / 2) + C_b * (lwUG / 2 - k2 * x)
            lbl_MrdF.Text = "Mrd = " & FormatNumber(MrdUG * 1000, 0) & " kNm" 'hier in kNm umwandeln das der Vergleich Kriterium mit SIA 262, 4.3.9.6.3 übereinstimmen.
237:
            ' MrdUG is in MN·m, so ×1000 puts it in kNm before comparing with MO.
            If MrdUG * 1000 >= MO Then
                lbl_MrdF.ForeColor = Color.SeaGreen
                ttMrd_F.RemoveAll()
            Else
                lbl_MrdF.ForeColor = Color.DodgerBlue
                blFundVerified = False
                ttMrd_F.SetToolTip(lbl_MrdF, "Mrd < Mo")
            End If
            '-------------------------------------------------22---------'
238:
            reportvaluestosendNDUG = FormatNumber(NdUG, 0)
            reportvaluestosendMDUG = FormatNumber(MrdUG * 1000, 0)
            reportvaluestosendNRF = FormatNumber(nrc / 2, 0)
            reportvaluestosendDRF = FormatNumber(drc, 0)
            reportvaluestosendSRF = FormatNumber(src, 0)
            reportvaluestosendDWF = FormatNumber(dwc, 0)
            reportvaluestosendSWF = FormatNumber(swc, 0)
            reportvaluestosendXF = FormatNumber(x * 100, 0)

            ' ****************************** ----------------------------------------------- *************************************
            ' *********************************************   END OF DIMENTIONIERUNG DER ANSCHLUßBIEGEBEWEHRUNG     *******
            '**********************************************************************************************************************
            '******************************************************************************************************************

            '888 - Setze die TickSymbol wenn nötig
            If blFundVerified = True Then 'das Fenster ist korrekt ausgefüllt
891:
                dg.Rows.Item(Me.Tag - 1).Cells(3).Value = My.Resources.check
            Else
901:
                dg.Rows.Item(Me.Tag - 1).Cells(3).Value = My.Resources.not_check
            End If
        End If 'Ende Fundation Wand Bemessung
        ' These lines run only after a full pass without an early exit or error. Chart and message
        ' updates therefore always see a complete result set.
        bolCalculationDone = True
        UpdateChart()
        UpdateChartKraefte()
        UpdateErrorMessages()
        ChangeFromUser = True
        Exit Sub
Err_Execute:
        ' Err.Erl returns the most recent numeric label reached, such as 391: or 1212:. Those bare
        ' labels exist only to locate the failure in this message, so removing or renumbering them
        ' changes what it reports.
        MsgBox("Error: " + Err.Number.ToString() + vbNewLine + "Description: " + Err.Description + vbNewLine + "Error Line: " + Err.Erl.ToString() + vbNewLine + Err.Source + vbNewLine + vbNewLine & System.Reflection.MethodBase.GetCurrentMethod().Name)
        ' The form closes after any runtime error. Values already written to labels, grids and
        ' report fields stay as they were at the failure.
        Me.Close()
    End Sub

End Class
