''' <summary>
''' objectGID is UInteger and defaults to 0 until assigned.
''' </summary>
Public Class ExchangeSetCraftRecipeMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public objectGID As UInteger

#End Region

End Class
