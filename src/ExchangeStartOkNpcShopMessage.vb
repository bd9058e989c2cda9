''' <summary>
''' npcSellerId is Double and tokenId is UInteger. The item list is Nothing until assigned.
''' </summary>
Public Class ExchangeStartOkNpcShopMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public npcSellerId As Double
    Public tokenId As UInteger
    Public objectsInfos As List(Of ObjectItemToSellInNpcShop)

#End Region

End Class
