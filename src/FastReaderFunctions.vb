''' <summary>
''' The reads and writes that the object messages call unqualified, the FastReader first.
''' </summary>
Public Module FastReaderFunctions
    Public Sub WriteUnsignedInt(re As FastReader, value As UInteger)
        re.WriteBigEndian(BitConverter.GetBytes(value))
    End Sub

    Public Function ReadUnsignedInt(re As FastReader) As UInteger
        Return CUInt(re.ReadInteger() And &HFFFFFFFFL)
    End Function

    Public Sub WriteUnsignedByte(re As FastReader, value As UInteger)
        re.WriteByte(IL2Utils.ToSByte(value))
    End Sub

    Public Function ReadUnsignedByte(re As FastReader) As Byte
        Return re.ReadByte()
    End Function

    Public Sub WriteShort(re As FastReader, value As Short)
        re.WriteShort(value)
    End Sub

    Public Function ReadUnsignedShort(re As FastReader) As UShort
        Return re.ReadUShort()
    End Function

    Public Sub WriteDouble(re As FastReader, value As Double)
        re.WriteBigEndian(BitConverter.GetBytes(value))
    End Sub

    Public Function ReadDouble(re As FastReader) As Double
        Return re.ReadDouble()
    End Function
End Module
