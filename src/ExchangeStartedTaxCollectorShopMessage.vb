''' <summary>
''' kamas is UInteger, ranging from 0 to 4,294,967,295. objects is Nothing until assigned.
''' </summary>
Public Class ExchangeStartedTaxCollectorShopMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public objects As List(Of ObjectItem)
    Public kamas As UInteger

#End Region

End Class
