Public Class AboutLorreVia
    Private Sub AboutLorreVia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The text comes from the assembly's product version, so it changes with each build.
        VerNbr.Text = "Version: " & Application.ProductVersion
        Copyright.Text = "Copyright © 2008-2011" & ControlChars.CrLf & "BraraZo Observatory"

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start hands the address to the shell, which opens it in the default browser.
        System.Diagnostics.Process.Start("http://www.zenberen.com")
    End Sub
End Class
