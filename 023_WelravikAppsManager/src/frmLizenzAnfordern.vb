''' <summary>
''' Builds a license request email and opens it in the default mail client through a mailto link.
''' The caller must set licenseFor, Dongle and AppLanguage before the form loads, since AppLanguage
''' is the suffix of every resource key used for captions and mail text. The send handler adds one
''' body line for each grid row whose installed or current box is ticked.
''' </summary>
Public Class frmLizenzAnfordern

    Public licenseFor As String
    Public Dongle As String
    Public AppLanguage As String

    Private Sub btnSendEmail_Click(sender As Object, e As EventArgs) Handles btnSendEmail.Click

        Try

            Dim strTo As String = "office@vendor.example"
            Dim strSubject As String = My.Resources.ResourceManager.GetString("strLicenseForApps_" & AppLanguage) & " " & licenseFor & " "
            ' The body template's {0} placeholder receives the Dongle value.
            Dim strBody As String = String.Format(My.Resources.ResourceManager.GetString("strEmailBody_" & AppLanguage), Dongle)

            For Each row As DataGridViewRow In dgvApps.Rows
                Dim Installed As Boolean = row.Cells("colCheckInstallierte").Value
                Dim Current As Boolean = row.Cells("colCheckAktuelle").Value
                Dim Version As String = ""

                If Installed = True Then
                    Version = row.Cells("InstallierteVersionDataGridViewTextBoxColumn").Value.ToString
                End If

                ' With both boxes ticked, installed version 1.2 and current version 1.3 give "1.2,
                ' 1.3".
                If Current = True Then
                    If Version <> "" Then
                        Version = Version & ", "
                    End If
                    Version = Version & row.Cells("AktuelleVersionDataGridViewTextBoxColumn").Value.ToString
                End If

                If Installed = True Or Current = True Then
                    ' %0A is an encoded line feed, so each app goes on its own line of the mail
                    ' body.
                    strBody = strBody & "%0A" & row.Cells(0).Value & " Version: " & Version
                End If
            Next

            strBody = strBody & "%0A%0A" & My.Resources.ResourceManager.GetString("strEmailEnd_" & AppLanguage)

            Process.Start(String.Format("mailto:{0}?Subject={1}&Body={2}", strTo, strSubject, strBody))

        Catch ex As Exception
        End Try

    End Sub

    Private Sub frmLizenzAnfordern_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The window, column and button captions are looked up in the chosen language each time
        ' the form loads.
        Me.Text = My.Resources.ResourceManager.GetString("btnLicenseRequest_" & AppLanguage)
        dgvApps.Columns("InstallierteVersionDataGridViewTextBoxColumn").HeaderText = My.Resources.ResourceManager.GetString("btnInstalledVersion_" & AppLanguage)
        dgvApps.Columns("AktuelleVersionDataGridViewTextBoxColumn").HeaderText = My.Resources.ResourceManager.GetString("btnCurrentVersion_" & AppLanguage)
        btnSendEmail.Text = My.Resources.ResourceManager.GetString("btnSendEMail_" & AppLanguage)
    End Sub
End Class
