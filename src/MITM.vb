''' <summary>
''' The connection that AccountSelected and Exchangeplug hold; nothing calls a member on it.
''' </summary>
Public Class MITM
End Class
