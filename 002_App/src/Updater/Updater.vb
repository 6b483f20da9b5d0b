Namespace Updater
    Friend Class FormModel
    End Class

    Friend Enum AppMode
        None
    End Enum
End Namespace
