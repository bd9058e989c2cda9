''' <summary>
''' Base of SpellItem, GoldItem and ObjectItem.
''' </summary>
Public Class Item
    Inherits NetworkType
End Class
