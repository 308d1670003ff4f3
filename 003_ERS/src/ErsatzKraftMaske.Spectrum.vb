' Keeps the response-spectrum values in the form in step with the chosen classes, user edits and
' period estimates, and redraws the chart after each change. The norm string SIA, EU1 or EU2 picks
' row 0, 1 or 2 of the S, Tb, Tc, Td and Gamma tables, and a class list index picks the column.
' The chosen values go into text boxes and into the shared fields Ssel, Tbsel, Tcsel, Tdsel and
' Gammasel. Editing a box writes its field back and deselects the class when the value no longer
' matches the table, with sentfromCode keeping the class handler from reloading it. With Option
' Strict Off, text is converted to numbers at runtime, and any error in a handler shows its
' number, line and method name, then closes the form.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Interaction
Imports Microsoft.VisualBasic.MsgBoxStyle
Imports Microsoft.VisualBasic.MsgBoxResult
Imports System.Security
Imports System.Math

Partial Public Class ErsatzKraftMaske
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sorts a list box's items in descending order in place: it copies them to an array, sorts
    ''' ascending and reverses. Items compare by their own type, so strings order as text and mixed
    ''' types raise an error. An empty list gives a zero-length array and leaves the box empty. It
    ''' returns True on success; after an error it shows the message and closes the form without
    ''' setting a result, so the caller gets False.
    ''' </summary>
    Private Function SortItems(ByVal ListBoxToSort As ListBox) As Boolean

        On Error GoTo ErrHandler
        Dim sortArray((ListBoxToSort.Items.Count - 1)) As Object
        ListBoxToSort.Items.CopyTo(sortArray, 0)
        Array.Sort(sortArray)
        Array.Reverse(sortArray)
        ' Clearing before AddRange leaves the sorted copy as the only content of the box.
        ListBoxToSort.Items.Clear()
        ListBoxToSort.Items.AddRange(sortArray)
        sortArray = Nothing
        Return True
ErrHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl _
             & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Me.Close()
    End Function

    ''' <summary>
    ''' Loads the values of the selected class for the current norm into the text boxes and
    ''' selection fields, then refreshes the plateau period and the chart.
    ''' </summary>
    Private Sub lbBGKlasse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbBGKlasse.SelectedIndexChanged
        On Error GoTo ErrHandler
1:
2:
3:      If sentfromCode = False Then
            ' BGKlasse changes only on a user selection. When Spektrum deselects the list from
            ' code, the last chosen class stays in BGKlasse, so its table comparisons keep a valid
            ' column.
            BGKlasse = lbBGKlasse.SelectedIndex
            If BGKlasse <> -1 Then
                ' Each text assignment below raises Spektrum, which stores the value and compares
                ' it with the same table entry, so the class stays selected. A norm other than
                ' these three leaves the boxes unchanged.
                If Norm = "SIA" Then
4:                  tbS.Text = S(0, BGKlasse)
5:                  tbTb.Text = Tb(0, BGKlasse)
6:                  tbTc.Text = Tc(0, BGKlasse)
7:                  tbTd.Text = Td(0, BGKlasse)
                ElseIf Norm = "EU1" Then
8:                  tbS.Text = S(1, BGKlasse)
9:                  tbTb.Text = Tb(1, BGKlasse)
10:                 tbTc.Text = Tc(1, BGKlasse)
11:                 tbTd.Text = Td(1, BGKlasse)
12:             ElseIf Norm = "EU2" Then
13:                 tbS.Text = S(2, BGKlasse)
14:                 tbTb.Text = Tb(2, BGKlasse)
15:                 tbTc.Text = Tc(2, BGKlasse)
16:                 tbTd.Text = Td(2, BGKlasse)
17:             End If

18:             Tbsel = tbTb.Text
19:             Tcsel = tbTc.Text
20:             Tdsel = tbTd.Text

                'Boden
22:             Ssel = tbS.Text
23:         Else
24:             tbS.Text = tbS.Text
25:             tbTb.Text = tbTb.Text
26:             tbTc.Text = tbTc.Text
27:             tbTd.Text = tbTd.Text

28:         End If
        End If

        ' The plateau period is Tb plus half of Tc: Tb 0.1 and Tc 0.4 put 0.300 in both boxes, to
        ' three decimals.
        If cbTPlateau.Checked Then
            tbTx_Benutzer.Text = FormatNumber(Tbsel + (Tcsel / 2), 3)
            tbTy_Benutzer.Text = FormatNumber(Tbsel + (Tcsel / 2), 3)
        End If
        ChartUpdate()
        ' Clears the flag that Spektrum set, so the next user selection loads the table again.
        sentfromCode = False
        Return

ErrHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl _
                & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Me.Close()
        Return
    End Sub

    ''' <summary>
    ''' Copies the Gamma value of the chosen class for the current norm into tbGamma, and that
    ''' assignment also raises Spektrum. Gammasel is read back from the box even when no class is
    ''' selected, so it keeps the last value shown.
    ''' </summary>
    Private Sub lbBWKlasse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbBWKlasse.SelectedIndexChanged
        On Error GoTo ErrHandler
