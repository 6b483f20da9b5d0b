' Serializable record of a product key upgrade: source and target pairs of web name and key, plus
' the outcome, an expiry and an account ID.
Imports System.Security

<Serializable> Public Class ProductKeyUpgrade

    Public Property UpgradeFrom As ProductKeyUpgradePair
    Public Property UpgradeTo As ProductKeyUpgradePair

    Public Property Result As ProductKeyUpgradeResult

    Public Property ExpiryDate As Long
    Public Property AccountID As String

End Class
<Serializable> Public Class ProductKeyUpgradePair

    Public Property WebName As String
    Public Property ProductKey As String

End Class

Public Enum ProductKeyUpgradeResult
    Failure = -1
    ''' <summary>
    ''' Unknown is 0, so it is the value of an unset Result.
    ''' </summary>
    Unknown = 0
    Success = 1
End Enum
