''' <summary>
''' Checks a Premium PIN by appending it to ADRESSEALLOPASS and fetching that address with
''' Get_request. Only a reply starting with OK keeps the PIN, both in PASSALLOPASS and in saved
''' settings, and then closes the window.
''' </summary>
Public Class code

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' An empty box returns before any request is sent.
        If TextBox1.Text = "" Then
            MsgBox("Please enter your Premium PIN code.", vbExclamation, "Premium PIN code")
            Exit Sub
        End If

        ' Le serveur de verification repond OK pour un code valide ; toute autre reponse le refuse.
        Dim reponse As String = Get_request(ADRESSEALLOPASS & TextBox1.Text, Nothing, 0)
        If reponse.StartsWith("OK") Then
            PASSALLOPASS = TextBox1.Text
            ' Saved under ghost/options/pass so the PIN lasts across runs.
            SaveSetting("ghost", "options", "pass", PASSALLOPASS)
            MsgBox("Your PIN code is valid: Premium mode is now on.", vbInformation, "Premium PIN code")
            Me.Close()
        Else
            MsgBox("This PIN code is not valid.", vbExclamation, "Premium PIN code")
        End If
    End Sub
End Class
