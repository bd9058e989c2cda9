''' <summary>
''' Network message carrying a list of StartupActionAddObject entries.
''' </summary>
Public Class StartupActionsListMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public actions As List(Of StartupActionAddObject)
End Class
