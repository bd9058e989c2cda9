''' <summary>
''' Message carrying a signed Integer taxCollectorId plus a settable ProtocolID.
''' </summary>
Public Class GameRolePlayTaxCollectorFightRequestMessage
        Inherits NetworkMessage

        Public Property ProtocolID As Integer
        Private _isInitialized As Boolean

        Public taxCollectorId As Integer

    End Class
