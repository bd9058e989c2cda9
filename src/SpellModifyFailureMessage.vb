''' <summary>
''' Network message with no payload fields beyond its protocol id.
''' </summary>
Public Class SpellModifyFailureMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
End Class
