' Reads a list of tax collector records: an unsigned short count, then that many records, each
' decoded by its own Deserialize in wire order.
Imports System.Collections.Generic

Public Class AbstractTaxCollectorListMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean
    Public informations As List(Of TaxCollectorInformations)

    Sub New()
        ' The list is created only here and never cleared, so deserializing the same instance
        ' twice appends to the earlier entries.
        informations = New List(Of TaxCollectorInformations)()
    End Sub

    Public Overridable Sub Init()
    End Sub

    Public Overridable Sub Deserialize(ByVal reader As BigEndianReader)
        Me.deserializeAs_AbstractTaxCollectorListMessage(reader)
    End Sub

    Public Overridable Sub deserializeAs_AbstractTaxCollectorListMessage(ByVal reader As BigEndianReader)
        ' A count of zero leaves the list empty.
        Dim count As Integer = reader.ReadUShort()
        Dim i As Integer = 0
        Do While (i < count)
            Dim information As TaxCollectorInformations = New TaxCollectorInformations
            information.Deserialize(reader)
            Me.informations.Add(information)
            i += 1
        Loop
    End Sub

End Class
