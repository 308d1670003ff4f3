' Reacts to the user choosing a load and runs a few small form handlers for panels, the info
' dialog, the language and a timer. When the load combo changes, it computes one one-based
' SelectedLoad index across load cases, then combinations, then envelopes. It uses that index to
' read N, M and V per domain ID from DomainLoadsAllLoadCases, writes them to text boxes and the
' dgElastisch grid, and sets the design values Md, Nd and Vd from a single source.
' UpdateChartKraefte runs last. The shared form state ChangeFromUser decides whether an update
' happens, and ResourceEnding picks the language of every resource string looked up here.
Imports System.ComponentModel
Imports System.Reflection
Imports AxisVM
Imports Welravik.Apps.Core
Imports Microsoft.VisualBasic.Strings

Partial Public Class frmBemessung
    Inherits System.Windows.Forms.Form

#Region "Allgemeines"

    ''' <summary>
    ''' Groups a floor name with a section ID, a domain index and a domain direction as plain
    ''' properties, with no behaviour of its own.
    ''' </summary>
    Public Structure WallSections

        Public Property GeschossName As String
        Public Property SectionID1 As Integer
        Public Property DomainINDEX As Integer
        Public Property DomainDIRECTION As String

    End Structure

    Public Structure AsInfo

        ''' <summary>
        ''' Fields declared with Dim inside a Structure are Public, so callers read and write AsMin,
        ''' n, diam, n2, diam2 and repeated directly.
        ''' </summary>
        Dim AsMin As Double
        Dim n As Integer
        Dim diam As Integer
        Dim n2 As Integer
        Dim diam2 As Integer
        Dim repeated As Boolean

        ''' <summary>
        ''' The second pair is optional and defaults to zero, so New(5.2, 4, 12, False) stores AsMin
        ''' 5.2, n 4, diam 12, repeated False, and n2 = diam2 = 0.
        ''' </summary>
        Public Sub New(_asmin As Double, _n As Integer, _diam As Integer, _repeated As Boolean, Optional _n2 As Integer = 0, Optional _diam2 As Integer = 0)

            AsMin = _asmin
            n = _n
            diam = _diam
            n2 = _n2
            diam2 = _diam2
            repeated = _repeated

        End Sub

    End Structure

