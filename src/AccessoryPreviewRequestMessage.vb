' Request listing generic ids: an unsigned short count, then that many variable-length unsigned
' ints appended to genericId in order.
Imports System.Collections.Generic

Public Class AccessoryPreviewRequestMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean
    Public genericId As List(Of UInteger)

    Sub New()
        genericId = New List(Of UInteger)()
    End Sub

    Public Overridable Sub Init()
    End Sub

    Public Overridable Sub Deserialize(ByVal reader As BigEndianReader)
        Me.deserializeAs_AccessoryPreviewRequestMessage(reader)
    End Sub

    Public Overridable Sub deserializeAs_AccessoryPreviewRequestMessage(ByVal reader As BigEndianReader)
        ' The list is never cleared, so a second read on the same instance appends; counts of 2
        ' and then 3 give five entries.
        Dim count As Integer = reader.ReadUShort
        Dim i As Integer = 0
        Do While (i < count)
            Me.genericId.Add(reader.ReadVarUhInt)
            i += 1
        Loop
    End Sub

End Class
