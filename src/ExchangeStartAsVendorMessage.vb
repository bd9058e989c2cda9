''' <summary>
''' Holds only ProtocolID, so sending this type is the whole request.
''' </summary>
Public Class ExchangeStartAsVendorMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

#End Region

End Class
