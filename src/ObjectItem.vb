''' <summary>
''' An item in the object messages: position (one byte), objectGID (two bytes), then objectUID
''' and quantity (four bytes each).
''' </summary>
Public Class ObjectItem
    Inherits Item

    Public Property ProtocolID As Integer
    Public position As UInteger
    Public objectGID As UInteger
    Public objectUID As UInteger
    Public quantity As UInteger

    Public Sub Serialize(re As FastReader)
        WriteUnsignedByte(re, position)
        WriteShort(re, IL2Utils.ToShort(objectGID))
        WriteUnsignedInt(re, objectUID)
        WriteUnsignedInt(re, quantity)
    End Sub

    Public Sub Deserialize(re As FastReader)
        position = ReadUnsignedByte(re)
        objectGID = ReadUnsignedShort(re)
        objectUID = ReadUnsignedInt(re)
        quantity = ReadUnsignedInt(re)
    End Sub
End Class
