Public Class ChannelEnablingChangeMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    Public channel As UInt32
    ''' <summary>
    ''' enable defaults to False, so an unset message reads as disabling.
    ''' </summary>
    Public enable As Boolean
End Class
