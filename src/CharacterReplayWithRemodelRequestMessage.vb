Public Class CharacterReplayWithRemodelRequestMessage
    Inherits CharacterReplayRequestMessage

    ''' <summary>
    ''' Hides CharacterReplayRequestMessage.ProtocolID when accessed through this type.
    ''' </summary>
    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    Public remodel As RemodelingInformation
End Class
