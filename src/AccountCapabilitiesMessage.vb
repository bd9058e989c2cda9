''' <summary>
''' Account capability message whose fields are read in a fixed order with no tags, so the order
''' here must match the order in which they were written.
''' </summary>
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

    Public Overridable Sub Deserialize(ByVal reader As BigEndianReader)
        Me.deserializeAs_AccountCapabilitiesMessage(reader)
    End Sub

    Public Overridable Sub deserializeAs_AccountCapabilitiesMessage(ByVal reader As BigEndianReader)
        ' These are fixed-width reads, unlike the variable-length reads used for most other
        ' numbers in these messages.
        Me.accountId = reader.ReadInteger
        Me.tutorialAvailable = reader.ReadBoolean
        Me.breedsVisible = reader.ReadInteger
        Me.breedsAvailable = reader.ReadInteger
        ' Status is read as a signed byte, so it lies between -128 and 127.
        Me.status = reader.ReadSByte
        ' The flag is the last field, so it must be read after status.
        Me.canCreateNewCharacter = reader.ReadBoolean
    End Sub
End Class
