Public Class CharacterHardcoreOrEpicInformations
    Inherits CharacterBaseInformations

    ''' <summary>
    ''' Declared again here, so it hides CharacterBaseInformations.ProtocolID for this type.
    ''' </summary>
    Public Property ProtocolID As Integer


    Public deathState As UInt32
    Public deathCount As UInt32
    Public deathMaxLevel As UInt32
End Class
