''' <summary>
''' Narrowing that keeps the low bits as two's complement and never throws.
''' </summary>
Public Class IL2Utils
    ''' <summary>
    ''' The low 16 bits: 65535 gives -1.
    ''' </summary>
    Public Shared Function ToShort(value As Long) As Short
        Return CShort(((value And &HFFFFL) Xor &H8000L) - &H8000L)
    End Function

    ''' <summary>
    ''' The low 8 bits: 200 gives -56.
    ''' </summary>
    Public Shared Function ToSByte(value As Long) As SByte
        Return CSByte(((value And &HFFL) Xor &H80L) - &H80L)
    End Function
End Class
