''' <summary>
''' Shown to Lite users in place of a PRO feature.
''' </summary>
Public Class frmBuyPRO

    Private Sub btnOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrder.Click
        ' The same order page that the startup licence check opens.
        Process.Start("http://www.product-site.example/order.html")
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
