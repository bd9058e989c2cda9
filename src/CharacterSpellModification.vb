Public Class CharacterSpellModification
    Inherits NetworkType

    Public Property ProtocolID As Integer


    Public modificationType As UInt32
    Public spellId As UInt32
    ''' <summary>
    ''' value holds a CharacterBaseCharacteristic object, not a number, and is Nothing until
    ''' assigned.
    ''' </summary>
    Public value As CharacterBaseCharacteristic
End Class
