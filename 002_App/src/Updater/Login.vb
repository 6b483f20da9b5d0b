Imports System.Collections.Specialized
Imports System.Net
Imports App.Licensing

Namespace Updater
Partial Class Login

    ''' <summary>
    ''' Asks the server to sign in; on success the answer is the account's token and the form
    ''' closes, while a refusal shows its message and keeps the form open.
    ''' </summary>
    Private Sub ButtonSignIn_Click(sender As Object, e As EventArgs) Handles ButtonSignIn.Click
        Try
            Using client As New WebClient()
                client.Proxy = Nothing
                Dim fields As New NameValueCollection From {{"user", TextBoxUserName.Text}, {"password", TextBoxPassword.Text}}
                Dim token As String = System.Text.Encoding.UTF8.GetString(client.UploadValues(AppService.ServerUrl & "signin", fields))
                AppGlobals.Session.Account = New h.AccountInfo With {.UserName = TextBoxUserName.Text, .Token = token}
            End Using
            Close()
        Catch ex As WebException
            MessageBox.Show("" & ex.Message, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

End Class
End Namespace
