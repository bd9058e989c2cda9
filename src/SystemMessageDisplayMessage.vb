''' <summary>
''' Network message naming a system message id, a hang-up flag and string parameters for it.
''' </summary>
Public Class SystemMessageDisplayMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public hangUp As Boolean
    Public msgId As UInteger
    Public parameters As List(Of String)
End Class
