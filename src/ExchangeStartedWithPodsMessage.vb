''' <summary>
''' Adds weight data for two characters to the inherited exchangeType: each has a Double id plus
''' current and maximum weight as UInteger. All of these default to zero until assigned.
''' </summary>
Public Class ExchangeStartedWithPodsMessage
    Inherits ExchangeStartedMessage

#Region " Fields "

    Public Shadows Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public firstCharacterId As Double
    Public firstCharacterCurrentWeight As UInteger
    Public firstCharacterMaxWeight As UInteger
    Public secondCharacterId As Double
    Public secondCharacterCurrentWeight As UInteger
    Public secondCharacterMaxWeight As UInteger

#End Region

End Class
