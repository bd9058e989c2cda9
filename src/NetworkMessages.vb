''' <summary>
''' Defines wire messages about inventory objects, item gains and ornaments. In each class,
''' Serialize writes the fields to a FastReader and Deserialize reads them back in the same order,
''' so the two methods of a class must be changed together. Scalar fields go through shared Write
''' and Read helpers, while nested ObjectItem and ObjectItemQuantity values serialize themselves
''' into the same stream. List messages write an element count and then each element, and their
''' Deserialize appends to a list the caller has already assigned. The ObjectUse and ObtainedItem
''' subclasses extend the base layout by placing their own fields after the base ones.
''' </summary>
Public Class ObjectModifiedMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean
    ''' <summary>
    ''' Item modified
    ''' </summary>
    Public [object] As ObjectItem

    Public Sub Serialize(re As FastReader)
        ' object must be set, either by the caller or by Deserialize, before this is called.
        [object].Serialize(re)
    End Sub

    Public Sub Deserialize(re As FastReader)
        ' A new ObjectItem is created on each call, so any item held before is replaced rather
        ' than updated, and afterwards Serialize has an object to write.
        [object] = New ObjectItem()
        [object].Deserialize(re)
    End Sub
End Class

''' <summary>
''' Describes moving one object: objectUID goes through the unsigned-int helpers and position
''' through the unsigned-byte helpers, in that order.
''' </summary>
Public Class ObjectMovementMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean

    Public objectUID As UInteger

    Public position As UInteger

    Public Sub Serialize(re As FastReader)
        WriteUnsignedInt(re, objectUID)
        WriteUnsignedByte(re, position)
    End Sub

    Public Sub Deserialize(re As FastReader)
        objectUID = ReadUnsignedInt(re)
        If (objectUID < 0) Then
            Throw New Exception("Forbidden value (" & objectUID & ") on element of ObjectMovementMessage.objectUID.")
        End If
        ' Reads must follow the Serialize order exactly; reading position before objectUID would
        ' misalign this field and every later one in the stream.
        position = ReadUnsignedByte(re)
        If (position < 0) Then
            Throw New Exception("Forbidden value (" & position & ") on element of ObjectMovementMessage.position.")
        End If
    End Sub
End Class

''' <summary>
''' Pairs one objectUID with a quantity, both through the unsigned-int helpers, with objectUID
''' first.
''' </summary>
Public Class ObjectQuantityMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean

    Public objectUID As UInteger

    Public quantity As UInteger

    Public Sub Serialize(re As FastReader)
        WriteUnsignedInt(re, objectUID)
        WriteUnsignedInt(re, quantity)
    End Sub

    Public Sub Deserialize(re As FastReader)
        objectUID = ReadUnsignedInt(re)
        If (objectUID < 0) Then
            Throw New Exception("Forbidden value (" & objectUID & ") on element of ObjectQuantityMessage.objectUID.")
        End If
        quantity = ReadUnsignedInt(re)
        If (quantity < 0) Then
            Throw New Exception("Forbidden value (" & quantity & ") on element of ObjectQuantityMessage.quantity.")
        End If
    End Sub
End Class

''' <summary>
''' Combines the movement and quantity layouts: objectUID, then position via the byte helper, then
''' quantity, and Deserialize mirrors that order.
''' </summary>
Public Class ObjectSetPositionMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean

    Public objectUID As UInteger

    Public position As UInteger

    Public quantity As UInteger

    Public Sub Serialize(re As FastReader)
        WriteUnsignedInt(re, objectUID)
        WriteUnsignedByte(re, position)
        WriteUnsignedInt(re, quantity)
    End Sub

    Public Sub Deserialize(re As FastReader)
        objectUID = ReadUnsignedInt(re)
        If (objectUID < 0) Then
            Throw New Exception("Forbidden value (" & objectUID & ") on element of ObjectSetPositionMessage.objectUID.")
        End If
        position = ReadUnsignedByte(re)
        If (position < 0) Then
            Throw New Exception("Forbidden value (" & position & ") on element of ObjectSetPositionMessage.position.")
        End If
        quantity = ReadUnsignedInt(re)
        If (quantity < 0) Then
            Throw New Exception("Forbidden value (" & quantity & ") on element of ObjectSetPositionMessage.quantity.")
        End If
    End Sub
End Class

