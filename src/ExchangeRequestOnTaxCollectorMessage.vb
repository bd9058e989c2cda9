''' <summary>
''' taxCollectorId is a signed Integer, unlike the Double ids in other messages here.
''' </summary>
Public Class ExchangeRequestOnTaxCollectorMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public taxCollectorId As Integer

#End Region

End Class
