''' <summary>
''' Base network type for statistic values; subclasses add a typed value field.
''' </summary>
Public Class StatisticData
    Inherits NetworkType
    Public Property ProtocolID As Integer
End Class
