''' <summary>
''' Message holding one entity look, which decodes itself from the reader.
''' </summary>
Public Class AccessoryPreviewMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean
    Public look As EntityLook

    Sub New()
        look = New EntityLook()
    End Sub

    Public Overridable Sub Init()
    End Sub

    Public Overridable Sub Deserialize(ByVal reader As BigEndianReader)
        Me.deserializeAs_AccessoryPreviewMessage(reader)
    End Sub

    Public Overridable Sub deserializeAs_AccessoryPreviewMessage(ByVal reader As BigEndianReader)
        ' A fresh look replaces the one built in the constructor, so each read starts from an
        ' empty object and does not layer onto earlier data.
        Me.look = New EntityLook
        Me.look.Deserialize(reader)
    End Sub

End Class
