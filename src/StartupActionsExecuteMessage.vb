''' <summary>
''' Network message with only a protocol id and no payload fields.
''' </summary>
Public Class StartupActionsExecuteMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
End Class
