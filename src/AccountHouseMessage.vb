Imports System.Collections.Generic

Public Class AccountHouseMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean
    ''' <summary>
    ''' Filled only by deserialization, which appends without clearing, so reading into the same
    ''' instance twice accumulates both lists.
    ''' </summary>
    Public houses As List(Of AccountHouseInformations)
    Sub New()
        houses = New List(Of AccountHouseInformations)()
    End Sub

    Public Overridable Sub Init()
    End Sub

    Public Overridable Sub Deserialize(ByVal reader As BigEndianReader)
        ' Delegates to the type-specific reader so that a subclass can override either step.
        Me.deserializeAs_AccountHouseMessage(reader)
    End Sub

    Public Overridable Sub deserializeAs_AccountHouseMessage(ByVal reader As BigEndianReader)
        ' The count is an unsigned 16-bit prefix, and each house is read in full before the next
        ' begins.
        Dim count As Integer = reader.ReadUShort()
        Dim i As Integer = 0
        ' A zero count leaves the list as it was, and the reader moves forward only by the
        ' two-byte prefix.
        Do While (i < count)
            Dim house As AccountHouseInformations = New AccountHouseInformations
            house.Deserialize(reader)
            Me.houses.Add(house)
            i += 1
        Loop
    End Sub

End Class
