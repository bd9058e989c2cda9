' Subtraction, multiplication, division, remainder and exclusive-or are implemented over
' DecodeItem operands, with each method dispatching on a TypeCode and returning a new Int32Value,
' Int64Value, SingleValue, DoubleValue or PointerValue. Subtract, Multiply, Divide and ExclusiveOr
' take that code from GetOperationTypeCode on both operands, while Remainder looks only at the
' left operand. Integer paths read the operands as signed or unsigned according to the unsigned
' flag, then reinterpret the result's bits as a signed value, so unsigned results are held in
' signed containers. When checkOverflow is false, integer results wrap by computing in a wider
' type and keeping the low bits; when it is true, VB's integer overflow checking applies. A type
' code without a matching case ends in InvalidOperationException.
Imports System.Reflection

Partial Public Class ArithmeticEvaluator

    ''' <summary>
    ''' Returns left minus right. The UInt32 and UInt64 codes are handled as pointer arithmetic and
    ''' produce a PointerValue, and the other four codes produce a plain number.
    ''' </summary>
    Private Function Subtract(left As DecodeItem, right As DecodeItem, checkOverflow As Boolean, unsigned As Boolean) As DecodeItem
        ' The case is chosen from both operands together; the pointer cases below later compare
        ' each operand's own type code against this value to find the pointer.
        Dim operandType As TypeCode = GetOperationTypeCode(left, right)
        Select Case operandType
            Case TypeCode.Int32
                Dim intResult As Integer
                If unsigned Then
                    Dim leftUInt As UInteger = left.ToUInt32()
                    Dim rightUInt As UInteger = right.ToUInt32()
                    Dim difference As UInteger
                    ' With checkOverflow set, the UInteger subtraction keeps VB's default overflow
                    ' check, so 1 - 2 raises OverflowException instead of wrapping.
                    If checkOverflow Then
                        difference = leftUInt - rightUInt
                    Else
                        ' Widening to Long makes the subtraction exact. GetBytes then yields eight
                        ' bytes, and ToUInt32 at index 0 keeps the first four, which are the low
                        ' 32 bits on little-endian hosts; for 1 - 2 the Long is -1, all bytes are
                        ' 0xFF, and the result is 4294967295.
                        difference = BitConverter.ToUInt32(BitConverter.GetBytes(CLng(leftUInt) - rightUInt), 0)
                    End If
                    ' The difference's bits are taken as an Integer, so 4294967295 becomes -1.
                    intResult = BitConverter.ToInt32(BitConverter.GetBytes(difference), 0)
                Else
                    Dim leftInt As Integer = left.ToInt32()
                    Dim rightInt As Integer = right.ToInt32()
                    If checkOverflow Then
                        intResult = leftInt - rightInt
                    Else
                        ' This is the same wrap-around for signed operands: Integer.MinValue - 1
                        ' is -2147483649 as a Long, and its low 32 bits read back as 2147483647.
                        intResult = BitConverter.ToInt32(BitConverter.GetBytes(CLng(leftInt) - rightInt), 0)
                    End If
                End If
                Return New Int32Value(intResult)

            ' The operands' 32-bit values are subtracted exactly as in the Int32 case, and the
            ' numeric difference then becomes the address of a new pointer.
            Case TypeCode.UInt32
                Dim offset32 As Integer
                If unsigned Then
                    Dim leftUInt As UInteger = left.ToUInt32()
                    Dim rightUInt As UInteger = right.ToUInt32()
                    Dim difference As UInteger
                    If checkOverflow Then
                        difference = leftUInt - rightUInt
                    Else
                        difference = BitConverter.ToUInt32(BitConverter.GetBytes(CLng(leftUInt) - rightUInt), 0)
                    End If
                    ' The 32-bit pattern is reinterpreted as Integer because the IntPtr below is
                    ' built from a signed value.
                    offset32 = BitConverter.ToInt32(BitConverter.GetBytes(difference), 0)
                Else
                    Dim leftInt As Integer = left.ToInt32()
                    Dim rightInt As Integer = right.ToInt32()
                    If checkOverflow Then
                        offset32 = leftInt - rightInt
                    Else
                        offset32 = BitConverter.ToInt32(BitConverter.GetBytes(CLng(leftInt) - rightInt), 0)
                    End If
                End If
                Dim pointerOperand32 As PointerValue
                ' The operand whose own type code matches the chosen code is taken as the pointer.
                ' If the left one does not match, the right one is cast instead, and DirectCast
                ' raises InvalidCastException if it is not a PointerValue.
                If left.GetTypeCode() <> operandType Then
                    pointerOperand32 = DirectCast(right, PointerValue)
                Else
                    pointerOperand32 = DirectCast(left, PointerValue)
                End If
                ' The difference is used as the address unscaled: a pointer at 100 minus 4 gives a
                ' pointer at 96, keeping the pointer operand's target type.
                Dim address32 As IntPtr = New IntPtr(offset32)
                Dim boxed32 As Object = BoxPointer(address32, pointerOperand32.GetTargetType())
                Return New PointerValue(boxed32, pointerOperand32.GetTargetType())

            Case TypeCode.Int64
                Dim longResult As Long
                If unsigned Then
                    Dim leftULong As ULong = left.ToUInt64()
                    Dim rightULong As ULong = right.ToUInt64()
                    Dim difference As ULong
                    If checkOverflow Then
                        difference = leftULong - rightULong
                    Else
                        ' BigInteger keeps the difference exact, and its bitwise And works in
                        ' two's complement, so masking with ULong.MaxValue keeps the low 64 bits
                        ' as a non-negative value. For example, 0 - 1 gives -1, which masks to
                        ' 18446744073709551615, a value CULng accepts without overflow.
                        difference = CULng((New Numerics.BigInteger(leftULong) - rightULong) And ULong.MaxValue)
                    End If
                    longResult = BitConverter.ToInt64(BitConverter.GetBytes(difference), 0)
                Else
                    Dim leftLong As Long = left.ToInt64()
                    Dim rightLong As Long = right.ToInt64()
                    If checkOverflow Then
                        longResult = leftLong - rightLong
                    Else
                        ' The signed path masks the same way and then reads the ULong bytes back
                        ' as Long: Long.MaxValue - (-1) is exactly 2^63, which masks to
                        ' 9223372036854775808 and reads back as Long.MinValue.
                        longResult = BitConverter.ToInt64(BitConverter.GetBytes(CULng((New Numerics.BigInteger(leftLong) - rightLong) And ULong.MaxValue)), 0)
                    End If
                End If
                Return New Int64Value(longResult)

            ' This is pointer arithmetic at 64-bit width: the offset is computed as in the Int64
            ' case, and the pointer operand is picked the same way as for UInt32.
            Case TypeCode.UInt64
                Dim offset64 As Long
                If unsigned Then
                    Dim leftULong As ULong = left.ToUInt64()
                    Dim rightULong As ULong = right.ToUInt64()
                    Dim difference As ULong
                    If checkOverflow Then
                        difference = leftULong - rightULong
                    Else
                        difference = CULng((New Numerics.BigInteger(leftULong) - rightULong) And ULong.MaxValue)
                    End If
                    offset64 = BitConverter.ToInt64(BitConverter.GetBytes(difference), 0)
                Else
                    Dim leftLong As Long = left.ToInt64()
                    Dim rightLong As Long = right.ToInt64()
                    If checkOverflow Then
                        offset64 = leftLong - rightLong
                    Else
                        offset64 = BitConverter.ToInt64(BitConverter.GetBytes(CULng((New Numerics.BigInteger(leftLong) - rightLong) And ULong.MaxValue)), 0)
                    End If
                End If
                Dim pointerOperand64 As PointerValue
                If left.GetTypeCode() <> operandType Then
                    pointerOperand64 = DirectCast(right, PointerValue)
                Else
                    pointerOperand64 = DirectCast(left, PointerValue)
                End If
                ' On a 32-bit process, the IntPtr constructor taking a Long raises
                ' OverflowException when the offset does not fit in 32 bits.
                Dim address64 As IntPtr = New IntPtr(offset64)
                Dim boxed64 As Object = BoxPointer(address64, pointerOperand64.GetTargetType())
                Return New PointerValue(boxed64, pointerOperand64.GetTargetType())

            ' When unsigned is set, each operand passes through ToUnsigned before being read as
            ' Single; otherwise it is read as is.
            Case TypeCode.Single
                Dim leftOperand As DecodeItem
                If unsigned Then
                    leftOperand = left.ToUnsigned()
                Else
                    leftOperand = left
                End If
                Dim leftSingle As Single = leftOperand.ToSingle()
                Dim rightOperand As DecodeItem
                If unsigned Then
                    rightOperand = right.ToUnsigned()
                Else
                    rightOperand = right
                End If
                Dim rightSingle As Single = rightOperand.ToSingle()
                Dim singleResult As Single
                ' Both branches are the same because floating-point subtraction never raises on
                ' overflow; a result out of range becomes infinity.
                If checkOverflow Then
                    singleResult = leftSingle - rightSingle
                Else
                    singleResult = leftSingle - rightSingle
                End If
                Return New SingleValue(singleResult)

            Case TypeCode.Double
                Dim leftOperand As DecodeItem
                If unsigned Then
                    leftOperand = left.ToUnsigned()
                Else
                    leftOperand = left
                End If
                Dim leftDouble As Double = leftOperand.ToDouble()
                Dim rightOperand As DecodeItem
                If unsigned Then
                    rightOperand = right.ToUnsigned()
                Else
                    rightOperand = right
                End If
                Dim rightDouble As Double = rightOperand.ToDouble()
                Dim doubleResult As Double
                ' As with Single, checkOverflow changes nothing here; Double.MaxValue -
                ' (-Double.MaxValue) yields positive infinity.
                If checkOverflow Then
                    doubleResult = leftDouble - rightDouble
                Else
                    doubleResult = leftDouble - rightDouble
                End If
                Return New DoubleValue(doubleResult)
        End Select
        Throw New InvalidOperationException()
    End Function

    ''' <summary>
    ''' Multiplies along the same lines as Subtract, but there is no UInt32 or UInt64 case, so
    ''' pointer operands reach the final InvalidOperationException.
    ''' </summary>
    Private Function Multiply(left As DecodeItem, right As DecodeItem, checkOverflow As Boolean, unsigned As Boolean) As DecodeItem
        Dim operandType As TypeCode = GetOperationTypeCode(left, right)
        Select Case operandType
            Case TypeCode.Int32
                Dim intResult As Integer
                If unsigned Then
                    Dim leftUInt As UInteger = left.ToUInt32()
                    Dim rightUInt As UInteger = right.ToUInt32()
                    Dim product As UInteger
                    If checkOverflow Then
                        product = leftUInt * rightUInt
                    Else
                        ' The ULong product of two UInteger values is at most (2^32-1)^2, which is
                        ' below 2^64, so it cannot overflow before the low 32 bits are kept. For
                        ' example, 65536 * 65536 = 4294967296 leaves 0.
                        product = BitConverter.ToUInt32(BitConverter.GetBytes(CULng(leftUInt) * rightUInt), 0)
                    End If
                    intResult = BitConverter.ToInt32(BitConverter.GetBytes(product), 0)
                Else
                    Dim leftInt As Integer = left.ToInt32()
                    Dim rightInt As Integer = right.ToInt32()
                    If checkOverflow Then
                        intResult = leftInt * rightInt
                    Else
                        ' The Long product of two Integers is at most 2^62 in magnitude, so it
                        ' always fits; 65536 * 32768 = 2147483648 keeps only its low bits and
                        ' becomes Integer.MinValue.
                        intResult = BitConverter.ToInt32(BitConverter.GetBytes(CLng(leftInt) * rightInt), 0)
                    End If
                End If
                Return New Int32Value(intResult)

            Case TypeCode.Int64
                Dim longResult As Long
                If unsigned Then
                    Dim leftULong As ULong = left.ToUInt64()
                    Dim rightULong As ULong = right.ToUInt64()
                    Dim product As ULong
                    If checkOverflow Then
                        product = leftULong * rightULong
                    Else
                        ' BigInteger holds the full product, up to 128 bits, before the mask keeps
                        ' the low 64.
                        product = CULng((New Numerics.BigInteger(leftULong) * rightULong) And ULong.MaxValue)
                    End If
                    longResult = BitConverter.ToInt64(BitConverter.GetBytes(product), 0)
                Else
                    Dim leftLong As Long = left.ToInt64()
                    Dim rightLong As Long = right.ToInt64()
                    If checkOverflow Then
                        longResult = leftLong * rightLong
                    Else
                        ' In the signed path, Long.MinValue * -1 is 2^63, which masks to
                        ' 9223372036854775808 and reads back as Long.MinValue.
                        longResult = BitConverter.ToInt64(BitConverter.GetBytes(CULng((New Numerics.BigInteger(leftLong) * rightLong) And ULong.MaxValue)), 0)
                    End If
                End If
                Return New Int64Value(longResult)

            Case TypeCode.Single
                Dim leftOperand As DecodeItem
                If unsigned Then
                    leftOperand = left.ToUnsigned()
                Else
                    leftOperand = left
                End If
                Dim leftSingle As Single = leftOperand.ToSingle()
                Dim rightOperand As DecodeItem
                If unsigned Then
                    rightOperand = right.ToUnsigned()
                Else
                    rightOperand = right
                End If
                Dim rightSingle As Single = rightOperand.ToSingle()
                Dim singleResult As Single
                ' checkOverflow has no effect on floating-point multiplication, because overflow
                ' gives infinity rather than an exception.
                If checkOverflow Then
                    singleResult = leftSingle * rightSingle
                Else
                    singleResult = leftSingle * rightSingle
                End If
                Return New SingleValue(singleResult)

            Case TypeCode.Double
                Dim leftOperand As DecodeItem
                If unsigned Then
                    leftOperand = left.ToUnsigned()
                Else
                    leftOperand = left
                End If
                Dim leftDouble As Double = leftOperand.ToDouble()
                Dim rightOperand As DecodeItem
                If unsigned Then
                    rightOperand = right.ToUnsigned()
                Else
                    rightOperand = right
                End If
                Dim rightDouble As Double = rightOperand.ToDouble()
                Dim doubleResult As Double
                If checkOverflow Then
                    doubleResult = leftDouble * rightDouble
                Else
                    doubleResult = leftDouble * rightDouble
                End If
                Return New DoubleValue(doubleResult)
        End Select
        Throw New InvalidOperationException()
    End Function

    ''' <summary>
    ''' There is no checkOverflow flag. The integer cases use \, which truncates toward zero, and a
    ''' zero divisor raises DivideByZeroException. As in Multiply, pointer type codes have no case.
    ''' </summary>
    Private Function Divide(left As DecodeItem, right As DecodeItem, unsigned As Boolean) As DecodeItem
        Dim operandType As TypeCode = GetOperationTypeCode(left, right)
        Select Case operandType
            Case TypeCode.Int32
                Dim intResult As Integer
                If unsigned Then
                    Dim leftUInt As UInteger = left.ToUInt32()
                    Dim rightUInt As UInteger = right.ToUInt32()
                    ' Unsigned division reads both bit patterns as UInteger, so -1 \ 2 becomes
                    ' 4294967295 \ 2 = 2147483647, whereas signed -1 \ 2 is 0.
                    intResult = BitConverter.ToInt32(BitConverter.GetBytes(leftUInt \ rightUInt), 0)
                Else
                    Dim leftInt As Integer = left.ToInt32()
                    Dim rightInt As Integer = right.ToInt32()
                    ' Integer.MinValue \ -1 has no Integer result and raises OverflowException.
                    intResult = leftInt \ rightInt
                End If
                Return New Int32Value(intResult)

            Case TypeCode.Int64
                Dim longResult As Long
                If unsigned Then
                    Dim leftULong As ULong = left.ToUInt64()
                    Dim rightULong As ULong = right.ToUInt64()
                    longResult = BitConverter.ToInt64(BitConverter.GetBytes(leftULong \ rightULong), 0)
                Else
                    Dim leftLong As Long = left.ToInt64()
                    Dim rightLong As Long = right.ToInt64()
                    longResult = leftLong \ rightLong
                End If
                Return New Int64Value(longResult)

            Case TypeCode.Single
                Dim leftOperand As DecodeItem
                If unsigned Then
                    leftOperand = left.ToUnsigned()
                Else
                    leftOperand = left
                End If
                Dim leftSingle As Single = leftOperand.ToSingle()
                Dim rightOperand As DecodeItem
                If unsigned Then
                    rightOperand = right.ToUnsigned()
                Else
                    rightOperand = right
                End If
                Dim rightSingle As Single = rightOperand.ToSingle()
                ' Floating-point division by zero does not throw; it gives infinity, or NaN for 0
                ' / 0.
                Return New SingleValue(leftSingle / rightSingle)

            Case TypeCode.Double
                Dim leftOperand As DecodeItem
                If unsigned Then
                    leftOperand = left.ToUnsigned()
                Else
                    leftOperand = left
                End If
                Dim leftDouble As Double = leftOperand.ToDouble()
                Dim rightOperand As DecodeItem
                If unsigned Then
                    rightOperand = right.ToUnsigned()
                Else
                    rightOperand = right
                End If
                Dim rightDouble As Double = rightOperand.ToDouble()
                Return New DoubleValue(leftDouble / rightDouble)
        End Select
        Throw New InvalidOperationException()
    End Function

    ''' <summary>
    ''' The case comes from the left operand's type code alone, so the right operand goes through
    ''' ToInt32 or ToInt64 whatever its own type. Only Int32 and Int64 are handled; a floating-point
    ''' or pointer left operand ends in InvalidOperationException.
    ''' </summary>
    Private Function Remainder(left As DecodeItem, right As DecodeItem, unsigned As Boolean) As DecodeItem
        Dim operandType As TypeCode = left.GetTypeCode()
        Select Case operandType
            Case TypeCode.Int32
                If unsigned Then
                    Dim leftUInt As UInteger = left.ToUInt32()
                    Dim rightUInt As UInteger = right.ToUInt32()
                    ' Unsigned Mod reads the bit patterns as UInteger, so -1 Mod 10 becomes
                    ' 4294967295 Mod 10 = 5.
                    Return New Int32Value(BitConverter.ToInt32(BitConverter.GetBytes(leftUInt Mod rightUInt), 0))
                End If
                Dim leftInt As Integer = left.ToInt32()
                Dim rightInt As Integer = right.ToInt32()
                ' Signed Mod takes the sign of the dividend, so -7 Mod 3 = -1, and a zero divisor
                ' raises DivideByZeroException.
                Return New Int32Value(leftInt Mod rightInt)

            Case TypeCode.Int64
                If unsigned Then
                    Dim leftULong As ULong = left.ToUInt64()
                    Dim rightULong As ULong = right.ToUInt64()
                    ' The ULong remainder is always smaller than the divisor, and its bits are
                    ' stored as a Long.
                    Return New Int64Value(BitConverter.ToInt64(BitConverter.GetBytes(leftULong Mod rightULong), 0))
                End If
                Dim leftLong As Long = left.ToInt64()
                Dim rightLong As Long = right.ToInt64()
                Return New Int64Value(leftLong Mod rightLong)
        End Select
        Throw New InvalidOperationException()
    End Function

    ''' <summary>
    ''' The integer cases XOR the signed bit patterns, and no unsigned variant is needed because XOR
    ''' gives the same bits either way. The floating-point cases compute no XOR and instead return a
    ''' constant that depends on the process's pointer size, while pointer type codes have no case
    ''' and throw.
    ''' </summary>
    Private Function ExclusiveOr(left As DecodeItem, right As DecodeItem) As DecodeItem
        Dim operandType As TypeCode = GetOperationTypeCode(left, right)
        Select Case operandType
            Case TypeCode.Int32
                Dim leftInt As Integer = left.ToInt32()
                Dim rightInt As Integer = right.ToInt32()
                Return New Int32Value(leftInt Xor rightInt)

            Case TypeCode.Int64
                Dim leftLong As Long = left.ToInt64()
                Dim rightLong As Long = right.ToInt64()
                Return New Int64Value(leftLong Xor rightLong)

            Case TypeCode.Single
                ' IntPtr.Size is 4 in a 32-bit process, which gives NaN here; any other size gives
                ' 0.0.
                Dim pointerSize As Integer = IntPtr.Size
                Dim singleResult As Single
                If pointerSize <> 4 Then
                    singleResult = 0.0F
                Else
                    singleResult = Single.NaN
                End If
                Return New SingleValue(singleResult)

            Case TypeCode.Double
                Dim pointerSize As Integer = IntPtr.Size
                Dim doubleResult As Double
                If pointerSize <> 4 Then
                    doubleResult = 0.0
                Else
                    doubleResult = Double.NaN
                End If
                Return New DoubleValue(doubleResult)
        End Select
        Throw New InvalidOperationException()
    End Function

    ''' <summary>
    ''' Wraps a raw address as a System.Reflection.Pointer of pointerType by invoking the static
    ''' Pointer.Box through reflection, because Box takes a pointer parameter that VB code cannot
    ''' declare or pass directly; the IntPtr is supplied as that argument. Any exception thrown
    ''' inside Box reaches the caller wrapped in TargetInvocationException.
    ''' </summary>
    Private Shared Function BoxPointer(address As IntPtr, pointerType As Type) As Object
        Return GetType(Pointer).GetMethod("Box").Invoke(Nothing, New Object() {address, pointerType})
    End Function

End Class
