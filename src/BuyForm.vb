Public Class BuyForm

    ''' <summary>
    ''' Asks the licence service for the e-mail the licence was bought with and shows its answer.
    ''' Only an accepted licence saves the e-mail and registers the copy.
    ''' </summary>
    Private Sub btnActivate_Click(sender As Object, e As EventArgs) Handles btnActivate.Click
        Dim answer As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(frmMain.GetLicenseSetTrial(txtEmail.Text.Trim))
        lblAnswer.Text = answer.Value(Of String)("message")
        If answer.Value(Of Boolean)("valid") Then
            Dim key As Microsoft.Win32.RegistryKey = GlobalRegistry.OpenRegistry()
            If key IsNot Nothing Then
                key.SetValue("email", txtEmail.Text.Trim)
                key.Close()
            End If
            GlobalVariables.IsRegistered = True
        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
