Public Class CharacterCapabilitiesMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' Stored as one UInt32 value, not as a collection.
    ''' </summary>
    Public guildEmblemSymbolCategories As UInt32
End Class
