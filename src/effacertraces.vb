' Embeds a Gecko browser that fills the group box and loads the engine's clear-private-data page,
' so browsing traces can be erased; the button closes the form.
Imports Skybound.Gecko

Public Class effacertraces

    Private Sub effacertraces_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim wb As New GeckoWebBrowser
        GroupBox1.Controls.Add(wb)
        wb.Dock = DockStyle.Fill
        wb.Navigate("chrome://browser/content/sanitize.xul")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
