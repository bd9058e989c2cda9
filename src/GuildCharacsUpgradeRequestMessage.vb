''' <summary>
''' Message carrying a single unsigned charaTypeTarget plus a settable ProtocolID.
''' </summary>
Public Class GuildCharacsUpgradeRequestMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public charaTypeTarget As UInteger

    End Class
