''' <summary>
''' objectsInfos is a list of ObjectItem and is Nothing until assigned.
''' </summary>
Public Class ExchangeStartedMountStockMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public objectsInfos As List(Of ObjectItem)

#End Region

End Class
