''' <summary>
''' Serializable renewal record holding two pairs, an expiry and a result; the pair class declares
''' no properties, so it carries no data.
''' </summary>
<Serializable> Public Class UssRenewal
    Public Property Product As UssRenewalPair
    Public Property Renewal As UssRenewalPair
    Public Property ExpiryDate As Long

    Public Property Result As UssRenewalResult
End Class
<Serializable> Public Class UssRenewalPair
End Class

Public Enum UssRenewalResult
    Failure = -1
    Unknown = 0
    Success = 1
End Enum
