''' <summary>
''' Adds the paddocked list. The stabled list is inherited, and each list is Nothing independently.
''' </summary>
Public Class ExchangeStartOkMountMessage
    Inherits ExchangeStartOkMountWithOutPaddockMessage

#Region " Fields "

    ''' <summary>
    ''' Hides ExchangeStartOkMountWithOutPaddockMessage.ProtocolID only for references typed as this
    ''' class.
    ''' </summary>
    Public Shadows Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public paddockedMountsDescription As List(Of MountClientData)

#End Region

End Class
