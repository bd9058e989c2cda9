''' <summary>
''' Network message naming, by unsigned id, the spell variant to activate.
''' </summary>
Public Class SpellVariantActivationRequestMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public spellId As UInteger
End Class
