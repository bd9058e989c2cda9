Public Class ChatClientMultiWithObjectMessage
    Inherits ChatClientMultiMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' objects starts as Nothing, so assign a list before adding items.
    ''' </summary>
    Public objects As List(Of ObjectItem)

End Class
