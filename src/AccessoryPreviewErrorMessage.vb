''' <summary>
''' Message carrying a single error code, read as a variable-length unsigned short into the error
''' field.
''' </summary>
Public Class AccessoryPreviewErrorMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean
    ''' <summary>
    ''' Brackets are needed because Error is a reserved word in Visual Basic.
    ''' </summary>
    Public [error] As UInteger

    Sub New()
    End Sub

    Public Overridable Sub Init()
    End Sub

    Public Overridable Sub Deserialize(ByVal reader As BigEndianReader)
        Me.deserializeAs_AccessoryPreviewErrorMessage(reader)
    End Sub

    Public Overridable Sub deserializeAs_AccessoryPreviewErrorMessage(ByVal reader As BigEndianReader)
        Me.error = reader.ReadVarUhShort
    End Sub

End Class
