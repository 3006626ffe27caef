''' <summary>
''' Shows the error window for a missing Word interop component and fits its text and download links
''' to MSWordVersion. Load picks the message, and each link opens a download page in the default
''' browser. Closing this form by any route except an application-exit call closes frmstartup and
''' then ends the whole application.
''' </summary>
Public Class frmError

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()

    End Sub

    Private Sub frmError_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Application.Exit closes every form, this one included, and Mono raises its closing events
        ' again from there; the exit under way needs no second one.
        If e.CloseReason = CloseReason.ApplicationExitCall Then Exit Sub
        ' Every close of this window ends the program, including the one from btnClose through
        ' Me.Close, so the startup form is closed before the exit.
        frmstartup.Close()
        Application.Exit()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' This link shows only when MSWordVersion is none of the three known values, because Load
        ' hides it otherwise.
        Process.Start("http://www.vendor-site.example/pia2003.html")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' Any value other than the three listed, including an empty one, falls back to the 2007
        ' page, though Load leaves this link's designer text unchanged in that case.
        Select Case MSWordVersion
            Case "2003"
                Process.Start("http://www.vendor-site.example/pia2003.html")
            Case "2007"
                Process.Start("http://www.vendor-site.example/pia2007.html")
            Case "2010"
                Process.Start("http://www.vendor-site.example/pia2010.html")
            Case Else
                Process.Start("http://www.vendor-site.example/pia2007.html")
        End Select
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        ' This link also shows only for an unrecognised MSWordVersion.
        Process.Start("http://www.vendor-site.example/pia2010.html")
    End Sub

    Private Sub frmError_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' For each known version, only LinkLabel2 stays usable, so the single link always matches
        ' the stated version.
        Select Case MSWordVersion
            Case "2003"

                Me.lbl2.Text = "You may need to install Office 2003 PIA (Primary Interop Assembly)."

                Me.LinkLabel1.Visible = False
                Me.LinkLabel1.Enabled = False

                Me.LinkLabel3.Visible = False
                Me.LinkLabel3.Enabled = False

                Me.LinkLabel2.Text = "Click to Download Office 2003 PIA"

            Case "2007"

                Me.lbl2.Text = "You may need to install Office 2007 PIA (Primary Interop Assembly)."

                Me.LinkLabel1.Visible = False
                Me.LinkLabel1.Enabled = False

                Me.LinkLabel3.Visible = False
                Me.LinkLabel3.Enabled = False

                Me.LinkLabel2.Text = "Click to Download Office 2007 PIA"

            Case "2010"
                Me.lbl2.Text = "You may need to install Office 2010 PIA (Primary Interop Assembly)."

                Me.LinkLabel1.Visible = False
                Me.LinkLabel1.Enabled = False

                Me.LinkLabel3.Visible = False
                Me.LinkLabel3.Enabled = False

                Me.LinkLabel2.Text = "Click to Download Office 2010 PIA"
            ' An unrecognised version leaves all three links and lbl2 as designed, so the user can
            ' choose a download page.
            Case Else

        End Select

    End Sub
End Class
