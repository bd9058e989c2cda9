Public Class AccessoryPreviewMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean
    Public look As EntityLook

    Sub New()
        look = New EntityLook()
    End Sub

    Public Overridable Sub Init()
    End Sub

    Public Overridable Sub Deserialize(ByVal _param1 As BigEndianReader)
        Me.deserializeAs_AccessoryPreviewMessage(_param1)
    End Sub

    Public Overridable Sub deserializeAs_AccessoryPreviewMessage(ByVal _param1 As BigEndianReader)
        ' A fresh look replaces the one made in the constructor, so a reused instance never keeps
        ' old look data.
        Me.look = New EntityLook
        Me.look.Deserialize(_param1)
    End Sub

End Class
