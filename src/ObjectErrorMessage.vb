Public Class ObjectErrorMessage
    Inherits NetworkMessage
End Class
