Public Class ObjectItemInformationWithQuantity
    Inherits NetworkType
End Class
