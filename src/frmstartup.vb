' Runs the startup form. On load it reads the saved settings and applies a skin, and once shown it
' checks that the program runs from a fixed drive and that runDreamKey succeeds. Either failure
' sets trialExpired, and closing the form with that flag set ends the whole application. Otherwise
' the form opens frmWelcome on a first non-Lite run, or frmStart.
Imports System.IO

Partial Public Class frmstartup
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Set by either check in frmstartup_Shown, and read by FormClosing to decide whether closing
    ''' this form exits the program.
    ''' </summary>
    Private trialExpired As Boolean = False
    Private Sub frmstartup_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Not again from the exit's own closing of this form, which Mono raises.
        If trialExpired And e.CloseReason <> CloseReason.ApplicationExitCall Then
            Application.Exit()
        End If
    End Sub

    Private Sub startup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        errorNum = 194
        userMessage = "1"
        errorSeverity = 3
        Try
            
            version = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision

            getSettings(AutoBackup, BackupLoc, Bdate, Btime, UseNumber, UseSecialChars, UseArticles, UsePlural, UseLower, BL, BLloc, WL, WLloc, DS, Projects, Skin, SearchEngine, BuiltInProjects, FirstUse, Cap)
            ' Any getVersion result other than normal forces skinning off and records None. Only
            ' the normal case calls applySkin, and its exceptions are swallowed, so a skin problem
            ' cannot stop startup.
            If getVersion() <> "normal" Then
                SkinCrafterLight1.Skin = 0
                Skin = "None"
                NoSkin = True
            Else
                Try
                    applySkin(Skin)
                Catch ex As Exception

                End Try
            End If

        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try
    End Sub

    ''' <summary>
    ''' Sets SkinCrafterLight1 and Skin from a skin's name, for Load and Settings' Skin button.
    ''' </summary>
    Public Sub applySkin(ByVal name As String)
        ' A name outside these cases leaves both SkinCrafterLight1.Skin and Skin unchanged. An
        ' empty name sets index 0 but stores defaultSkin as the name.
        Select Case name
            Case "None"
                SkinCrafterLight1.Skin = 0
                Skin = "None"
            Case "Cloud"
                SkinCrafterLight1.Skin = 1
                Skin = "Cloud"
            Case "Deka"
                SkinCrafterLight1.Skin = 2
                Skin = "Deka"
            Case "Eclipse"
                SkinCrafterLight1.Skin = 3
                Skin = "Eclipse"
            Case "Gloss"
                SkinCrafterLight1.Skin = 4
                Skin = "Gloss"
            Case "Glow"
                SkinCrafterLight1.Skin = 5
                Skin = "Glow"
            Case "Mac Style"
                SkinCrafterLight1.Skin = 8
                Skin = "Mac Style"
            Case "Vista Black"
                SkinCrafterLight1.Skin = 11
                Skin = "Vista Black"
            Case "Zondar"
                SkinCrafterLight1.Skin = 12
                Skin = "Zondar"
            Case ""
                SkinCrafterLight1.Skin = 0
                Skin = defaultSkin
        End Select
    End Sub

    Private Sub frmstartup_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        errorNum = 195
        userMessage = ""
        errorSeverity = 2
        Try
            ' The form hides itself before the checks, so their message box and the next form
            ' appear without it.
            Me.Visible = False
           
            Dim drive As DriveInfo = New DriveInfo(Path.GetPathRoot(Application.StartupPath))
            If drive.DriveType = DriveType.Fixed Then
            Else
                MsgBox("From security reasons the application is not allowed to run from network or removable drive", , AppTitle)
                trialExpired = True

            End If

            ' runDreamKey is called even when the drive check has already failed, and either check
            ' alone is enough to set trialExpired.
            If runDreamKey() Then

            Else
                Process.Start("http://www.product-site.example/order.html")
                trialExpired = True

            End If
            ' Close raises frmstartup_FormClosing, which calls Application.Exit because
            ' trialExpired is set.
            If trialExpired Then
                ' The designer disables this form, and Mono does not close a disabled form.
                Me.Enabled = True
                Me.Close()
            Else
                ' Lite runs skip the welcome form and go straight to frmStart. FirstUse is cleared
                ' here before frmWelcome is shown.
                If FirstUse = True And Lite = False Then
                    FirstUse = False
                    FirstUseInd4ErrorFunc = True
                    frmWelcome.Show()
                Else
                    frmStart.Show()
                End If
            End If

        Catch ex As Exception
            treatError(errorNum, ex, userMessage, errorSeverity, openErrorPage, False)
        End Try


    End Sub
End Class
