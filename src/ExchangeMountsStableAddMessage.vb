''' <summary>
''' Base of ExchangeMountsStableBornAddMessage. mountDescription is Nothing until assigned.
''' </summary>
Public Class ExchangeMountsStableAddMessage
    Inherits NetworkMessage

#Region " Fields "

    Public Property ProtocolID As Integer

    ''' <summary>
    ''' Private, so a derived class that declares its own _isInitialized gets a separate field.
    ''' </summary>
    Private _isInitialized As Boolean

    ''' <summary>
    ''' Gets or sets the protocol message fields.
    ''' </summary>
    Public mountDescription As List(Of MountClientData)

#End Region

End Class
