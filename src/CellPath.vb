Public Class CellPath

    Public X As Double

    Public Y As Double

    Public Weight As Double

    Public Distance As Double

    ''' <summary>
    ''' References another CellPath, so a cycle makes any walk along path never end.
    ''' </summary>
    Public path As CellPath
End Class
