Public Class ChatAbstractServerMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    Public channel As UInt32
    Public content As String
    ''' <summary>
    ''' Same UInt32 timestamp and channel types as ChatMessageReportMessage.
    ''' </summary>
    Public timestamp As UInt32
    Public fingerprint As String
End Class
