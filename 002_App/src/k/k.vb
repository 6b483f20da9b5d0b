Namespace k
    Friend Class AppSettings
        Public AutoReportErrors As Boolean
        Public Account As New h.AccountInfo With {.UserName = "Other", .Email = "Other", .Token = "Other"}
        Public ClientInformation As New ClientInformation
    End Class

    Friend Class ClientInformation
        Public Info As New ClientInfo
    End Class

    Friend Class ClientInfo
        Public WebsiteUrl As String
    End Class

    ''' <summary>
    ''' An installed product, saved as XML, one file per product.
    ''' </summary>
    Public Class ProductItem
        Public WebName As String
        Public InstallDirectory As String
        Public InstalledVersion As String
        Public AvailableVersion As String
        Public Manifest As New ProductManifest
    End Class

    Public Class ProductManifest
        Public WebDownload As String
    End Class

    Friend Class NotificationItem
    End Class

    Friend Class ChangeListener
    End Class
End Namespace
