Namespace g
    Friend Class ComboBoxItem
        Public Text As String

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class
End Namespace
