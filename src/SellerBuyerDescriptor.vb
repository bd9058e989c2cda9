Public Class SellerBuyerDescriptor
    Inherits NetworkType
End Class
