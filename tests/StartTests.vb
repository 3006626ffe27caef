Imports ElreFen

Public Class StartTests

    <Fact>
    Public Sub TheLicenceRefusedOpensTheOrderPageAndEndsTheProgram()
        Ui.Run(
            Sub()
                ' Showing frmstartup runs the licence check with every dialog given Ui's default
                ' answer. The check opens the order page and disposes the startup form without
                ' ever showing frmStart.
                Ui.ExpectPage("http://www.product-site.example/order.html")
                Dim startup = Ui.Forms.frmstartup
                startup.Show()
                Assert.EndsWith("http://www.product-site.example/order.html", Ui.PageOpened())
                Ui.Pump()
                Assert.True(startup.IsDisposed)
                Assert.Null(Ui.OpenForm("frmStart"))
            End Sub)
    End Sub
End Class
