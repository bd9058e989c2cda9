Public Class SubEntity
    Inherits NetworkType
    Public Property ProtocolID As Integer
    Public bindingPointCategory As UInteger
    Public bindingPointIndex As UInteger
    ''' <summary>
    ''' subEntityLook is a full EntityLook held inside this entry.
    ''' </summary>
    Public subEntityLook As EntityLook

    Public Overridable Sub Deserialize(ByVal _param1 As BigEndianReader)
        Me.deserializeAs_SubEntity(_param1)
    End Sub

    Public Overridable Sub deserializeAs_SubEntity(ByVal _param1 As BigEndianReader)
        Me.bindingPointCategory = _param1.ReadByte
        Me.bindingPointIndex = _param1.ReadByte
        Me.subEntityLook = New EntityLook
        Me.subEntityLook.Deserialize(_param1)
    End Sub
End Class
