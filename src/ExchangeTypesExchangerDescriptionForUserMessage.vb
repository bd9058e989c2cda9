''' <summary>
''' typeDescription holds UInteger values and is Nothing until assigned.
''' </summary>
Public Class ExchangeTypesExchangerDescriptionForUserMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public typeDescription As List(Of UInteger)

#End Region

End Class
