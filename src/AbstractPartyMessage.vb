''' <summary>
''' Base for party messages: Deserialize hands off to an overridable step that reads the party id as
''' a variable-length unsigned int.
''' </summary>
Public Class AbstractPartyMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean
    Public partyId As UInteger
    Sub New()
    End Sub

    Public Overridable Sub Init()
    End Sub

    ''' <summary>
    ''' Subclasses call MyBase here first, so the party id is read before their own fields.
    ''' </summary>
    Public Overridable Sub Deserialize(ByVal reader As BigEndianReader)
        Me.deserializeAs_AbstractPartyMessage(reader)
    End Sub

    Public Overridable Sub deserializeAs_AbstractPartyMessage(ByVal reader As BigEndianReader)
        Me.partyId = reader.ReadVarUhInt
    End Sub

End Class
