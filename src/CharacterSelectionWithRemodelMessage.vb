Public Class CharacterSelectionWithRemodelMessage
    Inherits CharacterSelectionMessage

    ''' <summary>
    ''' Hides CharacterSelectionMessage.ProtocolID when accessed through this type.
    ''' </summary>
    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    Public remodel As RemodelingInformation
End Class
