Namespace h
    Friend Class AccountInfo
        Public UserName As String
        Public Email As String
        Public Token As String
    End Class

    Friend Class CommandRelay
        Friend ReadOnly CacheFolder As String

        Public Sub New(cacheFolder As String)
            Me.CacheFolder = cacheFolder
        End Sub
    End Class
End Namespace
