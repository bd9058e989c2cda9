Public Class HumanOption
    Inherits NetworkType
End Class
