Imports System.Collections.Generic

Public Class AccountHouseMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean
    Public houses As List(Of AccountHouseInformations)
    Sub New()
        houses = New List(Of AccountHouseInformations)()
    End Sub

    Public Overridable Sub Init()
    End Sub

    Public Overridable Sub Deserialize(ByVal _param1 As BigEndianReader)
        Me.deserializeAs_AccountHouseMessage(_param1)
    End Sub

    Public Overridable Sub deserializeAs_AccountHouseMessage(ByVal param1 As BigEndianReader)
        ' The count is an unsigned 16-bit prefix, and each house is read in full before the next
        ' begins.
        Dim _loc2_ As Integer = param1.ReadUShort()
        Dim _loc3_ As Integer = 0
        Do While (_loc3_ < _loc2_)
            Dim _loc4_ As AccountHouseInformations = New AccountHouseInformations
            _loc4_.Deserialize(param1)
            Me.houses.Add(_loc4_)
            _loc3_ += 1
        Loop
    End Sub

End Class
