''' <summary>
''' Reads a sub entity from a big-endian stream: one byte each for binding point category and index,
''' then a nested EntityLook read from the same reader. Deserialize only forwards to
''' deserializeAs_SubEntity.
''' </summary>
Public Class SubEntity
    Inherits NetworkType
    Public Property ProtocolID As Integer
    Public bindingPointCategory As UInteger
    Public bindingPointIndex As UInteger
    ''' <summary>
    ''' subEntityLook is a full EntityLook held inside this entry.
    ''' </summary>
    Public subEntityLook As EntityLook

    Public Overridable Sub Deserialize(ByVal reader As BigEndianReader)
        Me.deserializeAs_SubEntity(reader)
    End Sub

    Public Overridable Sub deserializeAs_SubEntity(ByVal reader As BigEndianReader)
        Me.bindingPointCategory = reader.ReadByte
        Me.bindingPointIndex = reader.ReadByte
        ' A new EntityLook replaces any earlier one.
        Me.subEntityLook = New EntityLook
        Me.subEntityLook.Deserialize(reader)
    End Sub
End Class
