Public Class CharacterStatsListMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' stats is a reference that stays Nothing until the message is filled.
    ''' </summary>
    Public stats As CharacterCharacteristicsInformations
End Class
