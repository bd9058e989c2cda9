Public Class ChatClientMultiMessage
    Inherits ChatAbstractClientMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' Declared here, not in ChatAbstractClientMessage, so private messages have no channel.
    ''' </summary>
    Public channel As UInt32

End Class
