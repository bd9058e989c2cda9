''' <summary>
''' The big-endian buffer of the object messages: New FastReader() to write and ToArray for what
''' was written, New FastReader(bytes) to read.
''' </summary>
Public Class FastReader
    Inherits BigEndianReader

    Sub New()
        MyBase.New(New MemoryStream())
    End Sub

    Sub New(bytes As Byte())
        MyBase.New(bytes)
    End Sub

    ''' <summary>
    ''' Writes the bytes of a BitConverter value most significant first.
    ''' </summary>
    Friend Sub WriteBigEndian(bytes As Byte())
        If BitConverter.IsLittleEndian Then Array.Reverse(bytes)
        stream.Write(bytes, 0, bytes.Length)
    End Sub

    Public Sub WriteShort(value As Short)
        WriteBigEndian(BitConverter.GetBytes(value))
    End Sub

    Public Sub WriteByte(value As SByte)
        stream.WriteByte(CByte(value And &HFF))
    End Sub

    Public Function ToArray() As Byte()
        Return stream.ToArray()
    End Function
End Class
