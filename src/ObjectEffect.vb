Public Class ObjectEffect
    Inherits NetworkType
End Class
