' A progress dialog whose bar and label can be updated from any thread: SetValue and SetText hand
' the work to the UI thread when called from elsewhere. The Cancel button or the Escape key set
' DialogResult to Abort, which closes the form when it is shown modally.
Imports System.ComponentModel

Public Class loading
    Private language As String

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Abort
    End Sub


    Public Sub New(_language As String)

        ' This call is required by the designer.
        InitializeComponent()
        language = _language
        ' Lets the form's KeyDown see Escape even when a child control has focus.
        Me.KeyPreview = True
        Me.lblText.Text = ""
        ' The resource key is "Cancel" with the language code appended.
        Me.btnCancel.Text = My.Resources.ResourceManager.GetString("Cancel" + language)
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Delegate Sub SetValueCallback(ByVal iVal As Integer)
    Public Sub SetValue(ByVal iVal As Integer)
        ' ProgressBar.Value throws outside its range, so input is clamped first. For example, 150
        ' becomes 100.
        If iVal < 0 Then
            iVal = 0
        ElseIf iVal > 100 Then
            iVal = 100
        End If
        If Me.prbLoading.InvokeRequired Then
            Dim d As New SetValueCallback(AddressOf SetValue)
            ' Invoke blocks until the UI thread runs SetValue again, and there InvokeRequired is
            ' false.
            Me.Invoke(d, New Object() {iVal})
        Else
            prbLoading.Value = iVal
        End If
    End Sub

    Public Delegate Sub SetTextCallback(ByVal text As String)
    Public Sub SetText(ByVal text As String)
        If Me.lblText.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetText)
            Me.Invoke(d, New Object() {text})
        Else
            lblText.Text = text
        End If
    End Sub

    Private Sub loading_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = Windows.Forms.DialogResult.Abort
        End If
    End Sub

End Class
