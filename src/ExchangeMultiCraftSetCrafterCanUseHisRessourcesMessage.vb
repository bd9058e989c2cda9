''' <summary>
''' allow defaults to False and a new instance carries that value until set.
''' </summary>
Public Class ExchangeMultiCraftSetCrafterCanUseHisRessourcesMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public allow As Boolean

#End Region

End Class
