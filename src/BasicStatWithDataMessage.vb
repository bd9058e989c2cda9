''' <summary>
''' Adds a list of statistic data to the stat message, shadowing its ProtocolID.
''' </summary>
Public Class BasicStatWithDataMessage
Inherits BasicStatMessage


Public Shadows Property ProtocolID As Integer

Private _isInitialized As Boolean = False
Public datas As List(Of StatisticData)


End Class
