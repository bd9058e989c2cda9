Public Class ChatAbstractClientMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' content is inherited by both client chat subclasses, and neither redeclares it.
    ''' </summary>
    Public content As String
End Class
