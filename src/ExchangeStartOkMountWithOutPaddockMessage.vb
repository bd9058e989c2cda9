''' <summary>
''' Base of ExchangeStartOkMountMessage. stabledMountsDescription is Nothing until assigned.
''' </summary>
Public Class ExchangeStartOkMountWithOutPaddockMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public stabledMountsDescription As List(Of MountClientData)

#End Region

End Class
