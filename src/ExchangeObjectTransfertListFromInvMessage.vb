''' <summary>
''' ids is Nothing until assigned. An empty list and Nothing are different states.
''' </summary>
Public Class ExchangeObjectTransfertListFromInvMessage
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