''' <summary>
''' Base of the ObjectUse family: its Overridable Serialize and Deserialize handle only objectUID,
''' and subclasses call them through MyBase before handling their own fields.
''' </summary>
Public Class ObjectUseMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean
    Public objectUID As UInteger

    Public Overridable Sub Serialize(re As FastReader)
        WriteUnsignedInt(re, objectUID)
    End Sub

    Public Overridable Sub Deserialize(re As FastReader)
        objectUID = ReadUnsignedInt(re)
        If (objectUID < 0) Then
            Throw New Exception("Forbidden value (" & objectUID & ") on element of ObjectUseMessage.objectUID.")
        End If
    End Sub
End Class

Public Class ObjectUseMultipleMessage
    Inherits ObjectUseMessage

    ''' <summary>
    ''' Shadows hides the base ProtocolID rather than overriding it, so code that holds the instance
    ''' through an ObjectUseMessage reference reaches the base property, not this one.
    ''' </summary>
    Public Shadows Property ProtocolID As Integer
    Private _isInitialized As Boolean
    Public quantity As UInteger

    Public Overrides Sub Serialize(re As FastReader)
        ' The base call writes objectUID first and quantity follows, so for objectUID 7 and
        ' quantity 3 the stream holds 7 then 3.
        MyBase.Serialize(re)
        WriteUnsignedInt(re, quantity)
    End Sub

    Public Overrides Sub Deserialize(re As FastReader)
        ' Calling the base first consumes objectUID, which leaves the reader at quantity.
        MyBase.Deserialize(re)
        quantity = ReadUnsignedInt(re)
        If (quantity < 0) Then
            Throw New Exception("Forbidden value (" & quantity & ") on element of ObjectUseMultipleMessage.quantity.")
        End If
    End Sub
End Class
''' <summary>
''' Follows the same pattern as ObjectUseMultipleMessage, with cells placed after the base
''' objectUID.
''' </summary>
Public Class ObjectUseOnCellMessage
    Inherits ObjectUseMessage

    Public Shadows Property ProtocolID As Integer
    Private _isInitialized As Boolean
    Public cells As UInteger

    Public Overrides Sub Serialize(re As FastReader)
        MyBase.Serialize(re)
        WriteUnsignedInt(re, cells)
    End Sub

    Public Overrides Sub Deserialize(re As FastReader)
        MyBase.Deserialize(re)
        cells = ReadUnsignedInt(re)
        If (cells < 0) Then
            Throw New Exception("Forbidden value (" & cells & ") on element of ObjectUseOnCellMessage.cells.")
        End If
    End Sub
