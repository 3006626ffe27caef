''' <summary>
''' Shows either a connection error or an outdated-version notice, chosen by the shared flag Ver.
''' The button opens a page chosen by MajorVer and MinorVer, and these flags are read even when Ver
''' is False.
''' </summary>
Public Class frmNewVer

    Private Sub frmVerErr_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Ver = False Then
            Me.lblError.Text() = "Error in Connection" & vbCrLf & "Please visit our site"
            Me.btnGoTo.Text() = "Go To www.vendor-site.example"
        Else
            Me.lblError.Text() = "You have an old version" & vbCrLf & "of Acromyms Master"
            Me.btnGoTo.Text() = "Download New Version"
        End If

    End Sub

    Private Sub btnGoTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoTo.Click
        ' MajorVer takes precedence when both flags are True. When neither is True, the general
        ' download page opens.
        If MajorVer = True Then
            Process.Start("http://www.vendor-site.example/majorupgrade.aspx")
        Else
            If MinorVer = True Then
                Process.Start("http://www.vendor-site.example/minorupgrade.aspx")
            Else
                Process.Start("http://www.vendor-site.example/download.aspx")
            End If
        End If

    End Sub
End Class
