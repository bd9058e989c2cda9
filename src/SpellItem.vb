''' <summary>
''' Item subtype carrying a spell id and the level of that spell.
''' </summary>
Public Class SpellItem
    Inherits Item
    Public Property ProtocolID As Integer

    Public spellId As Integer
    Public spellLevel As Integer
End Class
