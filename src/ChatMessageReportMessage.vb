Public Class ChatMessageReportMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    Public senderName As String
    Public content As String
    Public timestamp As UInt32
    Public channel As UInt32
    ''' <summary>
    ''' fingerprint matches the ChatAbstractServerMessage field of the same name and type.
    ''' </summary>
    Public fingerprint As String
    Public reason As UInt32
End Class
