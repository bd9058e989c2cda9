''' <summary>
''' Holds only ProtocolID, so sending this type alone makes the request.
''' </summary>
Public Class ExchangeRequestOnMountStockMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

#End Region

End Class
