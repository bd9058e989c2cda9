Public Class CharacterExperienceGainMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Private _isInitialized As Boolean
    ''' <summary>
    ''' Four Double amounts, whose whole numbers stay exact only up to 2^53.
    ''' </summary>
    Public experienceCharacter As Double
    Public experienceMount As Double
    Public experienceGuild As Double
    Public experienceIncarnation As Double
End Class
