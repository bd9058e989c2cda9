Public Class ObjectItemGenericQuantityPrice
    Inherits NetworkType
End Class