1:      BWKlasse = lbBWKlasse.SelectedIndex
2:      If BWKlasse <> -1 Then
3:          If Norm = "SIA" Then
4:              tbGamma.Text = Gamma(0, BWKlasse).ToString
5:          ElseIf Norm = "EU1" Then
6:              tbGamma.Text = Gamma(1, BWKlasse).ToString
7:          ElseIf Norm = "EU2" Then
8:              tbGamma.Text = Gamma(2, BWKlasse).ToString
9:          End If
10:     End If
11:     Gammasel = tbGamma.Text

12:     If cbTPlateau.Checked Then
13:         tbTx_Benutzer.Text = FormatNumber(Tbsel + (Tcsel / 2), 3)
14:         tbTy_Benutzer.Text = FormatNumber(Tbsel + (Tcsel / 2), 3)
15:     End If

16:     ChartUpdate()
        Return

ErrHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl _
                & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Me.Close()
        Return
    End Sub

    ''' <summary>
    ''' The text of tbagd is not read here; the handler only refreshes the plateau period, when
    ''' enabled, and redraws the chart.
    ''' </summary>
    Private Sub tbagd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbagd.TextChanged
        On Error GoTo ErrHandler
        If cbTPlateau.Checked Then
            tbTx_Benutzer.Text = FormatNumber(Tbsel + (Tcsel / 2), 3)
            tbTy_Benutzer.Text = FormatNumber(Tbsel + (Tcsel / 2), 3)
        End If
        ChartUpdate()
        Return

ErrHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl _
                & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Me.Close()
        Return
    End Sub

    ''' <summary>
    ''' TextChanged handler shared by the five spectrum boxes. It stores the edited value in its
    ''' selection field. For S, Tb, Tc and Td it deselects the class when the value differs from
    ''' that class's table entry; Gamma edits never touch the class list.
    ''' </summary>
    Private Sub Spektrum(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbS.TextChanged, tbTb.TextChanged, tbTc.TextChanged, tbTd.TextChanged, tbGamma.TextChanged
        On Error GoTo ErrHandler
        Dim ctb As TextBox = sender
        Dim n As Integer

        ' A norm outside these three leaves n at 0, so the comparisons use the SIA row.
        If Norm = "SIA" Then
            n = 0
        ElseIf Norm = "EU1" Then
            n = 1
        ElseIf Norm = "EU2" Then
            n = 2
        End If

        ' Set before any SelectedIndex change, so the class handler, raised at once by that
        ' change, skips reloading the table and keeps the typed value.
        sentfromCode = True

22:
        If ctb Is tbGamma Then
23:         Gammasel = tbGamma.Text
24:     ElseIf ctb Is tbTb Then
25:         Tbsel = tbTb.Text
            ' Example: a class with Tb 0.15 and a typed 0.2 differ, so the list is cleared. Typing
            ' 0.15 back does not select the class again.
            If Tbsel <> Tb(n, BGKlasse) Then
                lbBGKlasse.SelectedIndex = -1
            End If
26:     ElseIf ctb Is tbTc Then
27:         Tcsel = tbTc.Text
            If Tcsel <> Tc(n, BGKlasse) Then
                lbBGKlasse.SelectedIndex = -1
            End If
28:     ElseIf ctb Is tbTd Then
29:         Tdsel = tbTd.Text
            If Tdsel <> Td(n, BGKlasse) Then
                lbBGKlasse.SelectedIndex = -1
            End If
30:     ElseIf ctb Is tbS Then
31:         Ssel = tbS.Text
            If Ssel <> S(n, BGKlasse) Then
                lbBGKlasse.SelectedIndex = -1
            End If
32:     End If

        ' Reset before the redraw, so later user selections of a class load the table again.
        sentfromCode = False
        ChartUpdate()
        Return

ErrHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl _
                & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Me.Close()
        Return
    End Sub

    Private Sub lbQ_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbQ.ValueChanged
        On Error GoTo ErrHandler
        ' The control's Value is converted to Double for q; the plateau and the chart are then
        ' refreshed as for the other inputs.
        q = Convert.ToDouble(lbQ.Value)

        If cbTPlateau.Checked Then
            tbTx_Benutzer.Text = FormatNumber(Tbsel + (Tcsel / 2), 3)
            tbTy_Benutzer.Text = FormatNumber(Tbsel + (Tcsel / 2), 3)
        End If
        ChartUpdate()
        Return

ErrHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl _
                & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Me.Close()
        Return
    End Sub

    ''' <summary>
    ''' Checking fills both user period boxes with Tb plus half of Tc, and unchecking empties them.
    ''' No chart update happens here.
    ''' </summary>
    Private Sub cbTPlateau_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTPlateau.CheckedChanged
        On Error GoTo ErrHandler
        If cbTPlateau.Checked Then
            tbTx_Benutzer.Text = FormatNumber(Tbsel + (Tcsel / 2), 3)
            tbTy_Benutzer.Text = FormatNumber(Tbsel + (Tcsel / 2), 3)
        Else
            tbTx_Benutzer.Text = ""
            tbTy_Benutzer.Text = ""
        End If
        Return

ErrHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl _
                & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Me.Close()
        Return
    End Sub

    Private Sub lbCT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbCT.SelectedIndexChanged
        On Error GoTo ErrHandler
        ' Index 0, 1 and 2 give Ct 0.085, 0.075 and 0.05; any other index keeps the previous Ct.
        If lbCT.SelectedIndex = 0 Then
            Ct = 0.085
        ElseIf lbCT.SelectedIndex = 1 Then
            Ct = 0.075
        ElseIf lbCT.SelectedIndex = 2 Then
            Ct = 0.05
        End If

        ' The period is Ct times the first lbZ entry to the power 3/4: Ct 0.085 and an entry of 20
        ' give 0.085 times 9.457, about 0.804. An empty list sets both labels to 0.
        If lbZ.Items.Count > 0 Then
            'lbti je gleich wie Tkx und Tky (für SIA Prozedur)
            lbTx1.Text = FormatNumber(Ct * lbZ.Items(0) ^ (3 / 4), 3)
            lbTy1.Text = FormatNumber(Ct * lbZ.Items(0) ^ (3 / 4), 3)
        Else
            lbTx1.Text = 0
            lbTy1.Text = 0
        End If
        Return

ErrHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl _
                & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Me.Close()
        Return
    End Sub

    Private Sub tbUx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbUx.TextChanged
        On Error GoTo ErrHandler
        ux = tbUx.Text
        ' The estimate is twice the square root of the value: 0.04 gives 2 times 0.2, shown as
        ' 0.400. Text that does not convert to a number takes the error path and closes the form.
        lbTx2.Text = FormatNumber(2 * Sqrt(ux), 3)
        Return

ErrHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl _
                & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Me.Close()
        Return
    End Sub

    ''' <summary>
    ''' Same rule for the y direction: the value from tbUy gives lbTy2 as twice its square root.
    ''' </summary>
    Private Sub tbUy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbUy.TextChanged
        On Error GoTo ErrHandler
        uy = tbUy.Text
        lbTy2.Text = FormatNumber(2 * Sqrt(uy), 3)
        Return

ErrHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl _
                & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Me.Close()
        Return
    End Sub

    Private Sub cbMx_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMx.SelectedIndexChanged
        On Error GoTo ErrHandler
        If Not (cbMx.SelectedIndex = -1) Then
            ' Reads the frequency of the chosen mode for the load case selected in cbFall. Both
            ' indexes are shifted by one, since the results object counts from 1. The period is
            ' the reciprocal, so 2.5 gives 0.400. With no selection, lbTx4 stays as it was.
            FreqX = AxisVMVariables.AxisResults.get_Frequency(AxisVM.EAnalysisType.atLinearVibration, cbFall.SelectedIndex + 1, cbMx.SelectedIndex + 1)
            lbTx4.Text = FormatNumber(1 / FreqX, 3)
        End If
        Return

ErrHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl _
                & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Me.Close()
        Return
    End Sub

    ''' <summary>
    ''' Mirror of cbMx for the y direction: fills lbTy4 from the mode chosen in cbMy.
    ''' </summary>
    Private Sub cbMy_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMy.SelectedIndexChanged
        On Error GoTo ErrHandler
        If Not (cbMy.SelectedIndex = -1) Then
            FreqY = AxisVMVariables.AxisResults.get_Frequency(AxisVM.EAnalysisType.atLinearVibration, cbFall.SelectedIndex + 1, cbMy.SelectedIndex + 1)
            lbTy4.Text = FormatNumber(1 / FreqY, 3)
        End If
        Return

ErrHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl _
                & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Me.Close()
        Return
    End Sub

    ''' <summary>
    ''' Reacts to tab switches: one tab is redirected, two tabs fill period estimates, and the
    ''' vibration tab needs a vibration analysis first.
    ''' </summary>
    Private Sub TabControl2_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles TabControl2.Selected
        On Error GoTo ErrHandler
        ' Selecting TabPage4 sends the user to TabPageSIA, and that reassignment raises this
        ' handler again for the new tab.
        If TabControl2.SelectedTab Is TabPage4 Then
            TabControl2.SelectedTab = TabPageSIA
        End If
        If TabControl2.SelectedTab Is TabPageEmpFunk Then
            ' AnzahlGeschosseErdbeben divided by ten: 12 gives 1.200 for both directions.
            lbTx3.Text = FormatNumber(AnzahlGeschosseErdbeben / 10, 3)
            lbTy3.Text = FormatNumber(AnzahlGeschosseErdbeben / 10, 3)
        End If
        If TabControl2.SelectedTab Is TabPageSIAAlt Then
            ' Setting the boxes to 0 raises their TextChanged handlers, so lbTx2 and lbTy2 show
            ' zero.
            tbUx.Text = 0
            tbUy.Text = 0
        End If

        ' While Schwingung is False, the tab stays open only after the dialog is confirmed. A
        ' refusal or cancel moves to TabPageBen, which fails this test, so the handler does not
        ' loop.
        If Not (Schwingung) And TabControl2.SelectedTab Is TabPageSchwin Then
            Dim dlres As Microsoft.VisualBasic.MsgBoxResult
            'If vorher kein modales Schwingungsformular war Dailog zeigen ob Schwingung berechnet werden soll
            dlres = (MsgBox(My.Resources.ResourceManager.GetString("KeineSchwingung" & ResourceEnding), MsgBoxStyle.YesNo))
            If dlres = MsgBoxResult.Yes Then
                ' The form hides while the modal dialog runs and is shown again after the dialog
                ' closes.
                Me.Hide()
                Dim SchwingungsMaske As New VibrationAnalysisForm
                SchwingungsMaske.ResEnd = ResourceEnding
                SchwingungsMaske.twLoad.Nodes.Add(My.Resources.ResourceManager.GetString("Lastfälle" & ResourceEnding))
                ' Load cases and then combinations are read with 1-based indexes into tree nodes 0
                ' and 1. The second loop addresses Nodes(1), so this order matters. A count of
                ' zero adds no children, and i is not declared locally.
                i = 1
                While Not i = AxisVMVariables.AxisLoadCases.Count + 1
                    SchwingungsMaske.twLoad.Nodes(0).Nodes.Add(AxisVMVariables.AxisLoadCases.get_Name(i))
                    i = i + 1
                End While
                SchwingungsMaske.twLoad.Nodes.Add(My.Resources.ResourceManager.GetString("Lastfallkombinationen" & ResourceEnding))
                i = 1
                While Not i = AxisVMVariables.AxisLoadCombinations.Count + 1
                    SchwingungsMaske.twLoad.Nodes(1).Nodes.Add(AxisVMVariables.AxisLoadCombinations.get_Name(i))
                    i = i + 1
                End While
                ' The dialog's cbGeschoss list gets each name of that collection, indexed from 1
                ' to its count.
                For i = 1 To AxisVMVariables.AxisGeschosse.Count
                    SchwingungsMaske.cbGeschoss.Items.Add(AxisVMVariables.AxisGeschosse.get_Name(i))
                Next i
                SchwingungsMaske.ShowDialog(Me)
                MyBase.Show()
                ' Only an OK result runs VibrationAnalysis and ticks cbSchwin; the dialog is
                ' disposed in both cases.
                If SchwingungsMaske.DialogResult <> System.Windows.Forms.DialogResult.OK Then
                    TabControl2.SelectedTab = TabPageBen
                Else
                    VibrationAnalysis()
                    cbSchwin.Checked = True
                End If
                SchwingungsMaske.Dispose()
                SchwingungsMaske = Nothing
            Else
                TabControl2.SelectedTab = TabPageBen
            End If
        End If
        Return

ErrHandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl _
                & vbCrLf & Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        Me.Close()
        Return
    End Sub

End Class
