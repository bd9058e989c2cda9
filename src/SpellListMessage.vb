''' <summary>
''' Network message carrying a list of spell items and a previsualization flag.
''' </summary>
Public Class SpellListMessage
    Inherits NetworkMessage
    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean = False

    Public spellPrevisualization As Boolean
    Public spells As List(Of SpellItem)
End Class
