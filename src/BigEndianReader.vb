''' <summary>
''' Reads the network's big-endian values from the start of a byte array; reading past the end
''' throws EndOfStreamException.
''' </summary>
Public Class BigEndianReader
    Protected ReadOnly stream As MemoryStream

    Sub New(bytes As Byte())
        Me.New(New MemoryStream(bytes))
    End Sub

    Protected Sub New(stream As MemoryStream)
        Me.stream = stream
    End Sub

    Private Function ReadBytes(count As Integer) As Byte()
        Dim bytes(count - 1) As Byte
        If stream.Read(bytes, 0, count) < count Then
            Throw New EndOfStreamException("Read past the end of the message.")
        End If
        Return bytes
    End Function

    ''' <summary>
    ''' Reads count bytes, most significant first, in the order BitConverter takes on this machine.
    ''' </summary>
    Private Function ReadBigEndian(count As Integer) As Byte()
        Dim bytes As Byte() = ReadBytes(count)
        If BitConverter.IsLittleEndian Then Array.Reverse(bytes)
        Return bytes
    End Function

    ''' <summary>
    ''' Reads an unsigned value stored 7 bits a byte, lowest group first, with 0x80 set on every
    ''' byte but the last.
    ''' </summary>
    Private Function ReadVar() As ULong
        Dim value As ULong = 0
        Dim shift As Integer = 0
        Do
            Dim b As Byte = ReadByte()
            value = value Or (CULng(b And &H7F) << shift)
            If (b And &H80) = 0 Then Return value
            shift += 7
        Loop
    End Function

    Public Function ReadByte() As Byte
        Return ReadBytes(1)(0)
    End Function

    Public Function ReadSByte() As SByte
        Return IL2Utils.ToSByte(ReadByte())
    End Function

    Public Function ReadBoolean() As Boolean
        Return ReadByte() <> 0
    End Function

    Public Function ReadShort() As Short
        Return BitConverter.ToInt16(ReadBigEndian(2), 0)
    End Function

    Public Function ReadUShort() As UShort
        Return BitConverter.ToUInt16(ReadBigEndian(2), 0)
    End Function

    Public Function ReadInteger() As Integer
        Return BitConverter.ToInt32(ReadBigEndian(4), 0)
    End Function

    Public Function ReadDouble() As Double
        Return BitConverter.ToDouble(ReadBigEndian(8), 0)
    End Function

    ''' <summary>
    ''' An unsigned 16-bit count of bytes, then the string in UTF-8.
    ''' </summary>
    Public Function ReadUTF() As String
        Return Encoding.UTF8.GetString(ReadBytes(ReadUShort()))
    End Function

    Public Function ReadVarUhShort() As UShort
        Return CUShort(ReadVar() And &HFFFFUL)
    End Function

    Public Function ReadVarShort() As Short
        Return IL2Utils.ToShort(ReadVarUhShort())
    End Function

    Public Function ReadVarUhInt() As UInteger
        Return CUInt(ReadVar() And &HFFFFFFFFUL)
    End Function

    Public Function ReadVarUhLong() As ULong
        Return ReadVar()
    End Function
End Class
