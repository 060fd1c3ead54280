Imports System.IO

' The program's windows and module globals are shared, so these tests run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the forms through their controls and checks the shared module globals and saved settings
''' that those controls change.
''' </summary>
Public Class GhostzTests

    ' The vendor server stand-in's files, which .ci/run serves through http_proxy.
    Private Shared ReadOnly www As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/galtavel/www/browser/")

    ''' <summary>
    ''' Returns the default frmMain instance, so every test reuses one window and the KI browser it
    ''' created.
    ''' </summary>
    Private Shared Function Principale() As frmMain
        Ghostz.My.MyProject.Forms.frmMain.Show()
        Return Ghostz.My.MyProject.Forms.frmMain
    End Function

    ' Runs the action while closing each message box that it shows; returns how many there were.
    Private Shared Function MessagesFermes(ByVal action As Action) As Integer
        Dim vus As Integer = 0
        ' A WinForms timer ticks only through the message loop. MsgBox runs its own modal loop, so
        ' ticks still fire while a box is open and close it, which lets action return.
        Dim minuteur As New Timer With {.Interval = 100}
        AddHandler minuteur.Tick, Sub()
                                      For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                          If f.GetType().Name = "MessageBoxForm" Then
                                              ' vus counts every box closed across all ticks.
                                              vus += 1
                                              f.Close()
                                          End If
                                      Next
                                  End Sub
        minuteur.Start()
        action()
        minuteur.Stop()
        Return vus
    End Function

    <Fact>
    Public Sub Demarre_loads_from_the_server_and_opens_the_main_window()
        ' This saved value must arrive in GeckoPreferences as javascript.enabled = False, which is
        ' checked below.
        SaveSetting("ghost", "gecko", "javascript", "False")
        ' Clearing the default instance lets demarre create a fresh frmMain.
        Ghostz.My.MyProject.Forms.frmMain = Nothing
        Try
            Ghostz.My.MyProject.Forms.demarre.Show()
            ' Showing demarre runs its load, which fetches the online test and three addresses.
            ' Each address must match the file that the served folder holds.
            Assert.Equal("yes", TESTISONLINE)
            Assert.Equal(File.ReadAllText(www & "eng/urlg.txt"), URLGRATUIT)
            Assert.Equal(File.ReadAllText(www & "verif/redirect.txt"), URLPREMIUM)
            Assert.Equal(File.ReadAllText(www & "verif/adresseallopass.txt"), ADRESSEALLOPASS)
            Assert.Equal(False, GeckoPreferences.User("javascript.enabled"))
            ' frmMain may not be open yet when Show returns. The loop pumps messages for up to ten
            ' seconds waiting for it.
            Dim limite As Date = Now.AddSeconds(10)
            Do While Application.OpenForms("frmMain") Is Nothing AndAlso Now < limite
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            Loop
            Assert.True(Application.OpenForms("frmMain").Visible)
            Assert.False(Ghostz.My.MyProject.Forms.demarre.Visible)
        Finally
            ' The setting is removed even when an assert fails, so later runs start without it.
            DeleteSetting("ghost", "gecko", "javascript")
        End Try
    End Sub

    <Fact>
    Public Sub Get_request_gives_the_error_text_when_nothing_answers()
        Assert.Contains("refused", Get_request("http://127.0.0.1:1/", Nothing, 0))
        Assert.Contains("refused", Get_request("http://www.galtavel.example/browser/verif/isitonline.txt", "127.0.0.1", 1))
    End Sub

    <Fact>
    Public Sub Main_window_browses_directly_or_through_the_redirects()
        Dim f As frmMain = Principale()
        ' Each redirect choice has its own prefix, so the chosen one is visible in KI.Text.
        URLGRATUIT = "free:" : URLSGRATUIT = "frees:" : URLPREMIUM = "premium:" : URLPREMIUMS = "premiums:"
        Dim cas = {({"non", "PASDECODE", "http://a.example/", "http://a.example/"}),
                   ({"oui", "PASDECODE", "http://a.example/", "free:http://a.example/"}),
                   ({"oui", "PASDECODE", "https://a.example/", "frees:https://a.example/"}),
                   ({"oui", "1234", "http://a.example/", "premium:http://a.example/"}),
                   ({"oui", "1234", "https://a.example/", "premiums:https://a.example/"})}
        For Each c In cas
            SurfAnonyme = c(0) : PASSALLOPASS = c(1) : f.TextBox1.Text = c(2)
            f.Button1.PerformClick()
            Assert.Equal(c(3), KI.Text)
            Assert.Equal(c(2), ADRESSECOURS)
        Next
        ' The empty address must leave the last row's destination in place.
        f.TextBox1.Text = ""
        f.Button1.PerformClick()
        Assert.Equal("premiums:https://a.example/", KI.Text)
    End Sub

    <Fact>
    Public Sub Anonymous_surf_toggle_is_saved_under_demarres_key()
        Dim f As frmMain = Principale()
        ' From non, one click must save oui, and a second click must save non again.
        SurfAnonyme = "non"
        f.AnonymousSurfToolStripMenuItem.PerformClick()
        Assert.Equal("oui", GetSetting("Ghost", "options", "surf", "non"))
        ' Opening the drop-down raises DropDownOpening, which recomputes the check mark.
        f.OptionsToolStripMenuItem.ShowDropDown()
        Assert.True(f.AnonymousSurfToolStripMenuItem.Checked)
        f.OptionsToolStripMenuItem.HideDropDown()
        f.AnonymousSurfToolStripMenuItem.PerformClick()
        Assert.Equal("non", GetSetting("Ghost", "options", "surf", "oui"))
    End Sub

    <Fact>
    Public Sub Menu_opens_cookies_and_clear_data_on_their_chrome_pages()
        Dim f As frmMain = Principale()
        f.ManageCookiesToolStripMenuItem.PerformClick()
        f.ClearMyPersonalDataToolStripMenuItem.PerformClick()
        ' Each window's first GroupBox1 control shows the chrome page it was given.
        Assert.Equal("chrome://browser/content/preferences/cookies.xul", Ghostz.My.MyProject.Forms.cookies.GroupBox1.Controls(0).Text)
        Assert.Equal("chrome://browser/content/sanitize.xul", Ghostz.My.MyProject.Forms.effacertraces.GroupBox1.Controls(0).Text)
        Ghostz.My.MyProject.Forms.cookies.Close()
        Ghostz.My.MyProject.Forms.effacertraces.Close()
    End Sub

    <Fact>
    Public Sub Premium_mode_without_pin_leads_through_pasencore()
        Dim f As frmMain = Principale()
        ' No PIN, so the premium item must open pasencore.
        PASSALLOPASS = "PASDECODE"
        f.PremiumModeToolStripMenuItem.PerformClick()
        Assert.True(Application.OpenForms("pasencore").Visible)
        ' Button2 navigates the shared browser to the premium page and closes pasencore.
        Ghostz.My.MyProject.Forms.pasencore.Button2.PerformClick()
        Assert.Equal("http://www.premium-browser.example/browser/eng/what_is_premium.php", KI.Text)
        Assert.Null(Application.OpenForms("pasencore"))
        ' On the second visit, Button1 opens the code window instead.
        f.PremiumModeToolStripMenuItem.PerformClick()
        Ghostz.My.MyProject.Forms.pasencore.Button1.PerformClick()
        Assert.True(Application.OpenForms("code").Visible)
        Ghostz.My.MyProject.Forms.code.Close()
    End Sub

    <Fact>
    Public Sub Pin_code_is_saved_only_when_the_check_answers_OK()
        Dim fenetre As code = Ghostz.My.MyProject.Forms.code
        fenetre.Show()
        PASSALLOPASS = "PASDECODE"
        ' Both the global and the saved value start as PASDECODE, so any change made by a refused
        ' PIN would show.
        SaveSetting("ghost", "options", "pass", "PASDECODE")
        ADRESSEALLOPASS = Get_request("http://www.galtavel.example/browser/verif/adresseallopass.txt", Nothing, 0)
        ' The empty PIN gets the prompt, and 1234 gets a reply without OK. Each case shows exactly
        ' one box and changes nothing.
        For Each pin In {"", "1234"}
            fenetre.TextBox1.Text = pin
            Assert.Equal(1, MessagesFermes(AddressOf fenetre.Button1.PerformClick))
            Assert.Equal("PASDECODE", PASSALLOPASS)
            Assert.Equal("PASDECODE", GetSetting("ghost", "options", "pass", ""))
        Next
        ' The test's own answer: a local file that says OK for this code alone.
        Dim dossier As String = Path.Combine(Path.GetTempPath(), "pincheck")
        Directory.CreateDirectory(dossier)
        File.WriteAllText(Path.Combine(dossier, "pin5678"), "OK")
        ' The address is a file URI ending in pin, so appending 5678 points at pin5678. That file
        ' holds OK, so the PIN is accepted.
        ADRESSEALLOPASS = New Uri(Path.Combine(dossier, "pin")).AbsoluteUri
        fenetre.TextBox1.Text = "5678"
        Assert.Equal(1, MessagesFermes(AddressOf fenetre.Button1.PerformClick))
        Assert.Equal("5678", PASSALLOPASS)
        Assert.Equal("5678", GetSetting("ghost", "options", "pass", ""))
        ' Acceptance closes the window.
        Assert.False(fenetre.Visible)
        ' Removes the saved PIN so it does not carry into later runs.
        DeleteSetting("ghost", "options", "pass")
    End Sub
End Class
