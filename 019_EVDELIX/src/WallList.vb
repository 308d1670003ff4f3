' Lists a model's walls in a grid, opens one design form for each wall, and builds the checked
' walls' results into a printable rich-text report. Shown fills the grid with WallQuantity rows
' and creates one frmBemessung per row, so a row index is also that wall's index in WallForm. It
' also asks once whether capacity design or elastic design applies. Clicking a wall's first cell
' opens its form and sets the form's Tag to the 1-based wall number. The report button only uses
' forms that have such a Tag and whose clCheck cell is ticked. The report is assembled in
' _RichTextBox1 from a cover sheet plus one appended template per wall, with placeholders filled
' by SearchAndReplace and tables and diagrams pasted as images through the clipboard, and is then
' previewed and printed page by page.
Option Explicit On
Imports AxisVM
Imports Welravik.Apps.Core
Imports System.Reflection
Imports System.ComponentModel


Public Class WallList

    'Deklarationen für die Druckfunktion
    Private WallForm As List(Of frmBemessung) = New List(Of frmBemessung)
    ''' <summary>
    ''' Language suffix, such as "_DE" or "_FR", that is appended to every resource key this form
    ''' looks up. It also selects which RTF templates LoadRTF and LoadRTFDeckblatt use.
    ''' </summary>
    Private ResourceEnding As String
    ''' <summary>
    ''' Character position in _RichTextBox1 where the next printed page starts. BeginPrint resets it
    ''' and PrintPage advances it.
    ''' </summary>
    Private checkPrint As Integer

    ''' <summary>
    ''' Each time this list is activated, the AxisVM application window is hidden and the list is
    ''' brought to the front. Load and Shown make the window visible again.
    ''' </summary>
    Private Sub WallList_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        AxisApp.Visible = ELongBoolean.lbFalse
        Me.Focus()
        Me.BringToFront()
    End Sub

    Private Sub WallList_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub
    ''' <summary>
    ''' Does the same as the Activated handler when the form receives focus, so the AxisVM window
    ''' stays hidden behind the list.
    ''' </summary>
    Private Sub WallList_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus

        AxisApp.Visible = ELongBoolean.lbFalse
        Me.BringToFront()

    End Sub

    Private Declare Auto Function BitBlt Lib "gdi32.dll" (ByVal pHdc As IntPtr, ByVal iX As Integer, ByVal iY As Integer, ByVal iWidth As Integer, ByVal iHeight As Integer, ByVal pHdcSource As IntPtr, ByVal iXSource As Integer, ByVal iYSource As Integer, ByVal dw As Integer) As Boolean

    ''' <summary>
    ''' Appends one wall's report template to the end of _RichTextBox1. The template depends on
    ''' bolEVDELIX and the language suffix. For any suffix other than "_DE" or "_FR", no template is
    ''' loaded and the still empty _RichTextBox2 is appended. Pass True when the wall has a
    ''' foundation design.
    ''' </summary>
    Public Function LoadRTF(ByVal WallParamFormblWandfundationBem As Boolean)
        If bolEVDELIX Then
            If ResourceEnding = "_DE" Then _RichTextBox2.Rtf = My.Resources.Bericht_EVDELIX
            If ResourceEnding = "_FR" Then _RichTextBox2.Rtf = My.Resources.Bericht_EVDELIX_FRA
        Else
            If ResourceEnding = "_DE" Then _RichTextBox2.Rtf = My.Resources.Bericht_Elastisch
            If ResourceEnding = "_FR" Then _RichTextBox2.Rtf = My.Resources.Bericht_Elastisch_FRA
        End If


        Dim searchText As String
        Dim point As Integer
        ' Without a foundation design, everything from the <WANDFUNDATION> marker to the end of
        ' the template is deleted, and <WFMELDUNG> becomes the localized "no foundation" text.
        ' With a foundation design, only the marker itself is removed and <WFMELDUNG> is blanked.
        If WallParamFormblWandfundationBem = False Then
            'Es gibt keine Bemessung
            searchText = "<WANDFUNDATION>"
            point = _RichTextBox2.Find(searchText)
            If (point > -1) Then
                _RichTextBox2.Select(point, _RichTextBox2.Text.Length - point)
                _RichTextBox2.SelectedText = String.Empty
            End If
            SearchAndReplace(_RichTextBox2, "<WFMELDUNG>", My.Resources.ResourceManager.GetString("txtFundationLeer" & ResourceEnding))
        Else
            searchText = "<WANDFUNDATION>"
            point = _RichTextBox2.Find(searchText)
            If (point > -1) Then
                _RichTextBox2.Select(point, searchText.Length)
                _RichTextBox2.SelectedRtf = String.Empty
            End If
            SearchAndReplace(_RichTextBox2, "<WFMELDUNG>", "")
        End If

        ' An empty selection at the very end of _RichTextBox1 means the SelectedRtf assignment
        ' below inserts the template after everything already in the report instead of replacing
        ' it.
        _RichTextBox1.SelectionStart = _RichTextBox1.Text.Length
        _RichTextBox1.SelectionLength = 0

        _RichTextBox2.SelectAll()
        _RichTextBox1.SelectedRtf = _RichTextBox2.SelectedRtf

        ' The staging box is emptied so the next call starts from a fresh template.
        Me._RichTextBox2.Rtf = ""

        Return Nothing
    End Function

    ''' <summary>
    ''' Replaces the whole content of _RichTextBox1 with the cover sheet for the current language,
    ''' so it has to run before any wall template is appended. For any other suffix the box keeps
    ''' its content, which btn_Bericht_Click has already cleared.
    ''' </summary>
    Public Sub LoadRTFDeckblatt()
        If ResourceEnding = "_DE" Then _RichTextBox1.Rtf = My.Resources.Bericht_Deckblatt
        If ResourceEnding = "_FR" Then _RichTextBox1.Rtf = My.Resources.Bericht_Deckblatt_FRA

    End Sub

    Private Sub WallList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any error while setting the icon or showing AxisVM is reported in a message box, and
        ' loading continues without raising the error.
        On Error GoTo errhandler

        'define Icon
        Me.Icon = My.Resources.EVDELIX1

        'Make sure AxisVM is visible
        AxisApp.Visible = ELongBoolean.lbTrue

        Exit Sub

        'Error handler
errhandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf _
                 & "" & Err.Source & vbCrLf _
                  & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Sub
    ''' <summary>
    ''' Shown, LoadTexts_Mask2 and every report step read ResourceEnding, so this must be called
    ''' before the form is shown. The value is also passed to each design form when that form is
    ''' created.
    ''' </summary>
    Public Sub SetLanguage(_resEnding As String)


        ResourceEnding = _resEnding

    End Sub
    Private Sub WallList_QueryAccessibilityHelp(sender As Object, e As QueryAccessibilityHelpEventArgs) Handles Me.QueryAccessibilityHelp

    End Sub

    Private Sub WallList_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Captions are applied before the rows are added, so the row labels below use the same
        ' suffix as the headers.
        LoadTexts_Mask2()

        'Tabelle füllen
        dgWall.Rows.Add(WallQuantity)

        Dim rowLoop As DataGridViewRow

        ' One frmBemessung is created per grid row, in row order, which keeps WallForm(i) paired
        ' with row i for the lifetime of the list. Each form gets the same language suffix.
        For Each rowLoop In dgWall.Rows

            'Wandnummer eintragen
            dgWall.Item(0, rowLoop.Index).Value = My.Resources.ResourceManager.GetString("txtWand" & ResourceEnding) & " " & rowLoop.Index + 1
            WallForm.Add(New frmBemessung)

            WallForm(WallForm.Count - 1).SetLanguage(ResourceEnding)

        Next


        ' Index 0 of WallImages is the image shown before any row is hovered. Row images start at
        ' index 1, as the mouse handlers below show.
        PictureBox1.BackgroundImage = WallImages(0)

        Dim myresult As MsgBoxResult

        ' Yes selects capacity design (bolEVDELIX = True) and No selects elastic design. The choice
        ' holds for every wall and picks the report template in LoadRTF.
        myresult = MsgBox(My.Resources.ResourceManager.GetString("txtKAPanw" & ResourceEnding) & vbCrLf & My.Resources.ResourceManager.GetString("txtELABem" & ResourceEnding), vbYesNo)

        If myresult = MsgBoxResult.Yes Then
            bolEVDELIX = True
        Else
            bolEVDELIX = False

        End If

        Me.Opacity = 100
        ' In elastic mode the capacity column (index 1) is greyed out, shows a grey background
        ' image, and is made read-only for every row, so its content cannot be clicked.
        If bolEVDELIX = False Then

            For Each rowLoop In dgWall.Rows

                'Spalte Plastisch ausblenden

                dgWall.Item(1, rowLoop.Index).Style.ForeColor = Color.LightGray
                dgWall.Item(1, rowLoop.Index).Style.BackColor = Color.LightGray
                dgWall.Item(1, rowLoop.Index).Value = My.Resources.Bild_Grau_Hintergrung
                dgWall.Item(1, rowLoop.Index).ReadOnly = True

            Next
        End If


        AxisApp.Visible = ELongBoolean.lbTrue

    End Sub

    ''' <summary>
    ''' Looks up each caption as resource key plus suffix. For example, "txtWand" with "_FR" reads
    ''' "txtWand_FR". A missing key yields Nothing from ResourceManager.GetString, which leaves an
    ''' empty caption.
    ''' </summary>
    Public Sub LoadTexts_Mask2()

        Dim myLanguage As String = ResourceEnding
        With My.Resources.ResourceManager

            Me.Text = .GetString("txtListeWand" & myLanguage)

            'Schaltflächenbeschriftungen
            btn_Bericht.Text = .GetString("btnBericht" & myLanguage)

            'DataGrid Spaltenüberschriften (nach Index)
            dgWall.Columns("clWallNumer").HeaderText = .GetString("txtWand" & myLanguage)
            dgWall.Columns("clPlastic").HeaderText = .GetString("dgPlastisch" & myLanguage)
            dgWall.Columns("clElastic").HeaderText = .GetString("dgElastisch" & myLanguage)
            dgWall.Columns("clFoundation").HeaderText = .GetString("dgWandfundation" & myLanguage)
            dgWall.Columns("clCheck").HeaderText = .GetString("dgBericht" & myLanguage)


        End With


    End Sub


    ''' <summary>
    ''' Only a click in the wall-number column opens a wall. The same frmBemessung instance is
    ''' reused on every click, so it keeps its inputs and results between openings.
    ''' </summary>
    Private Sub dgWalls_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles dgWall.CellContentClick

        On Error GoTo errhandler

        If e.ColumnIndex = 0 Then

            'Show form for selected wall
            Cursor.Current = Cursors.WaitCursor
            ' Pending window messages are processed between the two wait-cursor assignments before
            ' the design form is shown.
            Application.DoEvents()
            Cursor.Current = Cursors.WaitCursor

            WallForm(e.RowIndex).Text = My.Resources.ResourceManager.GetString("txtBemWand" & ResourceEnding) _
            & " " & e.RowIndex + 1
            ' The Tag is the 1-based wall number, for example row 2 gives Tag 3. btn_Bericht_Click
            ' turns it back into a row index with Tag - 1 and skips forms whose Tag was never set.
            WallForm(e.RowIndex).Tag = e.RowIndex + 1

            ' The form is shown without blocking and owned by this list, so it stays above the
            ' list.
            WallForm(e.RowIndex).Show(Me)

            Cursor.Current = Cursors.Default
        End If
        Exit Sub
errhandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf _
                 & "" & Err.Source & vbCrLf _
                  & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)

    End Sub

    Private Sub btn_Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Info window showing release notes 
        AppInfo.ShowInfo(Me,
                         My.Resources.ResourceManager.GetString("txtTitel" & ResourceEnding),
                         Assembly.GetExecutingAssembly().GetName.Version.ToString(),
                         My.Resources.ReleaseNotes,
                         AxisApp.FullExePath,
                         False)

        Exit Sub


    End Sub

    ''' <summary>
    ''' Resetting to 0 makes every print job, including the preview pass and the real print, start
    ''' from the first character.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) _
        Handles PrintDocument1.BeginPrint

        checkPrint = 0

    End Sub
    ''' <summary>
    ''' Flattens a control tree depth-first: each control is followed by all of its descendants
    ''' before its next sibling. The result can be empty for a control without children.
    ''' </summary>
    Function GetAllControls(ByVal ctrls As IList) As List(Of Control)
        Dim ctrlEx As New List(Of Control)
        For Each ctrl As Control In ctrls
            ctrlEx.Add(ctrl)
            Dim cc As List(Of Control) = GetAllControls(ctrl.Controls)
            ctrlEx.AddRange(cc)
        Next
        Return ctrlEx
    End Function
    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' The RichTextBoxPrintCtrl prints from checkPrint to the end and returns the position
        ' where output stopped. That position becomes the start of the next page.
        checkPrint = _RichTextBox1.Print(checkPrint, _RichTextBox1.TextLength, e)

        ' More pages are requested until the returned position reaches the text length. For
        ' example, 5000 characters printed as 2100 and then 4300 need a third page.
        If checkPrint < _RichTextBox1.TextLength Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

    End Sub
    ''' <summary>
    ''' Renders one design step's table from a wall form's grid as a bitmap. Step 7, 8 or 9 picks
    ''' the visible columns. Any other step shows an error text and returns Nothing. The numeric
    ''' labels in this method are what Err.Erl reports in the error message. The grid is changed
    ''' temporarily: undocked, resized and stripped of scrollbars. It is restored at the end to Dock
    ''' Bottom, 964 by 326, with both scrollbars and every column except clSecID1 and clSecID2
    ''' visible.
    ''' </summary>
    Function ConvertDG2BMP(dg As DataGridView, intSelSchritt As Integer) As Bitmap

        On Error GoTo errhandler

