''' <summary>
''' Network message carrying an unsigned spell id and a requested spell level.
''' </summary>
Public Class SpellUpgradeRequestMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public spellId As UInteger
    Public spellLevel As Integer
End Class
