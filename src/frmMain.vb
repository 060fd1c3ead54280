Imports Skybound.Gecko

Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The browser is kept in the shared KI rather than a field of this form, so code outside
        ' this form drives the same browser.
        KI = New GeckoWebBrowser
        Panel1.Controls.Add(KI)
        KI.Dock = DockStyle.Fill
        ' The tray icon reuses demarre's icon. demarre is then hidden rather than closed.
        NotifyIcon1.Icon = demarre.Icon
        demarre.Hide()
    End Sub

    Private Sub frmMain_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Started with "reduit", the window waits in the tray until its icon is double-clicked.
        If REDUIT = True Then
            Me.Hide()
        End If
    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' demarre, the application's main form, is only hidden: closing it ends the program.
        demarre.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ADRESSECOURS = TextBox1.Text
        ' An empty address still clears ADRESSECOURS but navigates nowhere, so the browser keeps
        ' its last page.
        If ADRESSECOURS = "" Then Exit Sub
        ' DESTINATION is the typed address unless anonymous mode adds a prefix below.
        DESTINATION = ADRESSECOURS
        ' Surf anonyme : passe par la redirection premium si un code PIN est sauvegarde, sinon la gratuite.
        If SurfAnonyme = "oui" Then
            If ADRESSECOURS.StartsWith("https://") Then
                DESTINATION = If(PASSALLOPASS <> "PASDECODE", URLPREMIUMS, URLSGRATUIT) & ADRESSECOURS
            Else
                DESTINATION = If(PASSALLOPASS <> "PASDECODE", URLPREMIUM, URLGRATUIT) & ADRESSECOURS
            End If
        End If
        KI.Navigate(DESTINATION)
    End Sub

    Private Sub OptionsToolStripMenuItem_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.DropDownOpening
        ' The checks are recomputed from the shared values each time the menu opens. A PIN
        ' accepted in the code window therefore shows here without extra wiring.
        AnonymousSurfToolStripMenuItem.Checked = (SurfAnonyme = "oui")
        PremiumModeToolStripMenuItem.Checked = (PASSALLOPASS <> "PASDECODE")
    End Sub

    Private Sub AnonymousSurfToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnonymousSurfToolStripMenuItem.Click
        If SurfAnonyme = "oui" Then
            SurfAnonyme = "non"
        Else
            SurfAnonyme = "oui"
        End If
        ' The toggled value is written at once, so it persists across runs.
        SaveSetting("Ghost", "options", "surf", SurfAnonyme)
    End Sub

    Private Sub PremiumModeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PremiumModeToolStripMenuItem.Click
        ' pasencore opens only when no PIN is saved. Otherwise the click does nothing.
        If PASSALLOPASS = "PASDECODE" Then
            pasencore.Show()
        End If
    End Sub

    Private Sub ManageCookiesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManageCookiesToolStripMenuItem.Click
        cookies.Show()
    End Sub

    Private Sub ClearMyPersonalDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearMyPersonalDataToolStripMenuItem.Click
        effacertraces.Show()
    End Sub

    Private Sub NotifyIcon1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick
        ' Show alone would leave a minimized window minimized, so the state is reset to Normal and
        ' the window is brought to the front.
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.Activate()
    End Sub
End Class