1:      'Erstelle Image von DataGrid
        'Tabelle konfigurieren
2:
        Dim _ShowCols() As String

        If intSelSchritt = 7 Then
            _ShowCols = {"clGeschoss", "clMd", "clNd", "clAnzRand", "clDRand", "clSRand",
                     "clDinnen", "clSInnen", "clx", "clMplusd", "clMrd"}

            dg.Width = 600
3:
        ElseIf intSelSchritt = 8 Then
            _ShowCols = {"clGeschoss", "clZ", "clMd", "clVd", "clDQBew", "clSQBew",
                    "clDIag", "clVplusd", "clVrds", "clVrdc"}
            dg.Width = 550
4:
        ElseIf intSelSchritt = 9 Then
            _ShowCols = {"clGeschoss", "clDRand", "clDBBew", "clSBBew"}

            dg.Width = 180
5:
        Else
            MsgBox(My.Resources.ResourceManager.GetString("txtFehlerSchritt" & ResourceEnding))
            Return Nothing

        End If
10:
        ' Anzeigde Spalten definieren
        dg.Dock = DockStyle.None

7:
        ' Only the columns named for the chosen step stay visible. Every other column, including
        ' any the restore loop later shows, is hidden for the capture.
        For Each clmD As DataGridViewColumn In dg.Columns
            'Alle Spalten ausblenden
