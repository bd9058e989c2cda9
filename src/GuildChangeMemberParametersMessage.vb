''' <summary>
''' Message with a Double memberId and unsigned rank, experienceGivenPercent and rights; nothing
''' here keeps the percent within 0 to 100.
''' </summary>
Public Class GuildChangeMemberParametersMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public memberId As Double

        Public rank As UInteger

        Public experienceGivenPercent As UInteger

        Public rights As UInteger

    End Class
