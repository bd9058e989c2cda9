''' <summary>
''' The look of an entity; each of its subentities holds another full EntityLook.
''' </summary>
Public Class EntityLook
    Inherits NetworkType

    Public bonesId As UInteger
    Public skins As List(Of UInteger)
    Public indexedColors As List(Of Integer)
    Public scales As List(Of Integer)
    Public subentities As List(Of SubEntity)

    Sub New()
        skins = New List(Of UInteger)()
        indexedColors = New List(Of Integer)()
        scales = New List(Of Integer)()
        subentities = New List(Of SubEntity)()
    End Sub

    Public Overridable Sub Deserialize(ByVal _param1 As BigEndianReader)
        Me.deserializeAs_EntityLook(_param1)
    End Sub

    Public Overridable Sub deserializeAs_EntityLook(ByVal param1 As BigEndianReader)
        ' Each list is an unsigned 16-bit count followed by its entries.
        Me.bonesId = param1.ReadVarUhShort
        For _loc2_ As Integer = 1 To param1.ReadUShort
            Me.skins.Add(param1.ReadVarUhShort)
        Next
        For _loc2_ As Integer = 1 To param1.ReadUShort
            Me.indexedColors.Add(param1.ReadInteger)
        Next
        For _loc2_ As Integer = 1 To param1.ReadUShort
            Me.scales.Add(param1.ReadVarShort)
        Next
        For _loc2_ As Integer = 1 To param1.ReadUShort
            Dim _loc3_ As SubEntity = New SubEntity
            _loc3_.Deserialize(param1)
            Me.subentities.Add(_loc3_)
        Next
    End Sub

End Class
