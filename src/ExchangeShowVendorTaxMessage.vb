''' <summary>
''' Has no payload beyond ProtocolID, so the message type alone carries meaning.
''' </summary>
Public Class ExchangeShowVendorTaxMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

#End Region

End Class