8:
            If _ShowCols.Contains(clmD.Name) Then
                clmD.Visible = True
            Else
                clmD.Visible = False
            End If
9:
        Next

        Dim row As DataGridViewRow
        ' Every row is made visible so the image contains the whole table, not only the rows that
        ' were shown before.
        For Each row In dg.Rows
            row.Visible = True
        Next

111:    dg.ScrollBars = ScrollBars.None

11:     dg.Height = dg.Rows.GetRowsHeight(DataGridViewElementStates.None) + dg.ColumnHeadersHeight
113:    dg.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
114:    dg.Width = dg.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) + dg.RowHeadersWidth
        ' The selection is cleared so no highlighted cell appears in the image.
        dg.ClearSelection()

12:     Dim originalImage As New Bitmap(dg.Width, dg.Height)
121:    originalImage.SetResolution(300.0!, 300.0!)
13:     Dim sourceRectangle As New Rectangle(0, 0, dg.Width, dg.Height)
14:     dg.DrawToBitmap(originalImage, sourceRectangle)

141:    Dim cloneRectangle As New Rectangle(dg.RowHeadersWidth + 2, 2, dg.Width - dg.RowHeadersWidth - 2, dg.Height - 2)
15:     Dim ImagePart As Bitmap = originalImage.Clone(cloneRectangle, originalImage.PixelFormat)
        ' The full capture is disposed once the cropped part has been cloned from it. The cropped
        ' copy is disposed after AddBorder has drawn it into a new bitmap, so only the bordered
        ' bitmap is returned to the caller, who must dispose it.
        originalImage.Dispose()
        Dim croppedImage As Bitmap = ImagePart
        ImagePart = AddBorder(croppedImage)
        croppedImage.Dispose()
16:
        ConvertDG2BMP = ImagePart
17:     dg.Dock = DockStyle.Bottom

18:     For Each clmD As DataGridViewColumn In dg.Columns
            'Alle Spalten anzeigen
            If clmD.Name <> "clSecID1" And clmD.Name <> "clSecID2" Then
19:             clmD.Visible = True
            End If
        Next

20:     dg.Width = 964
        dg.Height = 326

21:     dg.ScrollBars = ScrollBars.Both

        Exit Function

