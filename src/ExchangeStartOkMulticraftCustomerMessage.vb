''' <summary>
''' skillId and crafterJobLevel are both UInteger and default to 0.
''' </summary>
Public Class ExchangeStartOkMulticraftCustomerMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public skillId As UInteger
    Public crafterJobLevel As UInteger

#End Region

End Class
