''' <summary>
''' Both weights are UInteger. maxWeight minus currentWeight overflows when current is larger.
''' </summary>
Public Class ExchangeWeightMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public currentWeight As UInteger
    Public maxWeight As UInteger

#End Region

End Class