errhandler:

        MsgBox("Line " & Err.Erl & "   Source " & Err.Source & "  Number " & Err.Number)

    End Function
    ''' <summary>
    ''' Returns a new 24-bit bitmap two pixels wider and taller than the input, with the input drawn
    ''' at offset (1,1) on a black background, which leaves a one-pixel black frame. For example,
    ''' 557 by 298 becomes 559 by 300. The input is not disposed here.
    ''' </summary>
    Public Function AddBorder(ByVal OriginalImage As Bitmap) As Bitmap


        Dim BorderedImage As New Bitmap(OriginalImage.Width + 2, OriginalImage.Height + 2, Imaging.PixelFormat.Format24bppRgb)
        Dim g As Graphics = Graphics.FromImage(BorderedImage)
        ' add black border to image
        g.Clear(Color.Black)
        g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        g.DrawImage(OriginalImage, 1, 1, OriginalImage.Width, OriginalImage.Height)
        ' The Graphics object is released before the bitmap is returned. The bitmap itself stays
        ' with the caller.
        g.Dispose()
        Return BorderedImage

    End Function
    Private Sub dgWall_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgWall.CellMouseClick

        ' Rows map to WallImages offset by one. Row 0 shows image 1. A header click (RowIndex -1)
        ' shows image 0, the same image set in Shown.
        PictureBox1.BackgroundImage = WallImages(e.RowIndex + 1)

    End Sub

    Private Sub dgWall_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgWall.CellMouseEnter

        ' Hovering uses the same offset as clicking, so moving over the column headers switches
        ' back to image 0.
        PictureBox1.BackgroundImage = WallImages(e.RowIndex + 1)


    End Sub

    Private Sub dgWall_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles dgWall.CellMouseLeave

    End Sub

    ''' <summary>
    ''' Builds and prints the report for every ticked wall whose design form has been opened. It
    ''' checks for ticked rows, counts calculated and uncalculated walls, fills the cover and its
    ''' summary, and asks for a printer. It then appends and fills one template per calculated wall
    ''' and previews before printing. Any error is shown in a message box and the report is
    ''' abandoned at that point.
    ''' </summary>
    Private Sub btn_Bericht_Click(sender As Object, e As EventArgs) Handles btn_Bericht.Click

        On Error GoTo errhandler

        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.Collect()
1:
        Dim blCheck As Boolean = False
2:      'Check if any Wall has been cheked
        ' The check is on the grid alone, so a ticked wall whose form was never opened still
        ' passes this step but is skipped later.
        For Each row As DataGridViewRow In dgWall.Rows
            'Check each row if box has been checked and start calculation
            If row.Cells("clCheck").Value = True Then
3:              blCheck = True
            End If
4:
        Next

5:      If blCheck = False Then
            MsgBox(My.Resources.ResourceManager.GetString("txtKeineWand" & ResourceEnding))
            Exit Sub
        End If
        'Erst Denkblatt einfügen, dann Wandinformationen laden

7:      _RichTextBox1.Rtf = ""
8:      _RichTextBox2.Rtf = ""
9:      PrintDocument1.DocumentName = _
        My.Resources.ResourceManager.GetString("dgBericht" & ResourceEnding)

        'Fragen nach Wänden, welche noch nicht bemessen wurden
10:     Dim i As Integer = 0
11:     Dim intCalcWalls As Integer = 0
        Dim intNotCalcWall As Integer = 0
12:     For Each fr As frmBemessung In WallForm

            ' Forms without a Tag were never opened, so their walls are counted neither as
            ' calculated nor as uncalculated.
            If String.IsNullOrEmpty(fr.Tag) = False Then
                If dgWall.Item("clCheck", fr.Tag - 1).Value = True Then
                    If fr.bolCalculationDone = True Then
                        intCalcWalls = intCalcWalls + 1
                    Else
                        intNotCalcWall = intNotCalcWall + 1
                    End If
                End If
            End If
        Next

13:     If intNotCalcWall > 0 Then
            ' With a mix of calculated and uncalculated walls, the user may continue, and only
            ' calculated walls are reported. With only uncalculated walls, the report is refused.
            ' If no ticked wall was ever opened, both counts are 0 and the report continues with
            ' just the cover sheet.
            If intCalcWalls > 0 Then
                Dim myresult As MsgBoxResult
                myresult = MsgBox(My.Resources.ResourceManager.GetString("txtBerichtMeldung1" & ResourceEnding), vbYesNo)
                If myresult = MsgBoxResult.No Then Exit Sub
14:
            ElseIf intCalcWalls = 0 Then
                MsgBox(My.Resources.ResourceManager.GetString("txtBerichtMeldung2" & ResourceEnding))
                Exit Sub
            End If
15:
        End If

16:     LoadRTFDeckblatt()

17:     Dim blWallSummary As String = ""
18:     'Load wall information and save to report
        ' Builds one summary line per ticked and opened wall, for example "Wand 3 - " followed by
        ' the "not fulfilled" text. A wall counts as not fulfilled if any of its elastic, plastic
        ' or foundation checks is False. Uncalculated walls are listed too.
        For Each fr As frmBemessung In WallForm

            If String.IsNullOrEmpty(fr.Tag) = False Then


                If dgWall.Item("clCheck", fr.Tag - 1).Value = True Then

                    If fr.blElVerified = False Or fr.blPlVerified = False Or fr.blFundVerified = False Then
                        blWallSummary = blWallSummary & My.Resources.ResourceManager.GetString("txtWand" & ResourceEnding) & " " & fr.Tag & " - " & My.Resources.ResourceManager.GetString("txtNichtErfullt" & ResourceEnding) & vbCrLf
                    Else
                        blWallSummary = blWallSummary & My.Resources.ResourceManager.GetString("txtWand" & ResourceEnding) & " " & fr.Tag & " - " & My.Resources.ResourceManager.GetString("txtErfullt" & ResourceEnding) & vbCrLf

                    End If

                End If
            End If
        Next

19:     SearchAndReplace(_RichTextBox1, "<WANDZUSAMMENFASSUNG>", blWallSummary)

        'Print options
20:
21:
22:     Dim f As Form = Me.PrintPreviewDialog1
23:     f.Width = 600
        f.Height = 400
