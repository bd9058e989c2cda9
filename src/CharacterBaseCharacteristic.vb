Public Class CharacterBaseCharacteristic
    Inherits NetworkType

    Public Property ProtocolID As Integer


    ''' <summary>
    ''' Five separate signed parts, and this class holds no total of them.
    ''' </summary>
    Public [base] As Integer
    Public additionnal As Integer
    Public objectsAndMountBonus As Integer
    Public alignGiftBonus As Integer
    Public contextModif As Integer
End Class
