Public Class CharacterSelectedSuccessMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' infos is Nothing until assigned, and dereferencing it earlier throws NullReferenceException.
    ''' </summary>
    Public infos As CharacterBaseInformations
    Public isCollectingStats As Boolean
End Class
