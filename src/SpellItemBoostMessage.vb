''' <summary>
''' Network message naming a spell and one of its stats, with a signed value.
''' </summary>
Public Class SpellItemBoostMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public statId As UInteger
    Public spellId As UInteger
    Public value As Integer
End Class
