''' <summary>
''' Message with a Double casterId, unsigned targetCellId and spellId, and a signed Integer
''' spellLevel.
''' </summary>
Public Class GameRolePlaySpellAnimMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public casterId As Double

        Public targetCellId As UInteger

        Public spellId As UInteger

        Public spellLevel As Integer

    End Class
