''' <summary>
''' ids holds UInteger values and is Nothing until assigned.
''' </summary>
Public Class ExchangeObjectTransfertListToInvMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public ids As List(Of UInteger)

#End Region

End Class
