' Drives part of the ErsatzKraftMaske form: it draws the storey diagram, runs a startup check
' against the running AxisVM, switches between the SIA and EC norms, animates the progress bar and
' handles cancelling. The methods read and write fields shared across the partial class, such as
' i, LC, Norm, Dongle, DemoVersion and Timerticks. They reach AxisVM through fAxApp, AxisLoadCases
' and AxisLoadCombinations. In the methods with numbered lines, an error shows Err.Erl, the last
' numeric label passed, and then closes the form.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal
Imports AxisVMPluginStarter.CommonAxisVMEnums
Imports AxisVMPluginStarter.ICommand_v2_3
Imports System.IO
Imports Welravik.Apps.Core


Partial Public Class ErsatzKraftMaske
    Inherits System.Windows.Forms.Form

    'Variablen für die Initialisierung vom Fenster

#Region "Diagramm-Methoden"

    ''' <summary>
    ''' Updated das Diagramm mit den Geschossen
    ''' </summary>
    ''' <remarks></remarks>

    Private Sub UpdateChart2_Geschosse()
        'Assigns Datasets to X and Y axis, depending on selection
10001:  On Error GoTo ErrorHandler

        Dim j As Integer

        ' l starts at the last lbZ entry and moves one entry toward the front for each series.
        Dim l As Integer = lbZ.Items.Count - 1

10002:  i = AnzahlGeschosse

10003:  j = 0

10004:  Do Until i < 2

10005:      Chart2.Series.Add("S= " & j)

            ' The first segment has nothing below it, so its height is measured from zero.
            If j = 0 Then
                ' With AnzahlGeschosse = 3 and lbZ = 9, 6, 3, the loop runs twice: first a segment
                ' of height 3 labelled lbGeschosse(1), then one of 6 − 3 = 3 labelled
                ' lbGeschosse(0). Because the chart type is StackedColumn, each series adds one
                ' storey on top of the one before.
                Chart2.Series(j).Points.Add().SetValueXY(0.5, lbZ.Items(l) - 0)
            Else
10006:          Chart2.Series(j).Points.Add().SetValueXY(0.5, lbZ.Items(l) - lbZ.Items(l + 1))
            End If

10010:      Chart2.Series(j).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedColumn

10011:      Chart2.Series(j).Color = Color.LightGray
            Chart2.Series(j).BorderColor = Color.DarkGray

10012:      Chart2.Series(j).Points(0).Label = lbGeschosse.Items(i - 2).ToString
            Chart2.Series(j).Points(0).LabelForeColor = Color.Red
            ' Puts the storey name at the bottom of its segment, so it sits at the storey's lower
            ' level.
            Chart2.Series(j).Points(0).CustomProperties = "LabelStyle=Bottom"

            l -= 1
            j += 1

10013:      i -= 1
10014:  Loop

10015:
10016:  Chart2.ChartAreas(0).AxisY.LineWidth = 0
10017:  Chart2.ChartAreas(0).AxisY.Minimum = 0.0
        ' The Y range is fixed at 0 to 25, so heights above 25 are drawn past the top of the
        ' chart.
        Chart2.ChartAreas(0).AxisY.Maximum = 25.0

        Exit Sub

