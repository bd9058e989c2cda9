''' <summary>
''' Message with no payload: its read step consumes no bytes.
''' </summary>
Public Class AccountLinkRequiredMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer

    Sub New()
    End Sub

    Public Overridable Sub Init()
    End Sub

    Public Overridable Sub Deserialize(ByVal reader As BigEndianReader)
        Me.deserializeAs_AccountLinkRequiredMessage(reader)
    End Sub

    Public Overridable Sub deserializeAs_AccountLinkRequiredMessage(ByVal reader As BigEndianReader)
    End Sub

End Class
