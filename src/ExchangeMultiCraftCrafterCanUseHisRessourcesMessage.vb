''' <summary>
''' allowed defaults to False, so an unfilled instance reads as not allowed.
''' </summary>
Public Class ExchangeMultiCraftCrafterCanUseHisRessourcesMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public allowed As Boolean

#End Region

End Class
