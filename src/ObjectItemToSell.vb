Public Class ObjectItemToSell
    Inherits NetworkType
End Class
