' Startup form that lets only one copy of the program run, applies saved browser settings to
' Gecko, and checks for a "yes" reply from a remote text file before going on. It then fetches
' several remote URL strings into shared variables and starts the Ouvreur timer, whose first tick
' shows frmMain. Settings come from the "ghost" registry area. The order matters: the
' single-instance check runs before any other work, and Gecko preferences are set only after XPCOM
' is initialized.
Imports Skybound.Gecko
Imports System.Threading

Public Class demarre


    ''' <summary>
    ''' Kept in a field so this process keeps holding the named mutex while the form lives.
    ''' </summary>
    Private objMutex As Mutex

    Private Sub demarre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'verif instance unique 
        objMutex = New Mutex(False, "SINGLE_INSTANCE_APP_MUTEX")
        ' WaitOne with a zero timeout returns at once. False means another process already owns
        ' the mutex, so this copy releases its handle, warns the user and ends.
        If objMutex.WaitOne(0, False) = False Then
            objMutex.Close()
            objMutex = Nothing
            MsgBox("Ghost Navigator is already running. Check for the icon in the bottom right of your desktop near the Windows clock. Double-click on it to make it reappear.", vbExclamation, "Already running...")
            End
        End If

        ' ' ' ' DECLARATIONS ECHECS ET CHUTES
        ' ECHECS LOADING
        AFFICHEOU = True
        NONOK = date_en_temp_unix(Now)
        UNEFOISERREUR = True

        'CHUTES LIBERATION
        ' XPCOM must be initialized before any GeckoPreferences call below.
        Xpcom.Initialize(Application.StartupPath)
        PARFOIS = True

        ' A missing key falls back to the text form of True, so each feature is on by default.
        NS_ALLOWCOOKIES = CBool(GetSetting("ghost", "gecko", "cookies", CStr(True)))
        NS_IMAGE = CBool(GetSetting("ghost", "gecko", "image", CStr(True)))
        NS_JAVASCRIPT = CBool(GetSetting("ghost", "gecko", "javascript", CStr(True)))
        NS_ALLOWPOPUPS = CBool(GetSetting("ghost", "gecko", "popups", CStr(True)))
        NS_USERAGENT = GetSetting("ghost", "gecko", "useragent", "Mozilla/5.0 (Windows; U; Windows NT 6.0; fr; rv:1.9.2.3) Gecko/20100401 Firefox/3.6.3")

        If NS_ALLOWPOPUPS Then
            GeckoPreferences.User("dom.disable_open_during_load") = False
        Else
            GeckoPreferences.User("dom.disable_open_during_load") = True
        End If

        If NS_JAVASCRIPT Then
            GeckoPreferences.User("javascript.enabled") = True
        Else
            GeckoPreferences.User("javascript.enabled") = False
        End If

        If NS_IMAGE Then
            GeckoPreferences.User("permissions.default.image") = 1
        Else
            ' In Gecko, 1 allows images and 2 blocks them.
            GeckoPreferences.User("permissions.default.image") = 2
        End If

        GeckoPreferences.User("general.useragent.override") = NS_USERAGENT

        If Not NS_ALLOWCOOKIES Then
            GeckoPreferences.User("network.cookie.alwaysAcceptSessionCookies") = False
            ' In Gecko, cookie behavior 2 rejects all cookies and 0 accepts them.
            GeckoPreferences.User("network.cookie.cookieBehavior") = 2
        Else
            GeckoPreferences.User("network.cookie.alwaysAcceptSessionCookies") = True
            GeckoPreferences.User("network.cookie.cookieBehavior") = 0
        End If

        persomod.FinisH3 = 0

        ' Each argument overwrites REDUIT, so only the last one counts. With "reduit" last, REDUIT
        ' becomes True; with any other argument after it, REDUIT is False.
        For Each arg As String In Environment.GetCommandLineArgs
            If (arg = "reduit") Then
                persomod.REDUIT = True
            Else
                persomod.REDUIT = False
            End If
        Next
        ' Starts hidden and minimized.
        If REDUIT = True Then
            Me.WindowState = FormWindowState.Minimized
            Me.Visible = False
        End If

        CompteurBling = 0
        TESTISONLINE = persomod.Get_request("http://www.galtavel.example/browser/verif/isitonline.txt", Nothing, 0)


        ' Any reply other than exactly "yes" ends the program before settings or URLs are loaded.
        If TESTISONLINE <> "yes" Then
            MsgBox("Failed to contact GaltaVel servers, check your connection and try again.")
            Me.Close()
            End
        End If

        'Chargement URL PUBS MICROPAYMENT VIA SERVEUR

        'CHECK PASSWRD ALLOPASS SAUVEGARDE

        PASSALLOPASS = GetSetting("ghost", "options", "pass", "PASDECODE")

        'CHARGEMENT MODE SURF ANONYME SAUVEGARDE

        SurfAnonyme = GetSetting("Ghost", "options", "surf", "non")


        ' These requests run one after another on the UI thread, so Load waits for every reply.
        URLGRATUIT = persomod.Get_request("http://www.galtavel.example/browser/eng/urlg.txt", Nothing, 0)
        URLSGRATUIT = persomod.Get_request("http://www.galtavel.example/browser/eng/urlgs.txt", Nothing, 0)
        URLPREMIUM = persomod.Get_request("http://www.galtavel.example/browser/verif/redirect.txt", Nothing, 0)
        URLPREMIUMS = persomod.Get_request("http://www.galtavel.example/browser/verif/redirects.txt", Nothing, 0)
        ADRESSEALLOPASS = persomod.Get_request("http://www.galtavel.example/browser/verif/adresseallopass.txt", Nothing, 0)

        ' Showing frmMain from a timer tick rather than from Load lets Load finish first.
        Ouvreur.Enabled = True
    End Sub

    Private Sub Ouvreur_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ouvreur.Tick
        ' Disabling the timer first makes frmMain.Show run only once.
        Ouvreur.Enabled = False
        frmMain.Show()
    End Sub

End Class
