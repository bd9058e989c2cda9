''' <summary>
''' Same channel and enable fields as ChannelEnablingChangeMessage, but the two types are unrelated.
''' </summary>
Public Class ChannelEnablingMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    Public channel As UInt32
    Public enable As Boolean
End Class
