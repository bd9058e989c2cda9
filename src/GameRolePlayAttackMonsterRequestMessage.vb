''' <summary>
''' Message carrying a single Double monsterGroupId plus a settable ProtocolID.
''' </summary>
Public Class GameRolePlayAttackMonsterRequestMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public monsterGroupId As Double

    End Class