End Class
''' <summary>
''' Places characterId as a Double after the base objectUID.
''' </summary>
Public Class ObjectUseOnCharacterMessage
    Inherits ObjectUseMessage

    Public Shadows Property ProtocolID As Integer
    Private _isInitialized As Boolean
    Public characterId As Double

    Public Overrides Sub Serialize(re As FastReader)
        MyBase.Serialize(re)
        WriteDouble(re, Me.characterId)
    End Sub

    Public Overrides Sub Deserialize(re As FastReader)
        MyBase.Deserialize(re)
        Me.characterId = ReadDouble(re)
        ' Values outside plus or minus 9.00719925474099E+15 raise an exception; for example 1E16
        ' fails, while 0 or -5 pass.
        If (Me.characterId < -9.00719925474099E+15 OrElse Me.characterId > 9.00719925474099E+15) Then
            Throw New Exception("Forbidden value (" & Me.characterId.ToString() & ") on element of ObjectUseOnCharacterMessage.characterId.")
        End If
    End Sub
End Class

''' <summary>
''' Holds a list of ObjectItem entries, written as a count followed by each item's own
''' serialization.
''' </summary>
Public Class ObjectsAddedMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean

    Public [object] As List(Of ObjectItem)

    Public Sub Serialize(ByVal writer As FastReader)
        ' The count is converted with IL2Utils.ToShort when written and read back with ReadUShort,
        ' so the writer and reader must agree on the width of that prefix.
        writer.WriteShort(IL2Utils.ToShort([object].Count))
        Dim i As UInteger = 0
        Do While i < [object].Count
            ' The UInteger index is converted with CInt because List indexing takes an Integer.
            [object](CInt(i)).Serialize(writer)
            i = i + 1
        Loop
    End Sub

    ''' <summary>
    ''' Items are appended with Add, so [object] must already hold a list, and any entries already
    ''' in it stay ahead of the decoded ones; a count of 0 reads nothing beyond the prefix.
    ''' </summary>
    Public Sub Deserialize(ByVal reader As FastReader)
        Dim count As UInteger = reader.ReadUShort()
        Dim i As UInteger = 0
        Do While i < count
            Dim objectItem As ObjectItem = New ObjectItem()
            objectItem.Deserialize(reader)
            [object].Add(objectItem)
            i = i + 1
        Loop
    End Sub
End Class
''' <summary>
''' Holds a count-prefixed list of object UIDs, in which each UID is one unsigned-int value after
''' the count.
''' </summary>
Public Class ObjectsDeletedMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean

    Public objectUID As List(Of UInteger)

    Public Sub Serialize(re As FastReader)
        WriteShort(re, IL2Utils.ToShort(objectUID.Count))
        Dim i As UInteger = 0
        While (i < objectUID.Count)
            WriteUnsignedInt(re, objectUID(CType(i, Integer)))
            i = (i + 1)
        End While
    End Sub

    ''' <summary>
    ''' Appends to the existing objectUID list, which must be assigned beforehand; with a prefix of
    ''' 3 the loop reads exactly three UIDs.
    ''' </summary>
    Public Sub Deserialize(re As FastReader)
        Dim objectUIDLen As UInteger = ReadUnsignedShort(re)
        Dim i As UInteger = 0
        While (i < objectUIDLen)
            Dim objectUIDVal As UInteger = ReadUnsignedInt(re)
            If (objectUIDVal < 0) Then
                Throw New Exception("Forbidden value (" & objectUIDVal & ") on elements of objectUID.")
            End If
            objectUID.Add(objectUIDVal)
            i = (i + 1)
        End While
    End Sub
End Class

''' <summary>
''' Uses the same count-prefixed layout as ObjectsDeletedMessage, but each element is an
''' ObjectItemQuantity that reads and writes itself.
''' </summary>
Public Class ObjectsQuantityMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean

    Public objectsUIDAndQty As List(Of ObjectItemQuantity)

    Public Sub Serialize(re As FastReader)
        WriteShort(re, IL2Utils.ToShort(objectsUIDAndQty.Count))
        Dim i As UInteger = 0
        While (i < objectsUIDAndQty.Count)
            objectsUIDAndQty(CType(i, Integer)).Serialize(re)
            i = (i + 1)
        End While
    End Sub

    Public Sub Deserialize(re As FastReader)
        Dim objectsUIDAndQtyLen As UInteger = ReadUnsignedShort(re)
        Dim i As UInteger = 0
        While (i < objectsUIDAndQtyLen)
            ' A fresh ObjectItemQuantity is built for every element, so list entries never share
            ' an instance.
            Dim objectsUIDAndQtyVal As ObjectItemQuantity = New ObjectItemQuantity
            objectsUIDAndQtyVal.Deserialize(re)
            objectsUIDAndQty.Add(objectsUIDAndQtyVal)
            i = (i + 1)
        End While
    End Sub
End Class

''' <summary>
''' genericId is written as a short through IL2Utils.ToShort and read back as an unsigned short, and
''' baseQuantity follows as an unsigned int.
''' </summary>
Public Class ObtainedItemMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean

    Public genericId As UInteger
    ''' <summary>
    ''' Quantity
    ''' </summary>
    Public baseQuantity As UInteger

    Public Overridable Sub Serialize(re As FastReader)
        WriteShort(re, IL2Utils.ToShort(genericId))
        WriteUnsignedInt(re, baseQuantity)
    End Sub

    Public Overridable Sub Deserialize(re As FastReader)
        genericId = ReadUnsignedShort(re)
        If (genericId < 0) Then
            Throw New Exception("Forbidden value (" & genericId & ") on element of ObtainedItemMessage.genericId.")
        End If
        baseQuantity = ReadUnsignedInt(re)
        If (baseQuantity < 0) Then
            Throw New Exception("Forbidden value (" & baseQuantity & ") on element of ObtainedItemMessage.baseQuantity.")
        End If
    End Sub
End Class

