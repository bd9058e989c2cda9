Public Class CharacterToRemodelInformations
    Inherits CharacterRemodelingInformation

    Public Property ProtocolID As Integer


    ''' <summary>
    ''' Each mask is a UInt32, so it holds at most 32 bits.
    ''' </summary>
    Public possibleChangeMask As UInt32
    Public mandatoryChangeMask As UInt32
End Class