#End Region

    ''' <summary>
    ''' Turns the two combo boxes into one index into each domain's result list. Type 0 gives the
    ''' load case number, type 1 adds the load case count, and type 2 adds cases plus combinations.
    ''' With 3 load cases and 2 combinations, the second combination is 3 + 1 + 1 = 5 and the first
    ''' envelope item is 3 + 2 + 0 + 1 = 6. Any other type index leaves SelectedLoad at its previous
    ''' value.
    ''' </summary>
    Private Sub cb_Lastitem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cb_Lastitem.SelectedIndexChanged

        ' Any runtime error below, such as a failed domain lookup or a text that CDbl cannot
        ' parse, jumps to Err_Handler, which reports it and closes the form.
        On Error GoTo Err_Handler

        If cb_LastTypeToRead.SelectedIndex = 0 Then
            'Lastfall
            SelectedLoad = cb_Lastitem.SelectedIndex + 1

        ElseIf cb_LastTypeToRead.SelectedIndex = 1 Then

            'Kombiination
            SelectedLoad = ClassAxisVMVariables.AxisLoadCases.Count + cb_Lastitem.SelectedIndex + 1

        ElseIf cb_LastTypeToRead.SelectedIndex = 2 Then

            'Envelope
            SelectedLoad = ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + cb_Lastitem.SelectedIndex + 1

        End If

        ' Nothing is read or redrawn when ChangeFromUser is False or SelectedLoad is 0, for
        ' example type 0 with no item selected, which gives -1 + 1 = 0.
        If SelectedLoad <> 0 And ChangeFromUser Then

            'Update die Werte, jenachdem wie viell GBs eingegeben sind. 
            If ClassAxisVMVariables.bolEVDELIX Then

                'update den linken Wert
                If lblDomainID.Text <> "x" Then

                    ' Filled either whole from one stored entry, or field by field from three
                    ' different entries for the last two envelope positions.
                    Dim Kraefte As RSectionSegmentIntegratedResultant

                    ' Positions above cases + combinations + 6 are the 7th and 8th envelope items,
                    ' which are assembled from other entries. With 3 cases and 2 combinations,
                    ' SelectedLoad 12 takes N from entry 6, M from entry 8 and V from entry 10,
                    ' and SelectedLoad 13 takes them from entries 7, 9 and 11. A value above +8
                    ' matches neither branch, so nothing is assigned to Kraefte.
                    If SelectedLoad > ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 6 Then

                        If SelectedLoad = ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 7 Then

                            Kraefte.N = DomainLoadsAllLoadCases(lblDomainID.Text)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 1).N
                            Kraefte.M = DomainLoadsAllLoadCases(lblDomainID.Text)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 3).M
                            Kraefte.V = DomainLoadsAllLoadCases(lblDomainID.Text)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 5).V

                        ElseIf SelectedLoad = ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 8 Then

                            Kraefte.N = DomainLoadsAllLoadCases(lblDomainID.Text)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 2).N
                            Kraefte.M = DomainLoadsAllLoadCases(lblDomainID.Text)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 4).M
                            Kraefte.V = DomainLoadsAllLoadCases(lblDomainID.Text)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 6).V

                        End If

                    Else

                        ' Every other position maps one to one onto the stored entry of this
                        ' domain ID.
                        Kraefte = DomainLoadsAllLoadCases(lblDomainID.Text)(SelectedLoad)

                    End If

                    ' The strings keep the signs from the results and are rounded to two decimals;
                    ' Md, Nd and Vd below are parsed back from these strings, so they carry that
                    ' rounding.
                    tb_Md.Text = FormatNumber(Kraefte.M, 2)   'als Potitiv übergeben -> in Filemaker macht es wieder den "Rechenfehler"
                    tb_Vd.Text = FormatNumber(Kraefte.V, 2) 'als NEGATIVE übergeben -> alle Form werden immer von der negativen in die positive tranformiert
                    tb_Nd.Text = FormatNumber(Kraefte.N, 2)   'als NEGATIVE übergeben

                    ' The EG boxes mirror the current left moment and shear, not the normal force.
                    tb_MdEG.Text = tb_Md.Text
                    tb_VdEG.Text = tb_Vd.Text

                    ' Md and Vd drop the sign while Nd flips it, so tb_Md "-31.20" gives Md = 31.2
                    ' and tb_Nd "-250.50" gives Nd = 250.5; the multiplication on the Nd line
                    ' relies on an implicit string-to-number conversion.
                    Md = Math.Abs(CDbl(tb_Md.Text))     'in kNm und immer im Betrag
                    Nd = tb_Nd.Text * -1            'Normalkraft ist eine Druckkraft (in Filemaker OK) (in kN)
                    Vd = Math.Abs(CDbl(tb_Vd.Text))     'in kN und immer im Betrag

                End If

                'update den rechten Wert
                For Each x As DataGridViewRow In dgElastisch.Rows

                    'Check if the cell contains a value.
                    If Not String.IsNullOrWhiteSpace(x.Cells("clID").Value) Then

                        ' Same lookup as the left value, repeated for each grid row with a
                        ' non-blank clID; in this mode those rows only get display values and
                        ' leave Md, Nd and Vd unchanged.
                        Dim Kraefte As RSectionSegmentIntegratedResultant

                        If SelectedLoad > ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 6 Then

                            If SelectedLoad = ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 7 Then

                                Kraefte.N = DomainLoadsAllLoadCases(x.Cells("clID").Value)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 1).N
                                Kraefte.M = DomainLoadsAllLoadCases(x.Cells("clID").Value)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 3).M
                                Kraefte.V = DomainLoadsAllLoadCases(x.Cells("clID").Value)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 5).V

                            ElseIf SelectedLoad = ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 8 Then

                                Kraefte.N = DomainLoadsAllLoadCases(x.Cells("clID").Value)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 2).N
                                Kraefte.M = DomainLoadsAllLoadCases(x.Cells("clID").Value)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 4).M
                                Kraefte.V = DomainLoadsAllLoadCases(x.Cells("clID").Value)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 6).V

                            End If

                        Else

                            Kraefte = DomainLoadsAllLoadCases(x.Cells("clID").Value)(SelectedLoad)

                        End If

                        x.Cells("clMd").Value = FormatNumber(Kraefte.M, 2)   'als Potitiv übergeben -> in Filemaker macht es wieder den "Rechenfehler"
                        x.Cells("clVd").Value = FormatNumber(Kraefte.V, 2) 'als NEGATIVE übergeben -> alle Form werden immer von der negativen in die positive tranformiert
                        x.Cells("clNd").Value = FormatNumber(Kraefte.N, 2)   'als NEGATIVE übergeben

                    End If

                Next

            Else

                For Each x As DataGridViewRow In dgElastisch.Rows

                    ' Outside EVDELIX mode the design values come from the grid. A row whose floor
                    ' cell equals a leading space plus the current language's EG text sets Md, Nd,
                    ' Vd and the EG boxes, and if several rows match, the last one processed wins.
                    If x.Cells("clGeschoss").Value = " " & My.Resources.ResourceManager.GetString("txtEG" & ResourceEnding) And Not String.IsNullOrWhiteSpace(x.Cells("clID").Value) Then

                        Dim Kraefte As RSectionSegmentIntegratedResultant

                        If SelectedLoad > ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 6 Then

                            If SelectedLoad = ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 7 Then

                                Kraefte.N = DomainLoadsAllLoadCases(x.Cells("clID").Value)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 1).N
                                Kraefte.M = DomainLoadsAllLoadCases(x.Cells("clID").Value)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 3).M
                                Kraefte.V = DomainLoadsAllLoadCases(x.Cells("clID").Value)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 5).V

                            ElseIf SelectedLoad = ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 8 Then

                                Kraefte.N = DomainLoadsAllLoadCases(x.Cells("clID").Value)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 2).N
                                Kraefte.M = DomainLoadsAllLoadCases(x.Cells("clID").Value)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 4).M
                                Kraefte.V = DomainLoadsAllLoadCases(x.Cells("clID").Value)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 6).V

                            End If

                        Else

                            Kraefte = DomainLoadsAllLoadCases(x.Cells("clID").Value)(SelectedLoad)

                        End If

                        x.Cells("clMd").Value = FormatNumber(Kraefte.M, 2)   'als Potitiv übergeben -> in Filemaker macht es wieder den "Rechenfehler"
                        x.Cells("clNd").Value = FormatNumber(Kraefte.N, 2)   'als NEGATIVE übergeben
                        x.Cells("clVd").Value = FormatNumber(Kraefte.V, 2) 'als NEGATIVE übergeben -> alle Form werden immer von der negativen in die positive tranformiert

                        ' Parsed back from the cells just written, with the same sign handling as
                        ' the left value.
                        Md = Math.Abs(CDbl(x.Cells("clMd").Value))     'in kNm und immer im Betrag
                        Nd = x.Cells("clNd").Value * -1            'Normalkraft ist eine Druckkraft (in Filemaker OK) (in kN)
                        Vd = Math.Abs(CDbl(x.Cells("clVd").Value))     'in kN und immer im Betrag

                        tb_MdEG.Text = x.Cells("clMd").Value
                        tb_VdEG.Text = x.Cells("clVd").Value

                    ElseIf Not String.IsNullOrWhiteSpace(x.Cells("clID").Value) Then

                        ' Rows of any other floor with a non-blank clID only receive display
                        ' values.
                        Dim Kraefte As RSectionSegmentIntegratedResultant

                        If SelectedLoad > ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 6 Then

                            If SelectedLoad = ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 7 Then

                                Kraefte.N = DomainLoadsAllLoadCases(x.Cells("clID").Value)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 1).N
                                Kraefte.M = DomainLoadsAllLoadCases(x.Cells("clID").Value)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 3).M
                                Kraefte.V = DomainLoadsAllLoadCases(x.Cells("clID").Value)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 5).V

                            ElseIf SelectedLoad = ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 8 Then

                                Kraefte.N = DomainLoadsAllLoadCases(x.Cells("clID").Value)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 2).N
                                Kraefte.M = DomainLoadsAllLoadCases(x.Cells("clID").Value)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 4).M
                                Kraefte.V = DomainLoadsAllLoadCases(x.Cells("clID").Value)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 6).V

                            End If

                        Else

                            Kraefte = DomainLoadsAllLoadCases(x.Cells("clID").Value)(SelectedLoad)

                        End If

                        x.Cells("clMd").Value = FormatNumber(Kraefte.M, 2)   'als Potitiv übergeben -> in Filemaker macht es wieder den "Rechenfehler"
                        x.Cells("clVd").Value = FormatNumber(Kraefte.V, 2) 'als NEGATIVE übergeben -> alle Form werden immer von der negativen in die positive tranformiert
                        x.Cells("clNd").Value = FormatNumber(Kraefte.N, 2)   'als NEGATIVE übergeben

                    End If

                Next

            End If

            'updatet den Meter - Schnitt

            If lblDomainIDF.Text <> "x" Then

                ' N is a Double, so the normal force keeps its fractional part and is shown with
                ' two decimals. For example, -12.6 shows as "-12.60".
                Dim N As Double

                ' The IDF domain contributes only its normal force; for the two assembled envelope
                ' positions N comes from entry +1 or +2, matching the force lookups above.
                If SelectedLoad > ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 6 Then

                    If SelectedLoad = ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 7 Then

                        N = DomainLoadsAllLoadCases(lblDomainIDF.Text)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 1).N

                    ElseIf SelectedLoad = ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 8 Then

                        N = DomainLoadsAllLoadCases(lblDomainIDF.Text)(ClassAxisVMVariables.AxisLoadCases.Count + ClassAxisVMVariables.AxisLoadCombinations.Count + 2).N

                    End If

                Else

                    N = DomainLoadsAllLoadCases(lblDomainIDF.Text)(SelectedLoad).N

                End If

                tb_NdUG.Text = FormatNumber(N, 2)  'als Potitiv übergeben -> in Filemaker macht es wieder den "Rechenfehler"

            End If

            ' Called once, after every box and cell holds the values for the new load.
            UpdateChartKraefte()

        End If

        Exit Sub

Err_Handler:

        ' Shows the error number, description, source and this method's name; the form is then
        ' closed, so any failure in the load update ends the dialog.
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf & Err.Source & vbCrLf & vbCrLf & MethodBase.GetCurrentMethod.Name)

#Disable Warning BC42353
        Me.Close()
#Enable Warning BC42353

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' Counts ticks, so elapsed time equals TimeLapse times the timer's Interval.
        TimeLapse += 1

    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only for events attached with AddHandler;
    ''' lbl_nr_MouseLeave hides the same picture again.
    ''' </summary>
    Private Sub ShowBewehrungImage(sender As Object, e As EventArgs)

        picRandBewehrung.Visible = True

    End Sub

    Private Sub lbl_nr_MouseLeave(sender As Object, e As EventArgs)

        picRandBewehrung.Visible = False

    End Sub

    Private Sub btnSchritte_Click(sender As Object, e As EventArgs) Handles btnSchritt1.Click, btnSchritt2.Click, btnSchritt3.Click, btnSchritt4.Click, btnSchritt5.Click, btnSchritt6.Click, btnSchritt789.Click, btnSchritt10.Click, btnDiagramm.Click, btnParameter.Click

        Dim btn = DirectCast(sender, Button)
        ' The clicked button itself is the key, so each button in the Handles list needs its own
        ' panel entry in PnlGbDicionary.
        Dim pnl = PnlGbDicionary(btn)

        pnl.Visible = Not pnl.Visible

        ' Only the diagram button changes its caption: up arrows with the hide text once its panel
        ' is shown, down arrows with the show text once it is hidden, each key taking the
        ' ResourceEnding suffix.
        If btn Is btnDiagramm Then
            If pnl.Visible Then
                btnDiagramm.Text = "⇡ ⇡ " & My.Resources.ResourceManager.GetString("btnDiagrammVerstecken" & ResourceEnding)
            Else
                btnDiagramm.Text = "⇣ ⇣ " & My.Resources.ResourceManager.GetString("btnDiagrammZeigen" & ResourceEnding)
            End If
        End If

    End Sub

    Private Sub btnInfo_Click(sender As Object, e As EventArgs) Handles btnInfo.Click

        ' Passes the localized title, the running assembly's version, the release notes resource
        ' and the AxisVM executable path.
        AppInfo.ShowInfo(Me,
                         My.Resources.ResourceManager.GetString("txtTitel" & ResourceEnding),
                         [Assembly].GetExecutingAssembly().GetName().Version.ToString,
                         My.Resources.ReleaseNotes,
                         ClassAxisVMVariables.AxisApp.FullExePath,
                         False)


    End Sub

    Private Sub cbSprache_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSprache.SelectedIndexChanged

        ' An item "EN" gives "_EN", so later lookups such as "txtEG" & ResourceEnding read
        ' "txtEG_EN"; LoadTexts_Mask3 then reloads the texts with the new suffix.
        ResourceEnding = "_" & cbSprache.SelectedItem
        LoadTexts_Mask3()

    End Sub

End Class
