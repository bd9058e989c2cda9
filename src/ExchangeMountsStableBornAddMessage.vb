''' <summary>
''' Adds no fields: carries the inherited mount list and shadows only ProtocolID.
''' </summary>
Public Class ExchangeMountsStableBornAddMessage
    Inherits ExchangeMountsStableAddMessage

#Region " Fields "

    Public Shadows Property ProtocolID As Integer

    Private _isInitialized As Boolean

#End Region

End Class
