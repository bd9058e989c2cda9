''' <summary>
''' Reads a tax collector record from a big-endian stream in a fixed order: integer id, two
''' variable-length name ids, nested additional information, world coordinates, sub-area, state
''' byte, nested EntityLook, then a counted list of complements of several kinds. The constructor
''' creates the complements list and deserialization only appends to it, so reading twice into one
''' instance keeps the first read's entries. Deserialize only forwards to
''' deserializeAs_TaxCollectorInformations.
''' </summary>
Public Class TaxCollectorInformations
    Inherits NetworkType
    Public Property ProtocolID As Integer
    Public uniqueId As Integer
    Public firtNameId As UInteger
    Public lastNameId As UInteger
    Public additionalInfos As AdditionalTaxCollectorInformations
    Public worldX As Integer
    Public worldY As Integer
    Public subAreaId As UInteger
    Public state As UInteger
    Public look As EntityLook
    ''' <summary>
    ''' complements is typed as the base class; use TypeOf to tell its kinds apart, because
    ''' ProtocolID read through it returns the base property.
    ''' </summary>
    Public complements As List(Of TaxCollectorComplementaryInformations)

    Sub New()
        complements = New List(Of TaxCollectorComplementaryInformations)()
    End Sub

    Public Overridable Sub Deserialize(ByVal reader As BigEndianReader)
        Me.deserializeAs_TaxCollectorInformations(reader)
    End Sub

    Public Overridable Sub deserializeAs_TaxCollectorInformations(ByVal reader As BigEndianReader)
        Me.uniqueId = reader.ReadInteger
        Me.firtNameId = reader.ReadVarUhShort
        Me.lastNameId = reader.ReadVarUhShort
        Me.additionalInfos = New AdditionalTaxCollectorInformations
        Me.additionalInfos.Deserialize(reader)
        ' Coordinates are signed 16-bit values widened into Integer.
        Me.worldX = reader.ReadShort
        Me.worldY = reader.ReadShort
        Me.subAreaId = reader.ReadVarUhShort
        Me.state = reader.ReadByte
        Me.look = New EntityLook
        Me.look.Deserialize(reader)
        ' Each complement is preceded by the type id that says which kind it is.
        For i As Integer = 1 To reader.ReadUShort
            Dim typeId As UShort = reader.ReadUShort
            Dim complement As TaxCollectorComplementaryInformations
            ' The type id picks the subclass to build: 448 is the base kind, 372 loot, 446 guild.
            ' Any other id throws, and the complements already read stay in the list.
            Select Case typeId
                Case 448
                    complement = New TaxCollectorComplementaryInformations
                Case 372
                    complement = New TaxCollectorLootInformations
                Case 446
                    complement = New TaxCollectorGuildInformations
                Case Else
                    Throw New Exception("Unknown TaxCollectorComplementaryInformations type id " & typeId & ".")
            End Select
            complement.Deserialize(reader)
            Me.complements.Add(complement)
        Next
    End Sub
End Class
