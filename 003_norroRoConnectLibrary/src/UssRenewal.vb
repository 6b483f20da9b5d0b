''' <summary>
''' Product and Renewal share UssRenewalPair; changing it affects both.
''' </summary>
<Serializable> Public Class UssRenewal
    Public Property Product As UssRenewalPair
    Public Property Renewal As UssRenewalPair
    Public Property ExpiryDate As Long

    Public Property Result As UssRenewalResult
End Class
