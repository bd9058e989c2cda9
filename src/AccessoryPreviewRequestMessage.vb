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

    Public Overridable Sub Deserialize(ByVal _param1 As BigEndianReader)
        Me.deserializeAs_AccessoryPreviewRequestMessage(_param1)
    End Sub

    Public Overridable Sub deserializeAs_AccessoryPreviewRequestMessage(ByVal param1 As BigEndianReader)
        ' The 16-bit count is followed by that many variable-length ids, which are appended to
        ' genericId without clearing it.
        Dim _loc2_ As Integer = param1.ReadUShort
        Dim _loc3_ As Integer = 0
        Do While (_loc3_ < _loc2_)
            Me.genericId.Add(param1.ReadVarUhInt)
            _loc3_ += 1
        Loop
    End Sub

End Class
