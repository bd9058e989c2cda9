Public Class ObjectItemToSellInBid
    Inherits NetworkType
End Class
