''' <summary>
''' Statistic subtype holding a String value, which starts as Nothing.
''' </summary>
Public Class StatisticDataString
    Inherits StatisticData
    Public Shadows Property ProtocolID As Integer
    Public value As String
End Class
