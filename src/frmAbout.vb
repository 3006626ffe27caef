Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' AppTitle names the edition; version is the full build number set at startup.
        Me.Text = "About " & AppTitle
        lblTitle.Text = AppTitle
        lblVersion.Text = "Version " & version
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
