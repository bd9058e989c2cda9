Public Class CharacterLevelUpMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' newLevel is unsigned and reads zero before it is assigned.
    ''' </summary>
    Public newLevel As UInt32
End Class
