' Loads the Gecko engine's own cookie manager page into a browser control that fills the group
' box, so cookies are managed from here; the button closes the form.
Imports Skybound.Gecko
Public Class cookies

    Private Sub cookies_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim wb As New GeckoWebBrowser
        GroupBox1.Controls.Add(wb)
        wb.Dock = DockStyle.Fill
        wb.Navigate("chrome://browser/content/preferences/cookies.xul")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
