Public Class ChatClientMultiWithObjectMessage
    Inherits ChatClientMultiMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' objectts starts as Nothing, so assign a list before adding items.
    ''' </summary>
    Public objectts As List(Of ObjectItem)

End Class
