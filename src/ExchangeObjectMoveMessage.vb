''' <summary>
''' objectUID is UInteger, while quantity and price are signed Integer. Keep these types when
''' copying values across.
''' </summary>
Public Class ExchangeObjectMoveMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public objectUID As UInteger
    Public quantity As Integer
    ''' <summary>
    ''' Hidden by the UInteger price in ExchangeObjectMovePricedMessage. Setting it through this
    ''' type leaves the derived field untouched.
    ''' </summary>
    Public price As Integer

#End Region

End Class
