''' <summary>
''' itemTypeDescriptions is Nothing until assigned. Check it before iterating.
''' </summary>
Public Class ExchangeTypesItemsExchangerDescriptionForUserMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public itemTypeDescriptions As List(Of BidExchangerObjectInfo)

#End Region

End Class
