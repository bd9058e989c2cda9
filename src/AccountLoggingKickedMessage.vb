''' <summary>
''' Kick notice giving a remaining duration as days, hours and minutes.
''' </summary>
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

    Public Overridable Sub Deserialize(ByVal reader As BigEndianReader)
        Me.deserializeAs_AccountLoggingKickedMessage(reader)
    End Sub

    Public Overridable Sub deserializeAs_AccountLoggingKickedMessage(ByVal reader As BigEndianReader)
        ' Each part is a variable-length unsigned short stored in its own field, with no
        ' combining; for example, 1, 2 and 30 stay as three separate values.
        Me.days = reader.ReadVarUhShort
        Me.hours = reader.ReadVarUhShort
        Me.minutes = reader.ReadVarUhShort
    End Sub

End Class
