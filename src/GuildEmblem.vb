''' <summary>
''' Network type with unsigned symbolShape and backgroundShape and signed Integer colors for symbol
''' and background.
''' </summary>
Public Class GuildEmblem
        Inherits NetworkType

        Public Property ProtocolID As Integer

        Public symbolShape As UInteger

        Public symbolColor As Integer

        Public backgroundShape As UInteger

        Public backgroundColor As Integer

    End Class
