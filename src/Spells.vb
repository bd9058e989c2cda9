''' <summary>
''' Property bag for one spell's static data; spellLevels holds integer ids, not SpellLevels
''' objects, and nameId and descriptionId are strings.
''' </summary>
Public Class Spells
    Public Property descriptionId As String
    Public Property iconId As Integer
    Public Property id As Integer
    Public Property nameId As String
    Public Property scriptId As Integer
    Public Property scriptIdCritical As Integer
    Public Property scriptParams As String
    Public Property scriptParamsCritical As String
    Public Property spellLevels As List(Of Integer)
    Public Property typeId As Integer
End Class
