Public Class InventoryContentMessage
    Inherits NetworkMessage
End Class
