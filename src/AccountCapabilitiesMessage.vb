Public Class AccountCapabilitiesMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean
    Public accountId As UInteger
    Public tutorialAvailable As Boolean
    Public breedsVisible As UInteger
    Public breedsAvailable As UInteger
    Public status As Integer
    Public canCreateNewCharacter As Boolean

    Sub New()
    End Sub

    Public Overridable Sub Init()
    End Sub

    Public Overridable Sub Deserialize(ByVal _param1 As BigEndianReader)
        Me.deserializeAs_AccountCapabilitiesMessage(_param1)
    End Sub

    Public Overridable Sub deserializeAs_AccountCapabilitiesMessage(ByVal _param1 As BigEndianReader)
        ' The order must match the stream: fixed 32-bit ints, booleans and one byte, with no
        ' variable-length reads.
        Me.accountId = _param1.ReadInteger
        Me.tutorialAvailable = _param1.ReadBoolean
        Me.breedsVisible = _param1.ReadInteger
        Me.breedsAvailable = _param1.ReadInteger
        ' status is read as a signed byte, so it ranges from -128 to 127.
        Me.status = _param1.ReadSByte
        Me.canCreateNewCharacter = _param1.ReadBoolean
    End Sub
End Class
