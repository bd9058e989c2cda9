Imports System.Runtime.CompilerServices

Public Class CellInfo
    Private Property Heuristic As Double

    ''' <summary>
    ''' Parent is an array reference that stays Nothing until set, so check it before indexing.
    ''' </summary>
    Public Property Parent As Integer()

    Public Property Opened As Boolean

    Public Property Closed As Boolean

    Public Property MovementCost As Integer

    Public Property X As Integer

    Public Property Y As Integer
End Class
