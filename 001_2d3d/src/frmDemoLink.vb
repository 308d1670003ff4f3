''' <summary>
''' On load, the form sets its title and Label1 from the resource manager, building each key by
''' appending AxisVMVariables.ResourceEnding, so that suffix must be set first. Clicking the link
''' label opens a fixed web address.
''' </summary>
Public Class frmDemoLink
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://youtu.be/3yPrQfvcdjM")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub

    Private Sub frmDemoLink_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = My.Resources.ResourceManager.GetString("str_ungultige_lizenz" & AxisVMVariables.ResourceEnding)
        Label1.Text = My.Resources.ResourceManager.GetString("str_keine_gultige_lizenz_fur_das_app" & AxisVMVariables.ResourceEnding)
    End Sub

End Class
