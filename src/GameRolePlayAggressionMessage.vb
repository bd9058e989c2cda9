''' <summary>
''' Message carrying two Double identifiers, attackerId and defenderId, with no check here that they
''' differ.
''' </summary>
Public Class GameRolePlayAggressionMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public attackerId As Double

        Public defenderId As Double

    End Class
