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

    Public Overridable Sub Deserialize(ByVal _param1 As BigEndianReader)
        Me.deserializeAs_TaxCollectorInformations(_param1)
    End Sub

    Public Overridable Sub deserializeAs_TaxCollectorInformations(ByVal param1 As BigEndianReader)
        Me.uniqueId = param1.ReadInteger
        Me.firtNameId = param1.ReadVarUhShort
        Me.lastNameId = param1.ReadVarUhShort
        Me.additionalInfos = New AdditionalTaxCollectorInformations
        Me.additionalInfos.Deserialize(param1)
        Me.worldX = param1.ReadShort
        Me.worldY = param1.ReadShort
        Me.subAreaId = param1.ReadVarUhShort
        Me.state = param1.ReadByte
        Me.look = New EntityLook
        Me.look.Deserialize(param1)
        ' Each complement is preceded by the type id that says which kind it is.
        For _loc2_ As Integer = 1 To param1.ReadUShort
            Dim _loc3_ As UShort = param1.ReadUShort
            Dim _loc4_ As TaxCollectorComplementaryInformations
            Select Case _loc3_
                Case 448
                    _loc4_ = New TaxCollectorComplementaryInformations
                Case 372
                    _loc4_ = New TaxCollectorLootInformations
                Case 446
                    _loc4_ = New TaxCollectorGuildInformations
                Case Else
                    Throw New Exception("Unknown TaxCollectorComplementaryInformations type id " & _loc3_ & ".")
            End Select
            _loc4_.Deserialize(param1)
            Me.complements.Add(_loc4_)
        Next
    End Sub
End Class
