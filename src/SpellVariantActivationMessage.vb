''' <summary>
''' Network message with a result flag and the ids of the activated and deactivated spell variants.
''' </summary>
Public Class SpellVariantActivationMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public result As Boolean
    Public activatedSpellId As UInteger
    Public deactivatedSpellId As UInteger
End Class
