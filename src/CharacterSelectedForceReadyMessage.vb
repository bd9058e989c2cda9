Public Class CharacterSelectedForceReadyMessage
    Inherits NetworkMessage

    ''' <summary>
    ''' Declares no fields besides ProtocolID.
    ''' </summary>
    Public Property ProtocolID As Integer
End Class
