''' <summary>
''' Network message carrying a spell id and level, both as signed integers.
''' </summary>
Public Class SpellUpgradeSuccessMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public spellId As Integer
    Public spellLevel As Integer
End Class
