''' <summary>
''' BulletinMessage subtype that adds only its own ProtocolID; all payload comes from the base.
''' </summary>
Public Class GuildBulletinMessage
        Inherits BulletinMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

    End Class