24:     f.WindowState = FormWindowState.Maximized
25:     Dim result As DialogResult = PrintDialog1.ShowDialog()
        ' The cover and summary are already in _RichTextBox1 at this point. Cancelling the printer
        ' dialog skips the wall pages and the preview.
        If result = DialogResult.OK Then


            For Each fr As frmBemessung In WallForm

                If String.IsNullOrEmpty(fr.Tag) = False Then


                    If dgWall.Item("clCheck", fr.Tag - 1).Value = True Then
                        If fr.bolCalculationDone = True Then
                            ' Each wall's template is appended and then filled before the next
                            ' wall is appended. SearchAndReplace works on the whole report, so
                            ' only the newest template still contains placeholders. If the order
                            ' were changed, later walls would receive the first wall's values.
                            LoadRTF(fr.blWandfundationBem)
                            'Replace commands with wall information
                            Dim todayDate As Date = Date.Today

                            If bolEVDELIX Then
                                SearchAndReplace(_RichTextBox1, "<EVDELIX>", My.Resources.ResourceManager.GetString("txtBerEVDELIX" & ResourceEnding))
                            Else
                                SearchAndReplace(_RichTextBox1, "<EVDELIX>", My.Resources.ResourceManager.GetString("txtBerELA" & ResourceEnding))
                            End If
26:
                            SearchAndReplace(_RichTextBox1, "<MODELL>", fr.reportvaluestosendMODELL)
                            SearchAndReplace(_RichTextBox1, "<AUTOR>", Autor)
                            SearchAndReplace(_RichTextBox1, "<DATUM>", todayDate.ToString("d"))
                            SearchAndReplace(_RichTextBox1, "<WAND X>", fr.reportvaluestosendWAND_X)
27:
                            SearchAndReplace(_RichTextBox1, "<BEREICHE>", fr.reportvaluestosendBEREICHE)
                            SearchAndReplace(_RichTextBox1, "<PARAMETER>", fr.reportvaluestosendPARAMETER)
                            SearchAndReplace(_RichTextBox1, "<LW>", fr.reportvaluestosendLW)
28:
                            SearchAndReplace(_RichTextBox1, "<HW>", fr.reportvaluestosendHW)
                            SearchAndReplace(_RichTextBox1, "<HWLW>", fr.reportvaluestosendHWLW)
                            SearchAndReplace(_RichTextBox1, "<SCHLANKHEIT>", fr.reportvaluestosendSCHLANKHEIT)
                            SearchAndReplace(_RichTextBox1, "<HW_6>", fr.reportvaluestosendHW_6)
                            SearchAndReplace(_RichTextBox1, "<HPL>", fr.reportvaluestosendHPL)
                            SearchAndReplace(_RichTextBox1, "<HPL_CALC>", fr.reportvaluestosendHPL_CALC)
29:
                            SearchAndReplace(_RichTextBox1, "<HS>", fr.reportvaluestosendHS)
                            SearchAndReplace(_RichTextBox1, "<HW_9>", fr.reportvaluestosendHW_9)
                            SearchAndReplace(_RichTextBox1, "<2LW_3>", fr.reportvaluestosendLW_3)
                            SearchAndReplace(_RichTextBox1, "<ABMINDERUNG>", fr.reportvaluestosendABMINDERUNG)
                            SearchAndReplace(_RichTextBox1, "<ND>", fr.reportvaluestosendND)
31:
                            SearchAndReplace(_RichTextBox1, "<MD>", fr.reportvaluestosendMD)
                            SearchAndReplace(_RichTextBox1, "<VD>", fr.reportvaluestosendVD)
                            SearchAndReplace(_RichTextBox1, "<RBG>", fr.reportvaluestosendRBG)
                            SearchAndReplace(_RichTextBox1, "<SBG>", fr.reportvaluestosendSBG)
                            SearchAndReplace(_RichTextBox1, "<TBG>", fr.reportvaluestosendTBG)
                            SearchAndReplace(_RichTextBox1, "<RANDBEWEHRUNG>", fr.reportvaluestosendRANDBEWEHRUNG)
32:
                            SearchAndReplace(_RichTextBox1, "<RANDGRUNDE>", fr.reportvaluestosendRANDGRUNDE)
                            SearchAndReplace(_RichTextBox1, "<STEGGRUNDE>", fr.reportvaluestosendSTEGGRUNDE)
                            SearchAndReplace(_RichTextBox1, "<STEGBEWEHRUNG>", fr.reportvaluestosendSTEGBEWEHRUNG)
                            SearchAndReplace(_RichTextBox1, "<TOTALEBEWEHRUNG>", fr.reportvaluestosendTOTALEBEWEHRUNG)
33:
                            SearchAndReplace(_RichTextBox1, "<CNOM>", fr.reportvaluestosendCNOM)
                            SearchAndReplace(_RichTextBox1, "<TCS>", fr.reportvaluestosendTCS)
                            SearchAndReplace(_RichTextBox1, "<T1S>", fr.reportvaluestosendT1S)
                            SearchAndReplace(_RichTextBox1, "<Q>", fr.reportvaluestosendQ)
                            SearchAndReplace(_RichTextBox1, "<QHINWEIS>", fr.reportvaluestosendQHINWEIS)
34:
                            SearchAndReplace(_RichTextBox1, "<DUKTILITAET>", fr.reportvaluestosendDUKTILITAET)
                            SearchAndReplace(_RichTextBox1, "<NR>", fr.reportvaluestosendNR)
                            SearchAndReplace(_RichTextBox1, "<DR>", fr.reportvaluestosendDR)
                            SearchAndReplace(_RichTextBox1, "<SR>", fr.reportvaluestosendSR)
                            SearchAndReplace(_RichTextBox1, "<DS>", fr.reportvaluestosendDS)
                            SearchAndReplace(_RichTextBox1, "<SS>", fr.reportvaluestosendSS)
                            SearchAndReplace(_RichTextBox1, "<X>", fr.reportvaluestosendX)
                            SearchAndReplace(_RichTextBox1, "<4BW>", fr.reportvaluestosendBW4)
                            SearchAndReplace(_RichTextBox1, "<DRUCKZONE>", fr.reportvaluestosendDRUCKZONE)
                            SearchAndReplace(_RichTextBox1, "<T1>", fr.reportvaluestosendT1)
