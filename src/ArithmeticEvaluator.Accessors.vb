' Wraps single values of many kinds (characters, integers of each width, pointers, structs,
' arrays, methods and arbitrary objects) behind the common DecodeItem and ConvertibleBase surface,
' so the evaluator can read, write, clone and convert them without knowing their concrete type.
' Each numeric accessor holds one private field and answers the ToXxx conversions from it, and
' ToObjectTarget widens or reinterprets the value into an Int32Value or Int64Value. The target
' accessors derived from AbstractTargetAccessor report IsReference as True and stand for a storage
' location rather than a value: a field of an owner, an array slot, another accessor, or a bare
' type. Writes into value-type storage travel back through SetFieldValue, so that a changed boxed
' copy is stored again where it came from.
Imports System.Reflection

Partial Public Class ArithmeticEvaluator

    Partial Private NotInheritable Class CharAccessor
        Inherits DecodeItem

        ''' <summary>
        ''' Read by both conversions below through AscW.
        ''' </summary>
        Private _charValue As Char

        Public Overrides Function ToInt32() As Integer
            ' AscW yields the UTF-16 code unit, so 'A' gives 65 and the value is never negative.
            Return AscW(_charValue)
        End Function

        Public Overrides Function ToUInt32() As UInteger
            Return CUInt(AscW(_charValue))
        End Function

    End Class

    Private NotInheritable Class ByteAccessor
        Inherits DecodeItem

        Dim _byteValue As Byte

        Sub New(value As Byte)
            Me._byteValue = value
        End Sub

        Public Overrides Function Clone() As DecodeItem
            Return New ByteAccessor(_byteValue)
        End Function

        Public Overrides Function GetValue() As Object
            Return _byteValue
        End Function

        Public Overrides Sub SetValue(value As Object)
            Me._byteValue = Convert.ToByte(value)
        End Sub

        ''' <summary>
        ''' A byte always fits an Int32, so 255 becomes Int32Value 255 with no sign change.
        ''' </summary>
        Public Overrides Function ToObjectTarget() As ConvertibleBase
            Return New Int32Value(ToInt32())
        End Function

        Public Overrides Function ToSByte() As SByte
            ' CSByte checks the range under Visual Basic's default overflow checking, so 127
            ' converts but 200 raises OverflowException.
            Return CSByte(_byteValue)
        End Function

        Public Overrides Function ToByte() As Byte
            Return _byteValue
        End Function

        Public Overrides Function ToInt16() As Short
            Return _byteValue
        End Function

        Public Overrides Function ToUInt16() As UShort
            Return _byteValue
        End Function

        Public Overrides Function ToInt32() As Integer
            Return _byteValue
        End Function

        Public Overrides Function ToUInt32() As UInteger
            Return _byteValue
        End Function

    End Class

    Private NotInheritable Class SByteAccessor
        Inherits DecodeItem

        Dim _sbyteValue As SByte

        Sub New(value As SByte)
            Me._sbyteValue = value
        End Sub

        Public Overrides Function Clone() As DecodeItem
            Return New SByteAccessor(_sbyteValue)
        End Function

        Public Overrides Function GetValue() As Object
            Return _sbyteValue
        End Function

        Public Overrides Sub SetValue(value As Object)
            Me._sbyteValue = Convert.ToSByte(value)
        End Sub

        ''' <summary>
        ''' Widening keeps the sign, so SByte -5 becomes Int32Value -5.
        ''' </summary>
        Public Overrides Function ToObjectTarget() As ConvertibleBase
            Return New Int32Value(ToInt32())
        End Function

        Public Overrides Function ToSByte() As SByte
            Return _sbyteValue
        End Function

        Public Overrides Function ToByte() As Byte
            ' The CByte, CUShort and CUInt conversions in this class keep negative values only if
            ' overflow checking is off; with the default checking, -1 raises OverflowException
            ' instead of wrapping to 255.
            Return CByte(_sbyteValue)
        End Function

        Public Overrides Function ToInt16() As Short
            Return _sbyteValue
        End Function

        Public Overrides Function ToUInt16() As UShort
            Return CUShort(_sbyteValue)
        End Function

        Public Overrides Function ToInt32() As Integer
            Return _sbyteValue
        End Function

        Public Overrides Function ToUInt32() As UInteger
            Return CUInt(_sbyteValue)
        End Function

    End Class

    Partial Private NotInheritable Class UInt32Accessor
        Inherits DecodeItem

        Dim _uintValue As UInteger

        Public Overrides Function Clone() As DecodeItem
            Return New UInt32Accessor(_uintValue)
        End Function

        Public Overrides Function GetValue() As Object
            Return _uintValue
        End Function

        Public Overrides Sub SetValue(value As Object)
            Me._uintValue = Convert.ToUInt32(value)
        End Sub

        Public Overrides Function ToObjectTarget() As ConvertibleBase
            ' The bits are taken as an Int32, so 4294967295 becomes -1 instead of overflowing.
            Return New Int32Value(BitConverter.ToInt32(BitConverter.GetBytes(_uintValue), 0))
        End Function

        Public Overrides Function ToSByte() As SByte
            Return CSByte(_uintValue)
        End Function

        Public Overrides Function ToByte() As Byte
            Return CByte(_uintValue)
        End Function

        Public Overrides Function ToInt16() As Short
            Return CShort(_uintValue)
        End Function

        Public Overrides Function ToUInt16() As UShort
            Return CUShort(_uintValue)
        End Function

        Public Overrides Function ToInt32() As Integer
            ' Unlike ToObjectTarget, CInt checks the range, so 4294967295 raises OverflowException
            ' here under default overflow checking rather than giving -1.
            Return CInt(_uintValue)
        End Function

        Public Overrides Function ToUInt32() As UInteger
            Return _uintValue
        End Function

    End Class

    Partial Private NotInheritable Class UInt64Accessor
        Inherits DecodeItem

        Dim _ulongValue As ULong

        Public Overrides Function Clone() As DecodeItem
            Return New UInt64Accessor(_ulongValue)
        End Function

        Public Overrides Function GetValue() As Object
            Return _ulongValue
        End Function

        Public Overrides Sub SetValue(value As Object)
            _ulongValue = Convert.ToUInt64(value)
        End Sub

        Public Overrides Function ToObjectTarget() As ConvertibleBase
            ' Values above 9223372036854775807 become negative in the same way.
            Return New Int64Value(BitConverter.ToInt64(BitConverter.GetBytes(_ulongValue), 0))
        End Function

        Public Overrides Function ToSByte() As SByte
            Return CSByte(_ulongValue)
        End Function

        Public Overrides Function ToByte() As Byte
            Return CByte(_ulongValue)
        End Function

        Public Overrides Function ToInt16() As Short
            Return CShort(_ulongValue)
        End Function

        Public Overrides Function ToUInt16() As UShort
            Return CUShort(_ulongValue)
        End Function

        Public Overrides Function ToInt32() As Integer
            Return CInt(_ulongValue)
        End Function

        Public Overrides Function ToUInt32() As UInteger
            Return CUInt(_ulongValue)
        End Function

        Public Overrides Function ToInt64() As Long
            ' CLng checks the range, so it accepts values up to 9223372036854775807 and, under
            ' default overflow checking, raises OverflowException above that, whereas
            ' ToObjectTarget reinterprets the bits.
            Return CLng(_ulongValue)
        End Function

        Public Overrides Function ToUInt64() As ULong
            Return _ulongValue
        End Function

    End Class

    Partial Private NotInheritable Class ObjectAccessor
        Inherits ConvertibleBase

        Dim _objectValue As Object

        ''' <summary>
        ''' Reports Object whatever the held value's runtime type is, and GetTypeCode below likewise
        ''' always gives TypeCode.Object.
        ''' </summary>
        Public Overrides Function GetTargetType() As Type
            Return GetType(Object)
        End Function

        Public Overrides Function GetTypeCode() As TypeCode
            Return TypeCode.Object
        End Function

        Public Overrides Function Clone() As DecodeItem
            Return New ObjectAccessor(_objectValue)
        End Function

        Public Overrides Function GetValue() As Object
            Return _objectValue
        End Function

        Public Overrides Sub SetValue(value As Object)
            _objectValue = value
        End Sub

        Public Overrides Function HasValue() As Boolean
            ' A held Nothing counts as having no value.
            Return _objectValue IsNot Nothing
        End Function

    End Class

    Partial Private NotInheritable Class PointerValue
        Inherits ConvertibleBase

        ''' <summary>
        ''' Holds the boxed pointer exactly as given, and GetValue returns it unchanged.
        ''' </summary>
        Dim _referenceValue As Object

        Dim _targetType As Type

        ''' <summary>
        ''' Numeric view of the pointer's address, rebuilt by SetValue, and every numeric conversion
        ''' below delegates to it.
        ''' </summary>
        Dim _innerAccessor As DecodeItem

        ''' <summary>
        ''' Unboxes a System.Reflection.Pointer box to its address, treating Nothing as address
        ''' zero. The result is an Int32Value in a 32-bit process (IntPtr.Size = 4) and an
        ''' Int64Value otherwise, so the width matches the platform.
        ''' </summary>
        Private Shared Function CreateFromObject(value As Object) As DecodeItem
            Dim result As IntPtr

            If value IsNot Nothing Then
                result = New IntPtr(Reflection.Pointer.Unbox(value))
            Else
                result = IntPtr.Zero
            End If

            If IntPtr.Size = 4 Then
                Return New Int32Value(result.ToInt32())
            Else
                Return New Int64Value(result.ToInt64())
            End If
        End Function

#Region "Override"

        Public Overrides Function GetTargetType() As Type
            Return _targetType
        End Function

        Public Overrides Function GetTypeCode() As TypeCode
            ' The type code is unsigned with the platform's pointer width: UInt32 when IntPtr.Size
            ' is 4, else UInt64, even though the inner accessor is signed.
            If IntPtr.Size = 4 Then
                Return TypeCode.UInt32
            Else
                Return TypeCode.UInt64
            End If
        End Function

        Public Overrides Function Clone() As DecodeItem
            Return New PointerValue(_referenceValue, _targetType)
        End Function

        Public Overrides Function GetValue() As Object
            Return _referenceValue
        End Function

        ''' <summary>
        ''' The order matters: the reference is stored first and the inner accessor is then rebuilt
        ''' from it, so the numeric conversions always reflect the pointer just set.
        ''' </summary>
        Public Overrides Sub SetValue(value As Object)
            _referenceValue = value

            _innerAccessor = CreateFromObject(value)
        End Sub

        Public Overrides Function HasValue() As Boolean
            Return _referenceValue IsNot Nothing
        End Function

        Public Overrides Function ToSByte() As SByte
            Return _innerAccessor.ToSByte()
        End Function

        Public Overrides Function ToInt16() As Short
            Return _innerAccessor.ToInt16()
        End Function

        Public Overrides Function ToInt32() As Integer
            Return _innerAccessor.ToInt32()
        End Function

        Public Overrides Function ToInt64() As Long
            Return _innerAccessor.ToInt64()
        End Function

        Public Overrides Function ToByte() As Byte
            Return _innerAccessor.ToByte()
        End Function

        Public Overrides Function ToUInt16() As UShort
            Return _innerAccessor.ToUInt16()
        End Function

        Public Overrides Function ToUInt32() As UInteger
            Return _innerAccessor.ToUInt32()
        End Function

        Public Overrides Function ToUInt64() As ULong
            Return _innerAccessor.ToUInt64()
        End Function

        Public Overrides Function ToSingle() As Single
            Return _innerAccessor.ToSingle()
        End Function

        Public Overrides Function ToDouble() As Double
            Return _innerAccessor.ToDouble()
        End Function

        Public Overrides Function ToIntPtr() As IntPtr
            Return _innerAccessor.ToIntPtr()
        End Function

        Public Overrides Function ToUIntPtr() As UIntPtr
            Return _innerAccessor.ToUIntPtr()
        End Function

        ''' <summary>
        ''' Unboxes the stored reference again instead of asking _innerAccessor, and returns
        ''' IntPtr.Zero when no pointer is held.
        ''' </summary>
        Public Overrides Function ToPointer() As IntPtr
            If _referenceValue Is Nothing Then Return IntPtr.Zero
            Return New IntPtr(Reflection.Pointer.Unbox(_referenceValue))
        End Function

        ''' <summary>
        ''' Conversions to an arbitrary type are handed to the numeric inner accessor, so they see
        ''' the address as an integer of platform width.
        ''' </summary>
        Public Overrides Function ConvertTo(Type As Type, [byRef] As Boolean) As Object
            Return _innerAccessor.ConvertTo(Type, [byRef])
        End Function

#End Region

    End Class

    ''' <summary>
    ''' 对象是一个具体的值类型
    ''' </summary>
    Private NotInheritable Class StructAccessor
        Inherits ConvertibleBase

        Dim _structValue As Object

        ''' <summary>
        ''' Accepts Nothing or any boxed value type, and rejects a reference-type instance with
        ''' ArgumentException.
        ''' </summary>
        Public Sub New(value As Object)
            If value IsNot Nothing Then

                If Not (TypeOf value Is ValueType) Then
                    Throw New ArgumentException
                End If
            End If

            _structValue = value

        End Sub

        ''' <summary>
        ''' Builds a new box of the same struct type through its parameterless constructor, then
        ''' copies every instance field, public and non-public, from the held value. Fields of
        ''' reference type are copied as references, so the clone shares those objects with the
        ''' original, and a held Nothing clones to Nothing.
        ''' </summary>
        Public Overrides Function Clone() As DecodeItem

            Dim v As Object

            If _structValue Is Nothing Then
                v = Nothing
            Else
                Dim struct_type As Type = _structValue.GetType()
                Dim dim_field As FieldInfo() = struct_type.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
                v = Activator.CreateInstance(struct_type)

                For i As Integer = 0 To dim_field.Length - 1
                    dim_field(i).SetValue(v, dim_field(i).GetValue(_structValue))
                Next
            End If

            Return New StructAccessor(v)
        End Function

        Public Overrides Function GetValue() As Object
            Return _structValue
        End Function

        Public Overrides Sub SetValue(value As Object)
            ' Applies the same rule as the constructor: Nothing or a value type only.
            If value IsNot Nothing AndAlso Not (TypeOf value Is ValueType) Then
                Throw New ArgumentException
            End If

            _structValue = value
        End Sub

    End Class

    Partial Private NotInheritable Class ArrayAccessor
        Inherits ConvertibleBase

        Dim _arrayValue As Array

        Public Overrides Function Clone() As DecodeItem
            Return New ArrayAccessor(_arrayValue)
        End Function

        Public Overrides Function GetValue() As Object
            Return _arrayValue
        End Function

        Public Overrides Sub SetValue(value As Object)
            ' CType requires an Array or Nothing, and any other value raises InvalidCastException.
            _arrayValue = CType(value, Array)
        End Sub

        Public Overrides Function HasValue() As Boolean
            Return _arrayValue IsNot Nothing
        End Function

    End Class

    Private MustInherit Class AbstractTargetAccessor
        Inherits ConvertibleBase

        ''' <summary>
        ''' Every target accessor derived from this class identifies itself as a reference to
        ''' storage rather than a plain value.
        ''' </summary>
        Public Overrides Function IsReference() As Boolean
            Return True
        End Function

        Protected Sub New()
        End Sub

    End Class

    Partial Private NotInheritable Class DelegatingAccessor
        Inherits AbstractTargetAccessor

        ''' <summary>
        ''' Every read and write is forwarded to this accessor, so the wrapper shares its state.
        ''' </summary>
        Dim _wrappedAccessor As DecodeItem

        Public Overrides Function GetTargetType() As Type
            Return _wrappedAccessor.GetTargetType()
        End Function

        Public Overrides Function Clone() As DecodeItem
            Return New DelegatingAccessor(_wrappedAccessor)
        End Function

        Public Overrides Function GetValue() As Object
            Return _wrappedAccessor.GetValue()
        End Function

        Public Overrides Sub SetValue(value As Object)
            _wrappedAccessor.SetValue(value)
        End Sub

        Public Overrides Function HasValue() As Boolean
            ' Tests whether a wrapped accessor exists, not whether that accessor holds a value.
            Return _wrappedAccessor IsNot Nothing
        End Function

        Public Overrides Sub SetFieldValue(field As FieldInfo, value As Object)
            _wrappedAccessor.SetFieldValue(field, value)
        End Sub

    End Class

    Partial Private NotInheritable Class TypeOnlyAccessor
        Inherits AbstractTargetAccessor

        ''' <summary>
        ''' The only state held; any attempt to read or write a value throws
        ''' InvalidOperationException.
        ''' </summary>
        Dim _targetType As Type

        Public Overrides Function GetTargetType() As Type
            Return _targetType
        End Function

        Public Overrides Function Clone() As DecodeItem
            Return New TypeOnlyAccessor(_targetType)
        End Function

        Public Overrides Function GetValue() As Object
            Throw New InvalidOperationException
        End Function

        Public Overrides Sub SetValue(value As Object)
            Throw New InvalidOperationException
        End Sub

        Public Overrides Sub SetFieldValue(field As FieldInfo, value As Object)
            Throw New InvalidOperationException
        End Sub

    End Class

    Partial Private NotInheritable Class ChainedAccessor
        Inherits AbstractTargetAccessor

        ''' <summary>
        ''' The primary storage. Reads and GetTargetType come only from here.
        ''' </summary>
        Dim _firstAccessor As DecodeItem

        Dim _secondAccessor As DecodeItem

        Public Overrides Function GetTargetType() As Type
            Return _firstAccessor.GetTargetType()
        End Function

        Public Overrides Function Clone() As DecodeItem
            Return New ChainedAccessor(_firstAccessor, _secondAccessor)
        End Function

        Public Overrides Function GetValue() As Object
            Return _firstAccessor.GetValue()
        End Function

        ''' <summary>
        ''' First is written before second, and second receives first's stored value rather than the
        ''' raw input. If first is a ByteAccessor, the Integer 5 is stored as Byte 5, and second is
        ''' then given that Byte.
        ''' </summary>
        Public Overrides Sub SetValue(value As Object)
            _firstAccessor.SetValue(value)
            _secondAccessor.SetValue(_firstAccessor.GetValue())
        End Sub

        Public Overrides Function HasValue() As Boolean
            Return _firstAccessor IsNot Nothing
        End Function

    End Class

    Partial Private NotInheritable Class FieldAccessor
        Inherits AbstractTargetAccessor

        ''' <summary>
        ''' Describes which field of the owner's value this accessor reads and writes.
        ''' </summary>
        Dim _fieldInfo As FieldInfo

        Dim _ownerAccessor As DecodeItem

        Public Overrides Function GetTargetType() As Type
            Return _fieldInfo.FieldType
        End Function

        Public Overrides Function Clone() As DecodeItem
            Return New FieldAccessor(_fieldInfo, _ownerAccessor)
        End Function

        ''' <summary>
        ''' Reads the owner's current value on every call, so later changes to the owner are seen.
        ''' </summary>
        Public Overrides Function GetValue() As Object
            Return _fieldInfo.GetValue(_ownerAccessor.GetValue())
        End Function

        ''' <summary>
        ''' Routes the write through the owner, so an owner holding a value type (such as
        ''' ArrayElement) can store the modified copy back.
        ''' </summary>
        Public Overrides Sub SetValue(value As Object)
            _ownerAccessor.SetFieldValue(_fieldInfo, value)
        End Sub

    End Class

    Partial Private NotInheritable Class ArrayElement
        Inherits AbstractTargetAccessor

        ''' <summary>
        ''' The slot is identified by the array and a single index, so only one-dimensional access
        ''' is expressed.
        ''' </summary>
        Dim _array As Array

        Dim _index As Integer

        Public Overrides Function GetTargetType() As Type
            Return _array.GetType.GetElementType
        End Function

        Public Overrides Function Clone() As DecodeItem
            Return New ArrayElement(_array, _index)
        End Function

        Public Overrides Function GetValue() As Object
            Return _array.GetValue(_index)
        End Function

        ''' <summary>
        ''' Converts primitive integer and Char inputs to the array's element type before storing.
        ''' For example, a boxed Integer 200 written to a Byte array becomes Byte 200, while 300
        ''' makes Convert.ToByte raise OverflowException. Element types outside these cases, such as
        ''' Double or a struct (TypeCode.Object), receive the value unchanged.
        ''' </summary>
        Public Overrides Sub SetValue(value As Object)

            Dim array_type As TypeCode = Type.GetTypeCode(_array.GetType.GetElementType)

            Select Case array_type

                Case TypeCode.Char
                    value = Convert.ToChar(value)

                Case TypeCode.SByte
                    value = Convert.ToSByte(value)

                Case TypeCode.Byte
                    value = Convert.ToByte(value)

                Case TypeCode.Int16
                    value = Convert.ToInt16(value)

                Case TypeCode.UInt16
                    value = Convert.ToUInt16(value)

                Case TypeCode.Int32
                    value = Convert.ToInt32(value)

                Case TypeCode.UInt32
                    value = Convert.ToUInt32(value)

                Case TypeCode.Int64
                    value = Convert.ToInt64(value)

                Case TypeCode.UInt64
                    value = Convert.ToUInt64(value)

            End Select

            _array.SetValue(value, _index)

        End Sub

        ''' <summary>
        ''' GetValue returns a boxed copy when the element is a struct, so the field is set on that
        ''' copy, which is then written back into the slot. For reference-type elements the field is
        ''' set on the shared object itself and no write-back is needed.
        ''' </summary>
        Public Overrides Sub SetFieldValue(field As FieldInfo, value As Object)
            Dim v As Object = GetValue()
            field.SetValue(v, value)
            If TypeOf v Is ValueType Then
                SetValue(v)
            End If
        End Sub

    End Class

    Partial Private NotInheritable Class MethodAccessor
        Inherits ConvertibleBase

        Dim _methodBase As MethodBase

        Public Overrides Function Clone() As DecodeItem
            Return New MethodAccessor(_methodBase)
        End Function

        Public Overrides Function GetValue() As Object
            Return _methodBase
        End Function

        Public Overrides Sub SetValue(value As Object)
            _methodBase = CType(value, MethodBase)
        End Sub

        Public Overrides Function HasValue() As Boolean
            Return _methodBase IsNot Nothing
        End Function

        ''' <summary>
        ''' Returns the native entry point through RuntimeMethodHandle.GetFunctionPointer, for
        ''' whatever method or constructor is held.
        ''' </summary>
        Public Overrides Function ToIntPtr() As IntPtr
            Return _methodBase.MethodHandle.GetFunctionPointer
        End Function

    End Class

    Partial Private NotInheritable Class NintAccessor
        Inherits ConvertibleBase

        ''' <summary>
        ''' The raw pointer value, returned as is by GetValue. _inner gives its numeric view at the
        ''' platform width.
        ''' </summary>
        Dim _pointer As IntPtr

        Dim _inner As DecodeItem

        ''' <summary>
        ''' Uses the same width rule as PointerValue: Int32Value when IntPtr.Size is 4, otherwise
        ''' Int64Value.
        ''' </summary>
        Private Shared Function CreateFromIntPtr(value As IntPtr) As DecodeItem
            If IntPtr.Size = 4 Then
                Return New Int32Value(value.ToInt32)
            Else
                Return New Int64Value(value.ToInt64)
            End If
        End Function

#Region "Override"

        ''' <summary>
        ''' The signed type code comes from the inner accessor (Int32 or Int64 by platform), unlike
        ''' PointerValue, which reports unsigned codes.
        ''' </summary>
        Public Overrides Function GetTypeCode() As TypeCode
            Return _inner.GetTypeCode
        End Function

        Public Overrides Function Clone() As DecodeItem
            Return New NintAccessor(_pointer)
        End Function

        Public Overrides Function GetValue() As Object
            Return _pointer
        End Function

        ''' <summary>
        ''' DirectCast only unboxes a boxed IntPtr, and any other input raises InvalidCastException.
        ''' _inner is rebuilt right after the pointer is stored, so GetTypeCode stays consistent
        ''' with it.
        ''' </summary>
        Public Overrides Sub SetValue(value As Object)
            _pointer = DirectCast(value, IntPtr)

            _inner = CreateFromIntPtr(_pointer)
        End Sub

#End Region

    End Class

End Class