''' <summary>
''' Extends ObtainedItemMessage by placing bonusQuantity after the two base fields.
''' </summary>
Public Class ObtainedItemWithBonusMessage
    Inherits ObtainedItemMessage

    Public Shadows Property ProtocolID As Integer
    Private _isInitialized As Boolean
    Public bonusQuantity As UInteger
    ''' <summary>
    ''' MyBase is not called here, so the base fields are written again in the same order; a change
    ''' to the base layout must be repeated in this method and in Deserialize below.
    ''' </summary>
    Public Overrides Sub Serialize(re As FastReader)
        WriteShort(re, IL2Utils.ToShort(Me.genericId))
        WriteUnsignedInt(re, Me.baseQuantity)
        WriteUnsignedInt(re, Me.bonusQuantity)
    End Sub
    Public Overrides Sub Deserialize(re As FastReader)
        Me.genericId = ReadUnsignedShort(re)
        If (Me.genericId < 0) Then
            Throw New Exception("Forbidden value (" & Me.genericId.ToString() & ") on element of ObtainedItemWithBonusMessage.genericId.")
        End If
        Me.baseQuantity = ReadUnsignedInt(re)
        If (Me.baseQuantity < 0) Then
            Throw New Exception("Forbidden value (" & Me.baseQuantity.ToString() & ") on element of ObtainedItemWithBonusMessage.baseQuantity.")
        End If
        Me.bonusQuantity = ReadUnsignedInt(re)
        If (Me.bonusQuantity < 0) Then
            Throw New Exception("Forbidden value (" & Me.bonusQuantity.ToString() & ") on element of ObtainedItemWithBonusMessage.bonusQuantity.")
        End If
    End Sub
End Class

''' <summary>
''' Carries a single eventType, written through IL2Utils.ToSByte and WriteByte and read with
''' ReadByte.
''' </summary>
Public Class OnConnectionEventMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean
    Public eventType As UInteger

    Public Sub Serialize(ByVal writer As FastReader)
        writer.WriteByte(IL2Utils.ToSByte(eventType))
    End Sub

    Public Sub Deserialize(ByVal reader As FastReader)
        eventType = reader.ReadByte()
        If (eventType < 0) Then
            Throw New Exception("Forbidden value (" & eventType.ToString() & ") on element of OnConnectionEventMessage.eventType.")
        End If
    End Sub
End Class

''' <summary>
''' Has no fields, so both methods read and write nothing and the message type alone carries the
''' meaning.
''' </summary>
Public Class OpenHavenBagFurnitureSequenceRequestMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Public Sub Serialize(ByVal writer As FastReader)
    End Sub
    Public Sub Deserialize(ByVal reader As FastReader)
    End Sub
End Class

''' <summary>
''' Holds a plain X and Y coordinate pair with no serialization of its own.
''' </summary>
Public Class OpenSquare
    Public Property X As Integer
    Public Property Y As Integer
End Class

''' <summary>
''' Carries a single ornamentId, written as a short and read back as an unsigned short.
''' </summary>
Public Class OrnamentGainedMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean
    Public ornamentId As UInteger

    Public Sub Serialize(re As FastReader)
        WriteShort(re, IL2Utils.ToShort(ornamentId))
    End Sub

    Public Sub Deserialize(re As FastReader)
        ' The And with UShort.MaxValue keeps only the low 16 bits, so a value already within 0 to
        ' 65535 passes through unchanged; for example, 1200 And 65535 is 1200.
        ornamentId = (ReadUnsignedShort(re) And UShort.MaxValue)
        If (ornamentId < 0) Then
            Throw New Exception("Forbidden value (" & ornamentId & ") on element of OrnamentGainedMessage.ornamentId.")
        End If
    End Sub
End Class

''' <summary>
''' Carries a single reason code in the same short-width layout as the ornament messages.
''' </summary>
Public Class OrnamentSelectErrorMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean
    Public reason As UInteger

    Public Sub Serialize(re As FastReader)
        WriteShort(re, IL2Utils.ToShort(reason))
    End Sub

    Public Sub Deserialize(re As FastReader)
        reason = ReadUnsignedShort(re)
        If (reason < 0) Then
            Throw New Exception("Forbidden value (" & reason & ") on element of OrnamentSelectErrorMessage.reason.")
        End If
    End Sub
End Class

''' <summary>
''' Uses the same one-field short layout as OrnamentGainedMessage, without the mask on read.
''' </summary>
Public Class OrnamentSelectRequestMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean
    Public ornamentId As UInteger
    Public Sub Serialize(re As FastReader)
        WriteShort(re, IL2Utils.ToShort(ornamentId))
    End Sub
    Public Sub Deserialize(re As FastReader)
        ornamentId = ReadUnsignedShort(re)
        If (ornamentId < 0) Then
            Throw New Exception("Forbidden value (" & ornamentId & ") on element of OrnamentSelectRequestMessage.ornamentId.")
        End If
    End Sub
End Class

''' <summary>
''' Shares the OrnamentSelectRequestMessage layout, with ornamentId as its only field.
''' </summary>
Public Class OrnamentSelectedMessage
    Inherits NetworkMessage

    Public Property ProtocolID As Integer
    Private _isInitialized As Boolean

    Public ornamentId As UInteger

    Public Sub Serialize(re As FastReader)
        WriteShort(re, IL2Utils.ToShort(ornamentId))
    End Sub

    Public Sub Deserialize(re As FastReader)
        ornamentId = ReadUnsignedShort(re)
        If (ornamentId < 0) Then
            Throw New Exception("Forbidden value (" & ornamentId & ") on element of OrnamentSelectedMessage.ornamentId.")
        End If
    End Sub
End Class
