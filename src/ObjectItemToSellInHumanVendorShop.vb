Public Class ObjectItemToSellInHumanVendorShop
    Inherits NetworkType
End Class
