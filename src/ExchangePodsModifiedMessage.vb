''' <summary>
''' Weights are UInteger. maxWeight 1000 minus currentWeight 250 gives 750, but 1000 minus 1200
''' throws OverflowException under default checks.
''' </summary>
Public Class ExchangePodsModifiedMessage
    Inherits ExchangeObjectMessage

#Region " Fields "

    Public Shadows Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public currentWeight As UInteger
    ''' <summary>
    ''' Nothing here keeps maxWeight at or above currentWeight.
    ''' </summary>
    Public maxWeight As UInteger

#End Region

End Class
