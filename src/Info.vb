Public Class Info

    'This function loads the correct version
    Private Sub Info_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Version.Text = "Version " & My.Application.Info.Version.ToString

    End Sub

    'This select the text
    Private Sub EMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EMail.Click

        ' Selects the whole read-only address so it can be copied in one step.
        EMail.SelectAll()

    End Sub

    'With that we open the beta tester's channel
    Private Sub LL_Evaldas256_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_Evaldas256.LinkClicked

        System.Diagnostics.Process.Start("xdg-open", "http://www.youtube.com/betatester")

    End Sub
End Class
