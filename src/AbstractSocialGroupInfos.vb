Public Class AbstractSocialGroupInfos
    Inherits NetworkType

    Public Property ProtocolID As Integer

    Sub New()
    End Sub

    Public Overridable Sub Init()
    End Sub

    Public Overridable Sub Deserialize(ByVal _param1 As BigEndianReader)
        Me.deserializeAs_AbstractSocialGroupInfos(_param1)
    End Sub

    ''' <summary>
    ''' This type reads nothing, so derived types must read all of their own fields.
    ''' </summary>
    Public Overridable Sub deserializeAs_AbstractSocialGroupInfos(ByVal _param1 As BigEndianReader)
    End Sub

End Class
