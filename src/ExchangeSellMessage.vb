''' <summary>
''' objectToSellId and quantity are both UInteger. A quantity of 0 is not rejected here.
''' </summary>
Public Class ExchangeSellMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public objectToSellId As UInteger
    Public quantity As UInteger

#End Region

End Class