ErrorHandler:

        MsgBox("Error: " & Err.Number & vbCrLf & _
        "Description: " & Err.Description & vbCrLf & _
        "Error Line: " & Err.Erl & vbCrLf & _
        Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
        Me.Close()
    End Sub

#End Region

    Public Sub test()
        On Error GoTo L0

1:
2:
4:
5:      Dim catalog As AxisVM.AxisVMCatalog = fAxApp.Catalog
6:      Dim materialNames As Array
        ' GetMaterialNames fills materialNames, and elements 1, 2 and 3 are read below. The enum
        ' value is passed unchanged.
        Dim actualMaterialIndex As Long = catalog.GetMaterialNames(CType(-84542731, AxisVM.ENationalDesignCode), materialNames)

        ' A value of 3 or 4 ends the method in full mode and skips both the version check and the
        ' license check.
        If materialNames(3) = 3 Or materialNames(3) = 4 Then

            DemoVersion = False
            Exit Sub
        End If

        ' Reads the leading two characters of the version string as the major version. For
        ' example, "15…" passes and "14…" is rejected.
        Dim myVer As Integer = CInt(fAxApp.Version.Substring(0, 2))
        If myVer < 15 Then
            MsgBox(My.Resources.ResourceManager.GetString("Fehler_AxisVMVersion" & ResourceEnding))
            ' Lets AxisVM close when its last reference is released, because the form closes right
            ' after this.
            fAxApp.CloseOnLastReleased = AxisVM.ELongBoolean.lbTrue
            Me.Close()
            Exit Sub
        End If

7:      Dongle = CInt(materialNames(1))
8:      Lizenznehmer = CStr(materialNames(2))

        Dim pluginPath As String = IO.Path.GetDirectoryName(fAxApp.FullExePath) & "\Plugins\"
        ' A failed check switches to demo mode. A passed check leaves DemoVersion as it already
        ' was.
        If Not LicenseCheck.IsLicenseOK(Dongle, Modul, Version, pluginPath) Then
            DemoVersion = True
        End If
        Exit Sub
L0:
        MsgBox("Error: " & Err.Number & vbCrLf & _
            "Description: " & Err.Description & vbCrLf & _
            "Error Line: " & Err.Erl & vbCrLf & _
            Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
        Me.Close()
    End Sub

#Region "Form Events"

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Timerticks += 1

        ' The progress bar advances one step only on every fifth tick.
        If Timerticks = 5 Then

            Timerticks = 0
            pB1.PerformStep()

            ' Going back to 0 at 100 makes the bar cycle for as long as the timer runs.
            If pB1.Value = 100 Then
                pB1.Value = 0
            End If

        End If

    End Sub

    ''' <summary>
    ''' Wählt SIA oder EC aus
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>

    Private Sub cbNorm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbNorm.SelectedIndexChanged

        On Error GoTo L0

        ' Both selections are saved first, because RemoveAt, Add and ClearSelected below can reset
        ' them.
        Dim BG As Integer = lbBGKlasse.SelectedIndex
        Dim BW As Integer = lbBWKlasse.SelectedIndex

1:      If cbNorm.SelectedIndex = 0 Then

2:          Norm = "SIA"

3:          If lbBWKlasse.Items.Count = 4 Then
4:              lbBWKlasse.Items.RemoveAt(3)
5:          End If

            TabPageSIA.Text = My.Resources.ResourceManager.GetString("SIA_261")
            TabPageSIAAlt.Text = My.Resources.ResourceManager.GetString("SIAAlternativ" & ResourceEnding)

            ' The beta input is shown only for the two EC variants.
            lblBeta.Visible = False
            tbBeta.Visible = False

6:      ElseIf cbNorm.SelectedIndex = 1 Then

7:          Norm = "EU1"

8:          If lbBWKlasse.Items.Count = 3 Then
9:              lbBWKlasse.Items.Add("IV")
10:         End If

            TabPageSIA.Text = My.Resources.ResourceManager.GetString("EC")
            TabPageSIAAlt.Text = My.Resources.ResourceManager.GetString("EC_Alt" & ResourceEnding)

            lblBeta.Visible = True
            tbBeta.Visible = True


11:     ElseIf cbNorm.SelectedIndex = 2 Then

12:         Norm = "EU2"

13:         If lbBWKlasse.Items.Count = 3 Then
14:             lbBWKlasse.Items.Add("IV")
15:         End If

            TabPageSIA.Text = My.Resources.ResourceManager.GetString("EC")
            TabPageSIAAlt.Text = My.Resources.ResourceManager.GetString("EC_Alt" & ResourceEnding)

            lblBeta.Visible = True
            tbBeta.Visible = True


16:     End If

17:     lbBWKlasse.ClearSelected()
        lbBGKlasse.ClearSelected()

        ' Index 3 is the "IV" entry, which exists only for EC. Under SIA it has just been removed,
        ' so the selection falls back to the first class.
        If Norm = "SIA" And BW = 3 Then
            lbBWKlasse.SelectedIndex = 0
            lbBGKlasse.SelectedIndex = BG
        Else
18:         lbBWKlasse.SelectedIndex = BW
            lbBGKlasse.SelectedIndex = BG
        End If

        ' Refreshes the text and the chart so they use the new Norm and class lists.
        WriteOffsetTextToRichTextBox()

19:     ChartUpdate()

        Exit Sub
L0:
        MsgBox("Error: " & Err.Number & vbCrLf & _
            "Description: " & Err.Description & vbCrLf & _
            "Error Line: " & Err.Erl & vbCrLf & _
            Err.Source & vbCrLf & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Asks for confirmation only once, tracked by askCancelled. Answering No leaves everything as
    ''' it was.
    ''' </summary>
    Public Sub CANCELHANDLER()

        ' Aufgerufen nach Drücken des Cancel/"Abbrechen"-Buttons -- d.h. Abbruch

        If Me.askCancelled = False Then

            If MsgBox(My.Resources.ResourceManager.GetString("Beenden" & ResourceEnding), _
            MsgBoxStyle.YesNo, My.Resources.ResourceManager.GetString("Ersatzkraftverfahren" & ResourceEnding)) = vbYes Then

                'Löschen der Lastfälle & Kombinationen

                LC = AxisLoadCases.Count

                ' The loop runs from Count down to 1, so each deletion shifts only higher indices,
                ' which have already been checked.
                Do While LC <> 0

                    If AxisLoadCases.get_Name(LC) = "ERSX" Or _
                        AxisLoadCases.get_Name(LC) = "ERSY" Then

                        AxisLoadCases.Delete(LC)
                    End If

                    LC -= 1

                Loop

                ' The same backward walk removes the four combinations created for the
                ' equivalent-force cases.
                LC = AxisLoadCombinations.Count

                Do While LC <> 0

                    If AxisLoadCombinations.get_Name(LC) = "ERSX+" Or _
                        AxisLoadCombinations.get_Name(LC) = "ERSX-" Or _
                        AxisLoadCombinations.get_Name(LC) = "ERSY+" Or _
                        AxisLoadCombinations.get_Name(LC) = "ERSY-" Then

                        AxisLoadCombinations.Delete(LC)

                    End If

                    LC -= 1

                Loop

                ' AxisVM stays visible and open, without a close prompt, after the plugin
                ' application exits.
                fAxApp.Visible = AxisVM.ELongBoolean.lbTrue
                fAxApp.CloseOnLastReleased = AxisVM.ELongBoolean.lbFalse
                fAxApp.AskCloseOnLastReleased = AxisVM.ELongBoolean.lbFalse

                Application.Exit()

                Me.askCancelled = True

            End If

        Else

            ' Once confirmed, any later call exits without asking again.
            Application.Exit()

        End If

    End Sub

#End Region

#Region "Form Components"

#End Region

End Class
