' Collects the settings for a vibration analysis in a localized dialog and runs it through the
' AxisVM calculation object. The caller sets ResEnd before the form loads; Load then fills every
' caption from the resources and clears the load case tree. A click on a load case stores its
' 1-based number in objnode, which the OK handler needs before it does anything. The validating
' handlers keep the numeric boxes convertible, so the OK handler can copy their text into an
' RVibration value. The form hides while the linear or nonlinear vibration runs, then closes with
' OK.
Imports System.Globalization
Imports AxisVM

Public Class VibrationAnalysisForm
    ' objnode = -1 define as globale variable
    Dim objnode As Integer = -1
    ''' <summary>
    ''' Suffix added to every resource key, so one set of keys serves each language. It must be set
    ''' before Load runs, because Load reads it.
    ''' </summary>
    Public ResEnd As String

    ''' <summary>
    ''' Any close while no load case is chosen reports Cancel to the caller, even if another result,
    ''' such as the Abort set by the OK handler, was set before.
    ''' </summary>
    Private Sub VibrationAnalysisForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If objnode = -1 Then
            Me.DialogResult = DialogResult.Cancel
        End If
    End Sub

    Private Sub VibrationAnalysisForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts with every tree node unchecked, which matches objnode = -1 (no load case chosen).
        UnCheckAll(twLoad, Nothing, False)
        Me.Text = My.Resources.ResourceManager.GetString("Eigenschwingung" & ResEnd)
        cbDeckDia.Text = My.Resources.ResourceManager.GetString("cbDeckDia" & ResEnd)
        cbKM.Text = My.Resources.ResourceManager.GetString("cbKM" & ResEnd)
        gbSteif.Text = My.Resources.ResourceManager.GetString("gbSteif" & ResEnd)
        gbDiaph.Text = My.Resources.ResourceManager.GetString("gbDiaph" & ResEnd)
        gbKonvB.Text = My.Resources.ResourceManager.GetString("gbKonvB" & ResEnd)
        gbM.Text = My.Resources.ResourceManager.GetString("gbM" & ResEnd)
        lblAnzahlSchwin.Text = My.Resources.ResourceManager.GetString("lblAnzahlSchwin" & ResEnd)
        lblBM.Text = My.Resources.ResourceManager.GetString("lblBM" & ResEnd)
        lblEVK.Text = My.Resources.ResourceManager.GetString("lblEVK" & ResEnd)
        lblEWK.Text = My.Resources.ResourceManager.GetString("lblEWK" & ResEnd)
        lblMAI.Text = My.Resources.ResourceManager.GetString("lblMAI" & ResEnd)
        lblMM.Text = My.Resources.ResourceManager.GetString("lblMM" & ResEnd)
        rbDiag.Text = My.Resources.ResourceManager.GetString("rbDiag" & ResEnd)
        rbKons.Text = My.Resources.ResourceManager.GetString("rbKons" & ResEnd)
        rbLM.Text = My.Resources.ResourceManager.GetString("rbLM" & ResEnd)
        rbM.Text = My.Resources.ResourceManager.GetString("rbM" & ResEnd)
        rbRedS.Text = My.Resources.ResourceManager.GetString("rbRedS" & ResEnd)
        rbUrsS.Text = My.Resources.ResourceManager.GetString("rbUrsS" & ResEnd)
        cb1Ord.Text = My.Resources.ResourceManager.GetString("cb1Ord" & ResEnd)
        cb2Ord.Text = My.Resources.ResourceManager.GetString("cb2Ord" & ResEnd)
        cbKKML.Text = My.Resources.ResourceManager.GetString("cbKKML" & ResEnd)
        cbEM.Text = My.Resources.ResourceManager.GetString("cbEM" & ResEnd)
        cbKML.Text = My.Resources.ResourceManager.GetString("cbKML" & ResEnd)
        lblBMassen.Text = My.Resources.ResourceManager.GetString("lblBMassen" & ResEnd)
        rbAlleMassen.Text = My.Resources.ResourceManager.GetString("rbAlleMassen" & ResEnd)
        rbUberZ.Text = My.Resources.ResourceManager.GetString("rbUberZ" & ResEnd)
        rbUberGeschoss.Text = My.Resources.ResourceManager.GetString("rbUberGeschoss" & ResEnd)
        btnAbbrechen.Text = My.Resources.ResourceManager.GetString("Abbrechen" & ResEnd)
    End Sub

    ''' <summary>
    ''' Both convergence boxes share this handler. Valid text is normalized, and invalid text is
    ''' reset to that box's own default after a message.
    ''' </summary>
    Private Sub TextBox_ScientificNotation(sender As Object, e As EventArgs) Handles tbEWK.Validating, tbEVK.Validating
        Dim myTextBox As TextBox = sender
        If IsNumeric(myTextBox.Text) Then
            ' The text is rewritten in scientific form in the current culture, which CDbl and the
            ' assignments in btnOK_Click read back. For example, "0.00001" becomes "1E-5" and
            ' "0.0002" becomes "2E-4".
            Dim formattedString As String = CDbl(myTextBox.Text).ToString("0.###E+0", CultureInfo.CurrentCulture)
            myTextBox.Text = formattedString
        Else
            MsgBox(My.Resources.ResourceManager.GetString("msgNum" & ResEnd))
            ' Each box gets its own default: tbEWK gets 1E-10 and tbEVK gets 1E-5.
            If myTextBox Is tbEWK Then
                myTextBox.Text = "1E-10"
            End If
            If myTextBox Is tbEVK Then
                myTextBox.Text = "1E-5"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the iteration count numeric and nonzero. Text that is not a number, and the value 0,
    ''' are both replaced by 1.
    ''' </summary>
    Private Sub tbMAI_validating(sender As Object, e As EventArgs) Handles tbMAI.Validating
        If Not IsNumeric(tbMAI.Text) Then
            MsgBox(My.Resources.ResourceManager.GetString("msgNum" & ResEnd))
            tbMAI.Text = 1
        Else
            If CType(tbMAI.Text, Double) = 0 Then
                tbMAI.Text = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' The load-to-mass mode uses only the concentrated-masses option, so the element-masses box is
    ''' disabled; rbM_CheckedChanged does the reverse.
    ''' </summary>
    Private Sub rbLM_CheckedChanged(sender As Object, e As EventArgs) Handles rbLM.CheckedChanged
        cbEM.Enabled = False
        cbKM.Enabled = True
    End Sub

    Private Sub rbM_CheckedChanged(sender As Object, e As EventArgs) Handles rbM.CheckedChanged
        cbEM.Enabled = True
        cbKM.Enabled = False
    End Sub

    Private Sub btnAbbrechen_Click(sender As Object, e As EventArgs) Handles btnAbbrechen.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim objvib As RVibration

        ' Nothing is sent to the calculation until a load case is chosen. The handler exits and
        ' the dialog stays open for a selection.
        If objnode = -1 Then
            Me.DialogResult = DialogResult.Abort
            MsgBox(My.Resources.ResourceManager.GetString("msgLast" & ResEnd))
            Exit Sub
        End If

        If cbKKML.Checked = True Then
            objvib.ConvertConcentratedMassesToLoads = ELongBoolean.lbTrue
        Else
            objvib.ConvertConcentratedMassesToLoads = ELongBoolean.lbFalse
        End If

        If cbKML.Checked Then
            objvib.ConvertLoadsToMasses = ELongBoolean.lbTrue
        Else
            objvib.ConvertLoadsToMasses = ELongBoolean.lbFalse
        End If

        ' objnode is the 1-based number built in treeView1_NodeMouseClick.
        objvib.LoadCase = objnode
        ' The text boxes are assigned to numeric fields by implicit conversion in the current
        ' culture. This relies on the validating handlers having left convertible text there.
        objvib.Iterations = tbMAI.Text
        objvib.ModeShapes = boxSchwin.Value
        objvib.EigenValueConvergence = tbEWK.Text
        objvib.EigenVectorConvergence = tbEVK.Text

        'Massen berücksichtigende Massenkomponente
        If rbLM.Checked Then
            ' If neither rbLM nor rbM is checked, MassControl and the matching mass flag keep
            ' their default values.
            objvib.MassControl = EMassControl.mcConvertLoadToMasses
            If cbKM.Checked Then
                objvib.ConcentratedMasses = ELongBoolean.lbTrue
            Else
                objvib.ConcentratedMasses = ELongBoolean.lbFalse
            End If
        ElseIf rbM.Checked Then
            objvib.MassControl = EMassControl.mcMassesOnly
            If cbEM.Checked Then
                objvib.ElementMasses = ELongBoolean.lbTrue
            Else
                objvib.ElementMasses = ELongBoolean.lbFalse
            End If
        End If

        'Masskomponenten
        If cbmx.Checked = True Then
            objvib.MassComponentX = ELongBoolean.lbTrue
        Else
            objvib.MassComponentX = ELongBoolean.lbFalse
        End If

        If cbmy.Checked = True Then
            objvib.MassComponentY = ELongBoolean.lbTrue
        Else
            objvib.MassComponentY = ELongBoolean.lbFalse
        End If

        If cbmz.Checked = True Then
            objvib.MassComponentZ = ELongBoolean.lbTrue
        Else
            objvib.MassComponentZ = ELongBoolean.lbFalse
        End If

        'Deckenplatten werden in Diaphragmen
        'konvertiert
        If cbDeckDia.Checked Then
            objvib.ConvertSlabsToDiaphragms = ELongBoolean.lbTrue
        Else
            objvib.ConvertSlabsToDiaphragms = ELongBoolean.lbFalse
        End If

        'Art der Massenmatrix
        If rbDiag.Checked = True Then
            objvib.MassMatrixType = EMassMatrixType.mtDiagonal
        ElseIf rbKons.Checked = True Then
            objvib.MassMatrixType = EMassMatrixType.mtConsistent
        End If

        'Berücksichtigte Massen
        If rbAlleMassen.Checked = True Then
            objvib.MassesTakenIntoAccount = EMassesTakenIntoAccount.mtiaAll
        ElseIf rbUberZ.Checked = True Then
            ' A non-numeric height stops the run before anything is calculated. The dialog stays
            ' open with all other choices kept.
            If Not IsNumeric(tbZ.Text) Then
                MsgBox(My.Resources.ResourceManager.GetString("msgNum" & ResEnd))
                Exit Sub
            End If
            objvib.MassesTakenIntoAccount = EMassesTakenIntoAccount.mtiaAboveHeightZ
            objvib.HeightZ = tbZ.Text
        Else
            objvib.MassesTakenIntoAccount = EMassesTakenIntoAccount.mtiaAboveSelectedStory
            ' Stories are numbered from 1, while the combo box index starts at 0. For example, the
            ' third entry (index 2) gives StoryID 3.
            objvib.StoryID = cbGeschoss.SelectedIndex + 1
        End If

        Dim success As Boolean
        ' The dialog is hidden during the calculation and shown again afterwards, whatever the
        ' result.
        Me.Hide()

        ' A checked cb1Ord selects the linear vibration; any other state runs the nonlinear one.
        ' Both calls run without user interaction and with auto-correction.
        If cb1Ord.Checked = True Then
            success = AxisVMVariables.AxisCalculation.Vibration(objvib, ECalculationUserInteraction.cuiNoUserInteractionWithAutoCorrect)
        Else
            success = AxisVMVariables.AxisCalculation.NonLinearVibration(objvib, ECalculationUserInteraction.cuiNoUserInteractionWithAutoCorrect)
        End If

        Me.Show()

        ' A failed calculation only shows a message. The dialog still closes with OK below.
        If success = False Then
            MsgBox(My.Resources.ResourceManager.GetString("strMeldungSchw" & ResEnd))
        End If

        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Turns a click in the load case tree into a single checked node and its load case number in
    ''' objnode.
    ''' </summary>
    Public Sub treeView1_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles twLoad.NodeMouseClick

        Dim node As TreeNode = DirectCast(e.Node, TreeNode)

        ' A click on a load case always leaves exactly that node checked. Clicking a checked node
        ' clears it and then checks it again, so it cannot be deselected. A group node is no load
        ' case, and a click on it chooses none.
        If node.Parent Is Nothing Then Exit Sub
        If node.Checked Then
            node.Checked = False
        End If

        If Not node.Checked Then
            For Each childNode As Object In twLoad.Nodes
                UnCheckAll(twLoad, Nothing, False)
            Next
            node.Checked = True

            ' Load cases are numbered across the groups in order. Nodes under the first root are
            ' numbered from 1, and nodes under any other root are placed after all of the first
            ' root's nodes.
            If node.Parent Is twLoad.Nodes(0) Then

                objnode = node.Index + 1
            Else

                ' For example, if the first group holds 3 load cases, a click on the second node
                ' of another group (Index 1) gives 1 + 1 + 3 = 5.
                objnode = (node.Index + 1) + twLoad.Nodes(0).Nodes.Count
            End If

        End If

    End Sub

    ''' <summary>
    ''' Sets the Checked state of a whole subtree to CheckAll_YesNo, working depth-first with
    ''' children before their parent. Callers must pass either a tree view, which starts at its
    ''' roots, or a node, which starts at its children.
    ''' </summary>
    Private Sub UnCheckAll(Optional ByVal MyTreeView As TreeView = Nothing,
                           Optional ByVal MyTreeNode As TreeNode = Nothing,
                           Optional ByVal CheckAll_YesNo As Boolean = True)
        Dim childNode As TreeNode
        If Not IsNothing(MyTreeView) Then
            For Each childNode In MyTreeView.Nodes
                UnCheckAll(, childNode, CheckAll_YesNo)
                childNode.Checked = CheckAll_YesNo
            Next
        Else
            For Each childNode In MyTreeNode.Nodes
                UnCheckAll(, childNode, CheckAll_YesNo)
                childNode.Checked = CheckAll_YesNo
            Next
        End If
    End Sub

    ''' <summary>
    ''' One handler for all three radio buttons: only the input that belongs to the checked choice
    ''' is visible, the story list for rbUberGeschoss and the height box for rbUberZ.
    ''' </summary>
    Private Sub rbAlleMassen_CheckedChanged(sender As Object, e As EventArgs) Handles rbAlleMassen.CheckedChanged, rbUberZ.CheckedChanged, rbUberGeschoss.CheckedChanged
        cbGeschoss.Visible = rbUberGeschoss.Checked
        tbZ.Visible = rbUberZ.Checked
    End Sub

End Class