35:
                            SearchAndReplace(_RichTextBox1, "<T2>", fr.reportvaluestosendT2)
                            SearchAndReplace(_RichTextBox1, "<CA>", fr.reportvaluestosendCA)
                            SearchAndReplace(_RichTextBox1, "<CB>", fr.reportvaluestosendCB)
36:
                            SearchAndReplace(_RichTextBox1, "<N>", fr.reportvaluestosendN)
                            SearchAndReplace(_RichTextBox1, "<DIFFERENZ>", fr.reportvaluestosendDIFFERENZ)
                            SearchAndReplace(_RichTextBox1, "<MRD>", fr.reportvaluestosendMRD)
37:
                            SearchAndReplace(_RichTextBox1, "<MRDHINWEIS>", fr.reportvaluestosendMRDHINWEIS)
                            SearchAndReplace(_RichTextBox1, "<FSKFAKTOR>", fr.reportvaluestosendFSKFAKTOR)
                            SearchAndReplace(_RichTextBox1, "<1FSK>", fr.reportvaluestosendFSK1)
                            SearchAndReplace(_RichTextBox1, "<FSK>", fr.reportvaluestosendFSK)
                            SearchAndReplace(_RichTextBox1, "<FSD>", fr.reportvaluestosendFSD)
                            SearchAndReplace(_RichTextBox1, "<FCD>", fr.reportvaluestosendFCD)
                            SearchAndReplace(_RichTextBox1, "<1FSK>", fr.reportvaluestosendFSK1)
                            SearchAndReplace(_RichTextBox1, "<FCM>", fr.reportvaluestosendFCM)
                            SearchAndReplace(_RichTextBox1, "<X_MAX>", fr.reportvaluestosendX_MAX)
                            SearchAndReplace(_RichTextBox1, "<T1_M>", fr.reportvaluestosendT1_M)
38:
                            SearchAndReplace(_RichTextBox1, "<T2_M>", fr.reportvaluestosendT2_M)
                            SearchAndReplace(_RichTextBox1, "<CA_M>", fr.reportvaluestosendCA_M)
                            SearchAndReplace(_RichTextBox1, "<CB_M>", fr.reportvaluestosendCB_M)
                            SearchAndReplace(_RichTextBox1, "<N_M>", fr.reportvaluestosendN_M)
                            SearchAndReplace(_RichTextBox1, "<DIFFERENZ_M>", fr.reportvaluestosendDIFFERENZ_M)
39:
                            SearchAndReplace(_RichTextBox1, "<MPLUSRD>", fr.reportvaluestosendMPLUSRD)
                            SearchAndReplace(_RichTextBox1, "<BWMIN>", fr.reportvaluestosendBWMIN)
                            SearchAndReplace(_RichTextBox1, "<KRUMMUNGSDUKTILITAT>", fr.reportvaluestosendKRUMMUNGSDUKTILITAT)
                            SearchAndReplace(_RichTextBox1, "<LCMIN>", fr.reportvaluestosendLCMIN)
                            SearchAndReplace(_RichTextBox1, "<LCMAX>", fr.reportvaluestosendLCMAX)
                            SearchAndReplace(_RichTextBox1, "<LC>", fr.reportvaluestosendLC)
                            SearchAndReplace(_RichTextBox1, "<STABILISIERUNG>", fr.reportvaluestosendSTABILISIERUNG)
                            SearchAndReplace(_RichTextBox1, "<BW0MIN>", fr.reportvaluestosendBW0MIN)
40:
                            SearchAndReplace(_RichTextBox1, "<BW0>", fr.reportvaluestosendBW0)
                            SearchAndReplace(_RichTextBox1, "<BW0OK>", fr.reportvaluestosendBW0OK)
                            SearchAndReplace(_RichTextBox1, "<BW01000>", fr.reportvaluestosendBW01000)
                            SearchAndReplace(_RichTextBox1, "<BW>", fr.reportvaluestosendBW)
                            SearchAndReplace(_RichTextBox1, "<BW1000>", fr.reportvaluestosendBW1000)
                            SearchAndReplace(_RichTextBox1, "<SBGMIN>", fr.reportvaluestosendSBGMIN)
                            SearchAndReplace(_RichTextBox1, "<DBGMIN>", fr.reportvaluestosendDBGMIN)
                            SearchAndReplace(_RichTextBox1, "<WWD>", fr.reportvaluestosendWWD)
41:
                            SearchAndReplace(_RichTextBox1, "<WCMIN>", fr.reportvaluestosendWCMIN)
                            SearchAndReplace(_RichTextBox1, "<ASWMIN>", fr.reportvaluestosendASWMIN)
                            SearchAndReplace(_RichTextBox1, "<ALPHAN>", fr.reportvaluestosendALPHAN)
                            SearchAndReplace(_RichTextBox1, "<ALPHAS>", fr.reportvaluestosendALPHAS)
                            SearchAndReplace(_RichTextBox1, "<MUUU>", fr.reportvaluestosendMUUU)
                            SearchAndReplace(_RichTextBox1, "<AC>", fr.reportvaluestosendAC)
                            SearchAndReplace(_RichTextBox1, "<WV>", fr.reportvaluestosendWV)
                            SearchAndReplace(_RichTextBox1, "<DH>", fr.reportvaluestosendDH)
                            SearchAndReplace(_RichTextBox1, "<SH>", fr.reportvaluestosendSH)
