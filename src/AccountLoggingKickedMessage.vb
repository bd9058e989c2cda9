Public Class AccountLoggingKickedMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean
    Public days As UInteger
    Public hours As UInteger
    Public minutes As UInteger

    Sub New()
    End Sub

    Public Overridable Sub Init()
    End Sub

    Public Overridable Sub Deserialize(ByVal _param1 As BigEndianReader)
        Me.deserializeAs_AccountLoggingKickedMessage(_param1)
    End Sub

    Public Overridable Sub deserializeAs_AccountLoggingKickedMessage(ByVal _param1 As BigEndianReader)
        ' The three fields are variable-length shorts read in the order days, hours, minutes, and
        ' reordering them breaks the layout.
        Me.days = _param1.ReadVarUhShort
        Me.hours = _param1.ReadVarUhShort
        Me.minutes = _param1.ReadVarUhShort
    End Sub

End Class
