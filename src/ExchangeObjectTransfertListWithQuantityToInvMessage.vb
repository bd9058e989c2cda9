''' <summary>
''' ids and qtys are separate lists. Nothing here keeps their counts equal or their order aligned.
''' </summary>
Public Class ExchangeObjectTransfertListWithQuantityToInvMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public ids As List(Of UInteger)
    ''' <summary>
    ''' Entries are UInteger, so a quantity of 0 is representable but a negative one is not.
    ''' </summary>
    Public qtys As List(Of UInteger)

#End Region

End Class
