Public Class ChallengeTargetsListMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' targetIds and targetCells are separate lists, and nothing here pairs them by index.
    ''' </summary>
    Public targetIds As List(Of Double)
    Public targetCells As List(Of Integer)
End Class
