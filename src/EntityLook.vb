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

    Public Overridable Sub Deserialize(ByVal reader As BigEndianReader)
        Me.deserializeAs_EntityLook(reader)
    End Sub

    Public Overridable Sub deserializeAs_EntityLook(ByVal reader As BigEndianReader)
        ' Each list is an unsigned 16-bit count followed by its entries.
        Me.bonesId = reader.ReadVarUhShort
        For i As Integer = 1 To reader.ReadUShort
            Me.skins.Add(reader.ReadVarUhShort)
        Next
        For i As Integer = 1 To reader.ReadUShort
            Me.indexedColors.Add(reader.ReadInteger)
        Next
        For i As Integer = 1 To reader.ReadUShort
            Me.scales.Add(reader.ReadVarShort)
        Next
        For i As Integer = 1 To reader.ReadUShort
            Dim entity As SubEntity = New SubEntity
            entity.Deserialize(reader)
            Me.subentities.Add(entity)
        Next
    End Sub

End Class
