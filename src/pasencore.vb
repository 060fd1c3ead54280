''' <summary>
''' Form with two buttons that both close it: one opens the code form, and the other loads a page in
''' the shared browser KI.
''' </summary>
Public Class pasencore

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
        code.Show()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        KI.Navigate("http://www.premium-browser.example/browser/eng/what_is_premium.php")
    End Sub
End Class
