''' <summary>
''' Message carrying one GoldItem, whose sum is an unsigned amount.
''' </summary>
Public Class GoldAddedMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public gold As GoldItem

    End Class
