''' <summary>
''' Base of every network message; the messages hold their own fields.
''' </summary>
Public Class NetworkMessage
End Class
