Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports App.Licensing

Namespace Updater
Partial Class DownloadUpdate

    Private Const SetupFileName As String = "Setup.exe"

    Private ReadOnly setupPath As String = Path.Combine(Path.GetTempPath(), SetupFileName)

    ''' <summary>
    ''' Downloads the setup from the server into the temp folder.
    ''' </summary>
    Private Sub DownloadUpdate_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim client As New WebClient()
        client.Proxy = Nothing
        AddHandler client.DownloadProgressChanged, Sub(source As Object, progress As DownloadProgressChangedEventArgs) ProgressBarDownload.Value = progress.ProgressPercentage
        AddHandler client.DownloadFileCompleted, AddressOf Client_DownloadFileCompleted
        client.DownloadFileAsync(New Uri(AppService.ServerUrl & "downloads/" & SetupFileName), setupPath)
    End Sub

    ''' <summary>
    ''' Starts the downloaded setup; an error shows its message.
    ''' </summary>
    Private Sub Client_DownloadFileCompleted(sender As Object, e As AsyncCompletedEventArgs)
        CType(sender, WebClient).Dispose()
        Try
            If e.Error IsNot Nothing Then
                Throw e.Error
            End If
            Process.Start(setupPath)
        Catch ex As Exception
            MessageBox.Show("" & ex.Message, AppGlobals.BuildInfo.CompanyName & "" & AppGlobals.BuildInfo.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
        Close()
    End Sub

End Class
End Namespace