42:
                            SearchAndReplace(_RichTextBox1, "<WWDIO>", fr.reportvaluestosendWWDIO)
                            SearchAndReplace(_RichTextBox1, "<WWDMELDUNG>", fr.reportvaluestosendWWDMELDUNG)
                            SearchAndReplace(_RichTextBox1, "<VBUGEL>", fr.reportvaluestosendVBUGEL)
                            SearchAndReplace(_RichTextBox1, "<VBETON>", fr.reportvaluestosendVBETON)
                            SearchAndReplace(_RichTextBox1, "<HALTERUNG>", fr.reportvaluestosendHALTERUNG)
                            SearchAndReplace(_RichTextBox1, "<UMSCHNUR>", fr.reportvaluestosendUMSCHNUR)
                            SearchAndReplace(_RichTextBox1, "<UMSCHNURD>", fr.reportvaluestosendUMSCHNURD)
                            SearchAndReplace(_RichTextBox1, "<UMSCHNURT>", fr.reportvaluestosendUMSCHNURT)
                            SearchAndReplace(_RichTextBox1, "<VPLUSD>", fr.reportvaluestosendVPLUSD)
                            SearchAndReplace(_RichTextBox1, "<EPSILON>", fr.reportvaluestosendEPSILON)
                            SearchAndReplace(_RichTextBox1, "<KAPPA>", fr.reportvaluestosendKAPPA)
43:
                            SearchAndReplace(_RichTextBox1, "<KCANGEPASST>", fr.reportvaluestosendKCANGEPASST)
                            SearchAndReplace(_RichTextBox1, "<N_G>", fr.reportvaluestosendN_G)
                            SearchAndReplace(_RichTextBox1, "<DV>", fr.reportvaluestosendDV)
                            SearchAndReplace(_RichTextBox1, "<SV>", fr.reportvaluestosendSV)
                            SearchAndReplace(_RichTextBox1, "<DIAG>", fr.reportvaluestosendDIAG)
                            SearchAndReplace(_RichTextBox1, "<SCHRITT6OK>", fr.reportvaluestosendSCHRITT6OK)
                            SearchAndReplace(_RichTextBox1, "<VRDS>", fr.reportvaluestosendVRDS)
                            SearchAndReplace(_RichTextBox1, "<VRDC>", fr.reportvaluestosendVRDC)
                            SearchAndReplace(_RichTextBox1, "<REICHEN>", fr.reportvaluestosendREICHEN)
                            SearchAndReplace(_RichTextBox1, "<GESCHOSS>", fr.reportvaluestosendGESCHOSS)
                            SearchAndReplace(_RichTextBox1, "<LWUG>", fr.reportvaluestosendLWUG)
44:
                            SearchAndReplace(_RichTextBox1, "<BWUG>", fr.reportvaluestosendBWUG)
                            SearchAndReplace(_RichTextBox1, "<HUG>", fr.reportvaluestosendHUG)
                            SearchAndReplace(_RichTextBox1, "<NDUG>", fr.reportvaluestosendNDUG)
                            SearchAndReplace(_RichTextBox1, "<VDUG>", fr.reportvaluestosendVDUG)
                            SearchAndReplace(_RichTextBox1, "<VPLUSDUG>", fr.reportvaluestosendVPLUSDUG)
                            SearchAndReplace(_RichTextBox1, "<MDUG>", fr.reportvaluestosendMDUG)
                            SearchAndReplace(_RichTextBox1, "<MPLUSRD>", fr.reportvaluestosendMPLUSRD)
                            SearchAndReplace(_RichTextBox1, "<WANDEINSP>", fr.reportvaluestosendWANDEINSP)
                            SearchAndReplace(_RichTextBox1, "<MO>", fr.reportvaluestosendMO)
45:
                            SearchAndReplace(_RichTextBox1, "<MU>", fr.reportvaluestosendMU)
                            SearchAndReplace(_RichTextBox1, "<VUG>", fr.reportvaluestosendVUG)
                            SearchAndReplace(_RichTextBox1, "<DF>", fr.reportvaluestosendDF)
                            SearchAndReplace(_RichTextBox1, "<SF>", fr.reportvaluestosendSF)
                            SearchAndReplace(_RichTextBox1, "<DIAGF>", fr.reportvaluestosendDIAGF)
                            SearchAndReplace(_RichTextBox1, "<VRDSF>", fr.reportvaluestosendVRDSF)
46:
                            SearchAndReplace(_RichTextBox1, "<VRDCF>", fr.reportvaluestosendVRDCF)
                            SearchAndReplace(_RichTextBox1, "<REICHENUG>", fr.reportvaluestosendREICHENUG)
                            SearchAndReplace(_RichTextBox1, "<NRF>", fr.reportvaluestosendNRF)
                            SearchAndReplace(_RichTextBox1, "<DRF>", fr.reportvaluestosendDRF)
                            SearchAndReplace(_RichTextBox1, "<SRF>", fr.reportvaluestosendSRF)
                            SearchAndReplace(_RichTextBox1, "<DWF>", fr.reportvaluestosendDWF)
                            SearchAndReplace(_RichTextBox1, "<SWF>", fr.reportvaluestosendSWF)
47:
                            SearchAndReplace(_RichTextBox1, "<XF>", fr.reportvaluestosendXF)
                            SearchAndReplace(_RichTextBox1, "<SCHRITT7MELDUNGEN>", fr.reportvaluestosendSCHRITT7MELDUNGEN)
                            SearchAndReplace(_RichTextBox1, "<SCHRITT8MELDUNGEN>", fr.reportvaluestosendSCHRITT8MELDUNGEN)
48:
                            SearchAndReplace(_RichTextBox1, "<SCHRITT9MELDUNGEN>", fr.reportvaluestosendSCHRITT9MELDUNGEN)
                            'Paste the datagrids 7-9  
                            Dim dg As New DataGridView
49:
                            ' Steps 7 to 9 match the <SCHRITT7> to <SCHRITT9> markers and the
                            ' three cases in ConvertDG2BMP.
                            Dim i1 As Integer = 7
50:                         For Each ctl As Control In GetAllControls(fr.Controls)
                                ' The last control tagged "DG" in depth-first order is used. If
                                ' the form has none, dg stays the empty grid created above.
                                If ctl.Tag = "DG" Then
                                    dg = CType(ctl, DataGridView)

                                End If
                            Next
