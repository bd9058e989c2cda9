''' <summary>
''' Base network type for social group data; Deserialize routes to an overridable per-type step that
''' reads nothing here, so no bytes are consumed.
''' </summary>
Public Class AbstractSocialGroupInfos
    Inherits NetworkType

    Public Property ProtocolID As Integer

    Sub New()
    End Sub

    Public Overridable Sub Init()
    End Sub

    Public Overridable Sub Deserialize(ByVal reader As BigEndianReader)
        Me.deserializeAs_AbstractSocialGroupInfos(reader)
    End Sub

    Public Overridable Sub deserializeAs_AbstractSocialGroupInfos(ByVal reader As BigEndianReader)
    End Sub

End Class
