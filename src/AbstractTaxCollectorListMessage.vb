Imports System.Collections.Generic

Public Class AbstractTaxCollectorListMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean
    Public informations As List(Of TaxCollectorInformations)

    Sub New()
        informations = New List(Of TaxCollectorInformations)()
    End Sub

    Public Overridable Sub Init()
    End Sub

    Public Overridable Sub Deserialize(ByVal _param1 As BigEndianReader)
        Me.deserializeAs_AbstractTaxCollectorListMessage(_param1)
    End Sub

    Public Overridable Sub deserializeAs_AbstractTaxCollectorListMessage(ByVal param1 As BigEndianReader)
        ' The count is an unsigned 16-bit prefix, so there are at most 65535 entries, and zero
        ' leaves the list empty.
        Dim _loc2_ As Integer = param1.ReadUShort()
        Dim _loc3_ As Integer = 0
        Do While (_loc3_ < _loc2_)
            Dim _loc4_ As TaxCollectorInformations = New TaxCollectorInformations
            _loc4_.Deserialize(param1)
            ' Entries are appended and the list is never cleared, so reading twice into one
            ' instance keeps the earlier entries.
            Me.informations.Add(_loc4_)
            _loc3_ += 1
        Loop
    End Sub

End Class
