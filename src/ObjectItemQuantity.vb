Public Class ObjectItemQuantity
    Inherits NetworkType

    Public Property ProtocolID As Integer
    Public objectUID As UInteger
    Public quantity As UInteger

    Public Sub Serialize(re As FastReader)
        WriteUnsignedInt(re, objectUID)
        WriteUnsignedInt(re, quantity)
    End Sub

    Public Sub Deserialize(re As FastReader)
        objectUID = ReadUnsignedInt(re)
        quantity = ReadUnsignedInt(re)
    End Sub
End Class