51:                         Do Until i1 > 9
52:
                                'Suchen im Document
                                Dim searchText As String = "<SCHRITT" & i1 & ">"
                                ' Find returns the first match in the whole report. Earlier walls'
                                ' markers have already been replaced, so this finds the current
                                ' wall's marker. A template without the marker skips that step.
                                Dim point As Integer = _RichTextBox1.Find(searchText)
                                If (point > -1) Then
                                    _RichTextBox1.Select(point, searchText.Length)

                                    Dim img As Bitmap = ConvertDG2BMP(dg, i1)
53:                                 Clipboard.SetImage(img)
                                    ' Pasting replaces the selected marker with the image. It goes
                                    ' through the system clipboard, so whatever the user had
                                    ' copied is overwritten.
                                    _RichTextBox1.Paste()
                                    img.Dispose()
                                End If
                                i1 = i1 + 1
                            Loop
54:

                            'Paste geometry
                            Dim searchDiagramm As String
                            searchDiagramm = "<DIAGRAMM>"
                            Dim pointDiagramm As Integer = _RichTextBox1.Find(searchDiagramm)
                            If (pointDiagramm > -1) Then
                                ' A missing diagram turns the marker into a single space, so no
                                ' placeholder text stays in the report.
                                If IsNothing(fr.reportvaluestosendDIAGRAMM) = False Then
                                    _RichTextBox1.Select(pointDiagramm, searchDiagramm.Length)
                                    Clipboard.SetImage(fr.reportvaluestosendDIAGRAMM)
55:                                 _RichTextBox1.Paste()
                                Else
                                    SearchAndReplace(_RichTextBox1, "<DIAGRAMM>", " ")
                                End If


                            End If

                            'Paste geometry VD
56:                         searchDiagramm = "<DIAGRAMMVD>"
                            pointDiagramm = _RichTextBox1.Find(searchDiagramm)
                            ' Same handling as the main diagram for the VD diagram: paste it if
                            ' present, otherwise replace every copy of the marker with a space.
                            If (pointDiagramm > -1) And IsNothing(fr.reportvaluestosendDIAGRAMMVD) = False Then
                                _RichTextBox1.Select(pointDiagramm, searchDiagramm.Length)
                                Clipboard.SetImage(fr.reportvaluestosendDIAGRAMMVD)
                                _RichTextBox1.Paste()
                            ElseIf (pointDiagramm > -1) Then
                                SearchAndReplace(_RichTextBox1, searchDiagramm, " ")
                            End If

                            'Paste geometry ND
57:                         searchDiagramm = "<DIAGRAMMND>"
                            pointDiagramm = _RichTextBox1.Find(searchDiagramm)
                            ' ND diagram: pasted if present, otherwise the marker becomes a space.
                            If (pointDiagramm > -1) And IsNothing(fr.reportvaluestosendDIAGRAMMND) = False Then
                                _RichTextBox1.Select(pointDiagramm, searchDiagramm.Length)
                                Clipboard.SetImage(fr.reportvaluestosendDIAGRAMMND)
58:                             _RichTextBox1.Paste()
                            ElseIf (pointDiagramm > -1) Then
                                SearchAndReplace(_RichTextBox1, searchDiagramm, " ")
                            End If

                            'Paste geometry MD
59:                         searchDiagramm = "<DIAGRAMMMD>"
                            pointDiagramm = _RichTextBox1.Find(searchDiagramm)
                            ' MD diagram: pasted if present, otherwise the marker becomes a space.
                            If (pointDiagramm > -1) And IsNothing(fr.reportvaluestosendDIAGRAMMMD) = False Then
                                _RichTextBox1.Select(pointDiagramm, searchDiagramm.Length)
                                Clipboard.SetImage(fr.reportvaluestosendDIAGRAMMMD)
                                _RichTextBox1.Paste()
                            ElseIf (pointDiagramm > -1) Then
                                SearchAndReplace(_RichTextBox1, searchDiagramm, " ")
                            End If

                        End If
                    End If
                End If
            Next

63:         Dim result1 As DialogResult = Me.PrintPreviewDialog1.ShowDialog()

            ' The preview runs a full print pass, and BeginPrint resets the position so the real
            ' print started here starts again from page one.
            If result1 = DialogResult.OK Then
                PrintDocument1.Print()


            End If


        End If
        Exit Sub
errhandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf _
                 & "" & Err.Source & vbCrLf _
                  & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Sub
    ''' <summary>
    ''' Replaces every occurrence of TextToSearch in the box, one at a time. i1 starts at 0, so the
    ''' loop runs at least once, and it ends when Find returns -1. If TextToInsert is empty or
    ''' Nothing, the marker is removed, because Nothing = "" is True in Visual Basic. On error it
    ''' shows the error, the current selection and both arguments, then returns.
    ''' </summary>
    Function SearchAndReplace(RTFFIle As RichTextBoxPrintCtrl.RichTextBoxPrintCtrl, TextToSearch As String, TextToInsert As String)
        On Error GoTo errhandler
        Dim i1 As Integer
        Do Until i1 < 0
1:          i1 = RTFFIle.Find(TextToSearch)

            If (i1 > -1) Then
2:              RTFFIle.Select(i1, TextToSearch.Length)
                If Not TextToInsert = "" Then
3:                  RTFFIle.SelectedText = TextToInsert
                Else
                    RTFFIle.SelectedText = String.Empty
                End If

            End If
        Loop
        Exit Function
errhandler:
        MsgBox("Error: " & Err.Number & vbCrLf & "Description: " & Err.Description & vbCrLf & "Error Line: " & Err.Erl & vbCrLf _
                 & "" & Err.Source & vbCrLf _
                  & vbCrLf & System.Reflection.MethodBase.GetCurrentMethod().Name)
        MsgBox(RTFFIle.SelectedText & vbCrLf & RTFFIle.SelectedRtf)
        MsgBox(TextToSearch & vbCrLf & TextToInsert)
    End Function

    Private Sub WallList_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing

    End Sub

    Private Sub WallList_Closed(sender As Object, e As EventArgs) Handles Me.Closed

    End Sub
End Class
