''' <summary>
''' Base of every network type that the messages carry.
''' </summary>
Public Class NetworkType
End Class
