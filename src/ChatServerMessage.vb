Public Class ChatServerMessage
    Inherits ChatAbstractServerMessage
End Class
