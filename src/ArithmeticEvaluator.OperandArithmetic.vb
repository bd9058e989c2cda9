Partial Public Class ArithmeticEvaluator
    ''' <summary>
    ''' Subtracts two operands in the common type chosen by BinaryResultType. Int32, Int64, Single
    ''' and Double give a numeric result. UInt32 and UInt64 are treated as pointer arithmetic, and
    ''' one of the operands must then be a PointerValue.
    ''' </summary>
    Private Function EvaluateSubtract(left As Operand, right As Operand, checkOverflow As Boolean, isUnsigned As Boolean) As Operand
        ' The branch is chosen only by this common type code, so both operands are then converted
        ' to that width whatever their own types are.
        Dim tc = BinaryResultType(left, right)

        Select Case tc
            Case TypeCode.Int32
                If isUnsigned Then
                    Dim a1 = left.ToUInt32()
                    Dim a2 = right.ToUInt32()

                    Dim r As UInteger
                    If Not checkOverflow Then
                        ' Unchecked subtraction is done exactly in Long, and the first four bytes
                        ' of the little-endian result keep the low 32 bits. For 3 - 5 the Long is
                        ' -2, whose low bits read as UInteger give 4294967294.
                        r = BitConverter.ToUInt32(BitConverter.GetBytes(CLng(a1) - a2), 0)
                    Else
                        ' With overflow checking on, UInteger subtraction throws OverflowException
                        ' whenever a2 is larger than a1, for example 3 - 5.
                        r = a1 - a2
                    End If

                    ' Int32Value is signed, so the unsigned bits are reinterpreted rather than
                    ' converted: 4294967294 comes back as -2, and a conversion would have
                    ' overflowed instead.
                    Return New Int32Value(BitConverter.ToInt32(BitConverter.GetBytes(r), 0))
                Else
                    Dim a1 = left.ToInt32()
                    Dim a2 = right.ToInt32()

                    Dim r As Integer
                    If Not checkOverflow Then
                        ' The exact Long difference is cut to its low 32 bits, so Int32.MinValue -
                        ' 1, which is -2147483649, wraps to 2147483647.
                        r = BitConverter.ToInt32(BitConverter.GetBytes(CLng(a1) - a2), 0)
                    Else
                        ' Checked Integer subtraction throws OverflowException for the same
                        ' Int32.MinValue - 1 case.
                        r = a1 - a2
                    End If

                    Return New Int32Value(r)
                End If

            Case TypeCode.Single
                ' When isUnsigned is set, floating-point operands go through Resolve() before
                ' conversion. Otherwise the flag does not change the float arithmetic.
                Dim leftOperand As Operand
                If Not isUnsigned Then
                    leftOperand = left
                Else
                    leftOperand = left.Resolve()
                End If
                Dim a1 = leftOperand.ToSingle()

                Dim rightOperand As Operand
                If Not isUnsigned Then
                    rightOperand = right
                Else
                    rightOperand = right.Resolve()
                End If
                Dim a2 = rightOperand.ToSingle()

                Dim r As Single
                If Not checkOverflow Then
                    ' Both branches are the same, since float subtraction never throws; an
                    ' out-of-range result becomes positive or negative infinity.
                    r = a1 - a2
                Else
                    r = a1 - a2
                End If

                Return New SingleValue(r)

            ' Mirrors the Single case at double precision, including the Resolve step when
            ' isUnsigned is set.
            Case TypeCode.Double
                Dim leftOperand As Operand
                If Not isUnsigned Then
                    leftOperand = left
                Else
                    leftOperand = left.Resolve()
                End If
                Dim a1 = leftOperand.ToDouble()

                Dim rightOperand As Operand
                If Not isUnsigned Then
                    rightOperand = right
                Else
                    rightOperand = right.Resolve()
                End If
                Dim a2 = rightOperand.ToDouble()

                Dim r As Double
                If Not checkOverflow Then
                    r = a1 - a2
                Else
                    r = a1 - a2
                End If

                Return New DoubleValue(r)

            Case TypeCode.Int64
                If isUnsigned Then
                    Dim a1 = left.ToUInt64()
                    Dim a2 = right.ToUInt64()

                    Dim r As ULong
                    If Not checkOverflow Then
                        ' BigInteger gives the exact difference, and the And with ULong.MaxValue
                        ' keeps only the low 64 bits of its two's complement form. For 3 - 5 the
                        ' exact -2 masks to 18446744073709551614, which CULng can hold.
                        r = CULng((New Numerics.BigInteger(a1) - a2) And ULong.MaxValue)
                    Else
                        r = a1 - a2
                    End If

                    ' As in the 32-bit case, the ULong bits are reinterpreted as signed for
                    ' Int64Value, so 18446744073709551614 becomes -2.
                    Return New Int64Value(BitConverter.ToInt64(BitConverter.GetBytes(r), 0))
                Else
                    Dim a1 = left.ToInt64()
                    Dim a2 = right.ToInt64()

                    Dim r As Long
                    If Not checkOverflow Then
                        ' The same masking gives signed wraparound: Int64.MinValue - 1 masks to
                        ' 9223372036854775807, which reads back as Int64.MaxValue.
                        r = BitConverter.ToInt64(BitConverter.GetBytes(CULng((New Numerics.BigInteger(a1) - a2) And ULong.MaxValue)), 0)
                    Else
                        ' Checked Long subtraction throws OverflowException when the exact
                        ' difference leaves the Int64 range.
                        r = a1 - a2
                    End If

                    Return New Int64Value(r)
                End If

            Case TypeCode.UInt32
                ' The pointer case computes the difference as a 32-bit signed value in both
                ' branches, so it fits the IntPtr(Integer) constructor.
                Dim difference As Integer
                ' Both branches compute the same 32-bit wrapped difference as the Int32 case; only
                ' the operand conversions differ.
                If isUnsigned Then
                    Dim a1 = left.ToUInt32()
                    Dim a2 = right.ToUInt32()

                    Dim r As UInteger
                    If Not checkOverflow Then
                        r = BitConverter.ToUInt32(BitConverter.GetBytes(CLng(a1) - a2), 0)
                    Else
                        r = a1 - a2
                    End If

                    ' The unsigned bits are read as signed so the value suits the IntPtr(Integer)
                    ' constructor, for example 4294967294 becomes -2.
                    difference = BitConverter.ToInt32(BitConverter.GetBytes(r), 0)
                Else
                    Dim a1 = left.ToInt32()
                    Dim a2 = right.ToInt32()

                    Dim r As Integer
                    If Not checkOverflow Then
                        r = BitConverter.ToInt32(BitConverter.GetBytes(CLng(a1) - a2), 0)
                    Else
                        r = a1 - a2
                    End If

                    difference = r
                End If

                Dim pointerOperand As PointerValue
                ' The pointer operand is whichever side carries the result type code. If left does
                ' not, right is cast, and that cast throws InvalidCastException when right is not
                ' a PointerValue.
                If left.GetTypeCode() <> tc Then
                    pointerOperand = CType(CObj(right), PointerValue)
                Else
                    pointerOperand = CType(CObj(left), PointerValue)
                End If

                ' The difference itself becomes the address of the new pointer, rather than being
                ' added to the pointer operand's address.
                Dim pointer = New IntPtr(difference)
                ' Visual Basic cannot pass a void* argument, so Pointer.Box is reached through
                ' reflection with the IntPtr. The boxed value and the returned PointerValue share
                ' the pointer operand's type.
                Dim boxed As Object = GetType(System.Reflection.Pointer).GetMethod("Box").Invoke(Nothing, New Object() {pointer, pointerOperand.GetPointerType()})

                ' The result carries the pointer type of whichever operand was chosen as the
                ' pointer, so type information is kept across the subtraction.
                Return New PointerValue(boxed, pointerOperand.GetPointerType())

            Case TypeCode.UInt64
                Dim difference As Long
                ' Same 64-bit wrapping as the Int64 case, with the result then used as the pointer
                ' address.
                If isUnsigned Then
                    Dim a1 = left.ToUInt64()
                    Dim a2 = right.ToUInt64()

                    Dim r As ULong
                    If Not checkOverflow Then
                        r = CULng((New Numerics.BigInteger(a1) - a2) And ULong.MaxValue)
                    Else
                        r = a1 - a2
                    End If

                    difference = BitConverter.ToInt64(BitConverter.GetBytes(r), 0)
                Else
                    Dim a1 = left.ToInt64()
                    Dim a2 = right.ToInt64()

                    Dim r As Long
                    If Not checkOverflow Then
                        r = BitConverter.ToInt64(BitConverter.GetBytes(CULng((New Numerics.BigInteger(a1) - a2) And ULong.MaxValue)), 0)
                    Else
                        r = a1 - a2
                    End If

                    difference = r
                End If

                Dim pointerOperand As PointerValue
                ' Same selection rule as the 32-bit pointer case: left is used only when it
                ' carries the result type code.
                If left.GetTypeCode() <> tc Then
                    pointerOperand = CType(CObj(right), PointerValue)
                Else
                    pointerOperand = CType(CObj(left), PointerValue)
                End If

                ' IntPtr(Long) throws OverflowException in a 32-bit process when the difference
                ' leaves the Int32 range, for example 5,000,000,000.
                Dim pointer = New IntPtr(difference)
                ' Boxed by reflection exactly as in the 32-bit case, with the chosen operand's
                ' pointer type.
                Dim boxed As Object = GetType(System.Reflection.Pointer).GetMethod("Box").Invoke(Nothing, New Object() {pointer, pointerOperand.GetPointerType()})

                Return New PointerValue(boxed, pointerOperand.GetPointerType())

        End Select

        ' This is reached for every result type without a case above, such as Boolean, Decimal or
        ' String.
        Throw New InvalidOperationException()
    End Function

    ''' <summary>
    ''' Multiplies in the common result type. There are no pointer cases, so UInt32 and UInt64
    ''' results fall through to the exception.
    ''' </summary>
    Private Function EvaluateMultiply(left As Operand, right As Operand, checkOverflow As Boolean, isUnsigned As Boolean) As Operand
        Dim tc = BinaryResultType(left, right)

        Select Case tc
            Case TypeCode.Int32
                If isUnsigned Then
                    Dim a1 = left.ToUInt32()
                    Dim a2 = right.ToUInt32()

                    Dim r As UInteger
                    If Not checkOverflow Then
                        ' The product of two UInteger values is below 2^64, so CULng
                        ' multiplication cannot overflow before the low four bytes are taken. For
                        ' 65536 * 65536 the product 4294967296 keeps low bits 0.
                        r = BitConverter.ToUInt32(BitConverter.GetBytes(CULng(a1) * a2), 0)
                    Else
                        r = a1 * a2
                    End If

                    ' The unsigned product bits are stored as signed, so a result such as
                    ' 4294967294 comes back as -2.
                    Return New Int32Value(BitConverter.ToInt32(BitConverter.GetBytes(r), 0))
                Else
                    Dim a1 = left.ToInt32()
                    Dim a2 = right.ToInt32()

                    Dim r As Integer
                    If Not checkOverflow Then
                        ' Two Int32 values multiply to at most 2^62 in magnitude, so the Long
                        ' product is exact before its low 32 bits are kept. For 46341 * 46341 the
                        ' product 2147488281 wraps to -2147479015.
                        r = BitConverter.ToInt32(BitConverter.GetBytes(CLng(a1) * a2), 0)
                    Else
                        ' Checked Integer multiplication throws OverflowException for the same
                        ' 46341 * 46341 case.
                        r = a1 * a2
                    End If

                    Return New Int32Value(r)
                End If

            Case TypeCode.Single
                Dim leftOperand As Operand
                If Not isUnsigned Then
                    leftOperand = left
                Else
                    leftOperand = left.Resolve()
                End If
                Dim a1 = leftOperand.ToSingle()

                Dim rightOperand As Operand
                If Not isUnsigned Then
                    rightOperand = right
                Else
                    rightOperand = right.Resolve()
                End If
                Dim a2 = rightOperand.ToSingle()

                Dim r As Single
                If Not checkOverflow Then
                    ' Both branches are the same: float multiplication never throws, and overflow
                    ' gives infinity.
                    r = a1 * a2
                Else
                    r = a1 * a2
                End If

                Return New SingleValue(r)

            Case TypeCode.Double
                Dim leftOperand As Operand
                If Not isUnsigned Then
                    leftOperand = left
                Else
                    leftOperand = left.Resolve()
                End If
                Dim a1 = leftOperand.ToDouble()

                Dim rightOperand As Operand
                If Not isUnsigned Then
                    rightOperand = right
                Else
                    rightOperand = right.Resolve()
                End If
                Dim a2 = rightOperand.ToDouble()

                Dim r As Double
                If Not checkOverflow Then
                    r = a1 * a2
                Else
                    r = a1 * a2
                End If

                Return New DoubleValue(r)

            Case TypeCode.Int64
                If isUnsigned Then
                    Dim a1 = left.ToUInt64()
                    Dim a2 = right.ToUInt64()

                    Dim r As ULong
                    If Not checkOverflow Then
                        ' The exact BigInteger product is masked to 64 bits, so 4294967296 *
                        ' 4294967296, which is 2^64, becomes 0.
                        r = CULng((New Numerics.BigInteger(a1) * a2) And ULong.MaxValue)
                    Else
                        r = a1 * a2
                    End If

                    ' The unsigned bits are reinterpreted as signed for Int64Value, the same as in
                    ' subtraction.
                    Return New Int64Value(BitConverter.ToInt64(BitConverter.GetBytes(r), 0))
                Else
                    Dim a1 = left.ToInt64()
                    Dim a2 = right.ToInt64()

                    Dim r As Long
                    If Not checkOverflow Then
                        ' Masking the exact product gives signed wraparound: Int64.MaxValue * 2
                        ' masks to 18446744073709551614, which reads back as -2.
                        r = BitConverter.ToInt64(BitConverter.GetBytes(CULng((New Numerics.BigInteger(a1) * a2) And ULong.MaxValue)), 0)
                    Else
                        r = a1 * a2
                    End If

                    Return New Int64Value(r)
                End If

        End Select

        ' Reached for every result type other than Int32, Int64, Single and Double.
        Throw New InvalidOperationException()
    End Function

    ''' <summary>
    ''' Divides in the common result type and takes no overflow flag. Pointer result types are
    ''' rejected.
    ''' </summary>
    Private Function EvaluateDivide(left As Operand, right As Operand, isUnsigned As Boolean) As Operand
        Dim tc = BinaryResultType(left, right)

        Select Case tc
            Case TypeCode.Int32
                If isUnsigned Then
                    Dim a1 = left.ToUInt32()
                    Dim a2 = right.ToUInt32()

                    Dim r As UInteger
                    ' Integer division truncates toward zero and throws DivideByZeroException on a
                    ' zero divisor.
                    r = a1 \ a2

                    ' The unsigned quotient is reinterpreted as signed, so 4000000000 \ 1 comes
                    ' back as -294967296.
                    Return New Int32Value(BitConverter.ToInt32(BitConverter.GetBytes(r), 0))
                Else
                    Dim a1 = left.ToInt32()
                    Dim a2 = right.ToInt32()

                    Dim r As Integer
                    ' Truncation example: -7 \ 2 = -3. Int32.MinValue \ -1 cannot be represented
                    ' and throws instead of wrapping.
                    r = a1 \ a2

                    Return New Int32Value(r)
                End If

            Case TypeCode.Single
                Dim leftOperand As Operand
                If Not isUnsigned Then
                    leftOperand = left
                Else
                    leftOperand = left.Resolve()
                End If
                Dim a1 = leftOperand.ToSingle()

                Dim rightOperand As Operand
                If Not isUnsigned Then
                    rightOperand = right
                Else
                    rightOperand = right.Resolve()
                End If
                Dim a2 = rightOperand.ToSingle()

                Dim r As Single
                ' Float division never throws. A zero divisor gives positive or negative infinity,
                ' or NaN for 0 / 0.
                r = a1 / a2

                Return New SingleValue(r)

            Case TypeCode.Double
                Dim leftOperand As Operand
                If Not isUnsigned Then
                    leftOperand = left
                Else
                    leftOperand = left.Resolve()
                End If
                Dim a1 = leftOperand.ToDouble()

                Dim rightOperand As Operand
                If Not isUnsigned Then
                    rightOperand = right
                Else
                    rightOperand = right.Resolve()
                End If
                Dim a2 = rightOperand.ToDouble()

                Dim r As Double
                ' Same as the Single case: a zero divisor gives infinity or NaN instead of
                ' throwing.
                r = a1 / a2

                Return New DoubleValue(r)

            Case TypeCode.Int64
                If isUnsigned Then
                    Dim a1 = left.ToUInt64()
                    Dim a2 = right.ToUInt64()

                    Dim r As ULong
                    ' Unsigned integer division truncates and throws DivideByZeroException on a
                    ' zero divisor.
                    r = a1 \ a2

                    ' Quotients above Int64.MaxValue come back negative after the bit
                    ' reinterpretation.
                    Return New Int64Value(BitConverter.ToInt64(BitConverter.GetBytes(r), 0))
                Else
                    Dim a1 = left.ToInt64()
                    Dim a2 = right.ToInt64()

                    Dim r As Long
                    ' Int64.MinValue \ -1 throws just as the 32-bit case does.
                    r = a1 \ a2

                    Return New Int64Value(r)
                End If

        End Select

        Throw New InvalidOperationException()
    End Function

    ''' <summary>
    ''' Takes the remainder for integers only. The type code comes from the left operand alone
    ''' rather than BinaryResultType, so the right operand is converted to the left operand's width.
    ''' </summary>
    Private Function EvaluateRemainder(left As Operand, right As Operand, isUnsigned As Boolean) As Operand
        ' Thus an Int32 left with an Int64 right is computed at 32 bits, and what happens to a
        ' right value outside that range depends on the right operand's own ToInt32 or ToUInt32.
        Dim tc = left.GetTypeCode()

        Select Case tc
            Case TypeCode.Int32
                If isUnsigned Then
                    Dim a1 = left.ToUInt32()
                    Dim a2 = right.ToUInt32()

                    Dim r As UInteger
                    ' A zero divisor throws DivideByZeroException.
                    r = a1 Mod a2

                    ' Unsigned remainders at or above 2^31 are stored as negative Int32 values by
                    ' the same bit reinterpretation.
                    Return New Int32Value(BitConverter.ToInt32(BitConverter.GetBytes(r), 0))
                Else
                    Dim a1 = left.ToInt32()
                    Dim a2 = right.ToInt32()

                    Dim r As Integer
                    ' The result takes the sign of the dividend: -7 Mod 3 = -1 and 7 Mod -3 = 1.
                    r = a1 Mod a2

                    Return New Int32Value(r)
                End If

            Case TypeCode.Int64
                If isUnsigned Then
                    Dim a1 = left.ToUInt64()
                    Dim a2 = right.ToUInt64()

                    Dim r As ULong
                    ' A zero divisor throws DivideByZeroException here as in the 32-bit case.
                    r = a1 Mod a2

                    ' The unsigned remainder is reinterpreted as signed for Int64Value.
                    Return New Int64Value(BitConverter.ToInt64(BitConverter.GetBytes(r), 0))
                Else
                    Dim a1 = left.ToInt64()
                    Dim a2 = right.ToInt64()

                    Dim r As Long
                    ' The result takes the sign of the dividend, as in the 32-bit signed case.
                    r = a1 Mod a2

                    Return New Int64Value(r)
                End If

        End Select

        ' Single, Double and pointer operands on the left all end here.
        Throw New InvalidOperationException()
    End Function

End Class
