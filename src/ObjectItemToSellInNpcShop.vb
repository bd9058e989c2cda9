Public Class ObjectItemToSellInNpcShop
    Inherits NetworkType
End Class
