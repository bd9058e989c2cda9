Public Class CellWithOrientation
    Private m_Id As Integer
    Private m_Orientation As Integer
    Private m_X As Integer
    Private m_Y As Integer
    ''' <summary>
    ''' Short holds -32768 to 32767, and converting larger values throws OverflowException.
    ''' </summary>
    Private m_CompressedValue As Short
End Class
