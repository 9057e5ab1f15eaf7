''' <summary>
''' Checks DoubleForEquals, a Double wrapper whose equality, ordering and hash code tolerate
''' rounding. Each equality and ordering form is tried against DoubleForEquals, Double, Integer,
''' Single, Decimal and boxed operands, on the left or the right. Further tests cover arithmetic,
''' integer division, conversions, concatenation and a dictionary that finds keys within tolerance.
''' </summary>
Public Class DoubleForEqualsTests

	<Fact>
	Sub EqualityToleratesRoundingAgainstEveryNumericType()
		' 1.00000001 is 1e-8 above 1.0, inside the tolerance, so every equality form below expects
		' true.
		Dim one As New DoubleForEquals(1.00000001)
		Assert.True(one = New DoubleForEquals(1.0))
		Assert.True(one = 1.0 AndAlso 1.0 = one AndAlso one = 1 AndAlso 1 = one)
		Assert.True(one = 1.0F AndAlso 1.0F = one AndAlso one = 1D AndAlso 1D = one)
		Assert.False(one <> New DoubleForEquals(1.0) OrElse one <> 1.0 OrElse one <> 1 OrElse one <> 1.0F OrElse one <> 1D)
		Assert.True(one.Equals(New DoubleForEquals(1.0)) AndAlso one.Equals(1.0) AndAlso one.Equals(1) AndAlso one.Equals(1.0F) AndAlso one.Equals(1D))
		' Equals(Object) accepts boxed Double, Integer, Single and Decimal; the next test shows a
		' boxed Long, a String or Nothing gives False.
		Assert.True(one.Equals(CObj(1.0)) AndAlso one.Equals(CObj(1)) AndAlso one.Equals(CObj(1.0F)) AndAlso one.Equals(CObj(1D)))
		' Like is overloaded here as tolerant equality, not pattern matching.
		Assert.True(one Like New DoubleForEquals(1.0) AndAlso one Like 1.0 AndAlso 1.0 Like one)

		Dim zero As New DoubleForEquals(0.0)
		' Near zero the tolerance is absolute: 5e-8 equals 0 while 2e-7 does not.
		Assert.True(zero = 0.00000005 AndAlso 0.00000005 = zero AndAlso zero.Equals(0.00000005))
		Assert.True(zero <> 0.0000002 AndAlso Not zero.Equals(0.0000002) AndAlso Not zero Like 0.0000002)
		Assert.True(New DoubleForEquals(1.0) <> 1.00001)
	End Sub

	<Fact>
	Sub EqualsOfAnyOtherObjectIsFalse()
		Dim one As New DoubleForEquals(1.0)
		Assert.False(one.Equals(CObj(1L)))
		Assert.False(one.Equals(CObj("1")))
		Assert.False(one.Equals(Nothing))
	End Sub

	<Fact>
	Sub ValuesWithinToleranceAreNeitherLessNorGreater()
		Dim a As New DoubleForEquals(1.0), b As New DoubleForEquals(1.00000001)
		' Though 1.0 < 1.00000001, values within tolerance are neither less nor greater.
		Assert.False(a < b OrElse b > a OrElse a < 1.00000001 OrElse 1.00000001 > a)
		Assert.True(a >= b AndAlso b <= a AndAlso a <= b AndAlso b >= a AndAlso a >= 1.00000001 AndAlso 1.00000001 <= a)
		Assert.True(a < 2 AndAlso 2 > a AndAlso a < 2.0F AndAlso a < 2D AndAlso a < CObj(2.0) AndAlso CObj(2.0) > a)
		Assert.False(a >= 2 OrElse 2 <= a)
	End Sub

	<Fact>
	Sub CompareToSortsWithNaNBelowEveryNumber()
		' List.Sort uses CompareTo, which puts NaN ahead of every number.
		Dim values As New List(Of DoubleForEquals) From {New DoubleForEquals(3.0), New DoubleForEquals(Double.NaN), New DoubleForEquals(-1.0), New DoubleForEquals(2.0)}
		values.Sort()
		Assert.True(Double.IsNaN(values(0).Value))
		Assert.Equal({-1.0, 2.0, 3.0}, values.Skip(1).Select(Function(d) d.Value).ToArray())

		Dim one As IComparable = New DoubleForEquals(1.0)
		Assert.Equal(0, one.CompareTo(New DoubleForEquals(1.00000001)))
		Assert.Equal(-1, one.CompareTo(2.0))
		Assert.Equal(1, one.CompareTo(0))
		' A String is not parsed; comparing with "5" returns 0.
		Assert.Equal(0, one.CompareTo("5"))
	End Sub

	<Fact>
	Sub ArithmeticWorksWithDoubleForEqualsAndObjectOperands()
		Dim a As New DoubleForEquals(7.5), b As New DoubleForEquals(2.0)
		Assert.Equal(9.5, (a + b).Value)
		Assert.Equal(5.5, (a - b).Value)
		Assert.Equal(15.0, (a * b).Value)
		Assert.Equal(3.75, (a / b).Value)
		Assert.Equal(56.25, (a ^ b).Value)
		Assert.Equal(1.5, (a Mod b).Value)
		Assert.Equal(-7.5, (-a).Value)

		Dim two As Object = 2
		Assert.Equal(9.5, (a + two).Value)
		' An Object operand works on the left too: 2 - 7.5 = -5.5, and 2 Mod 7.5 = 2.
		Assert.Equal(-5.5, (two - a).Value)
		Assert.Equal(15.0, (two * a).Value)
		Assert.Equal(3.75, (a / two).Value)
		Assert.Equal(4.0, (two ^ b).Value)
		Assert.Equal(2.0, (two Mod a).Value)
		Assert.Equal(3.0, DoubleForEquals.Sqrt(New DoubleForEquals(9.0)).Value)
	End Sub

	<Fact>
	Sub IntegerDivisionRoundsBothSidesToEvenFirst()
		' Both sides round half to even before dividing: 7.6 becomes 8, so 8 \ 2 = 4; 2.5 becomes
		' 2.
		Assert.Equal(4.0, (New DoubleForEquals(7.6) \ New DoubleForEquals(2.0)).Value)
		Assert.Equal(2.0, (New DoubleForEquals(2.5) \ New DoubleForEquals(1.0)).Value)
		Assert.Equal(4.0, (New DoubleForEquals(7.6) \ CObj(2.5)).Value)
		Assert.Equal(3.0, (CObj(6.5) \ New DoubleForEquals(2.0)).Value)
		' Divisors 0.4 and 0.5 round to 0, so \ throws, while / by 0.0 gives +Infinity.
		Assert.Throws(Of DivideByZeroException)(Function() New DoubleForEquals(1.0) \ New DoubleForEquals(0.4))
		Assert.Throws(Of DivideByZeroException)(Function() New DoubleForEquals(1.0) \ CObj(0.5))
		Assert.Equal(Double.PositiveInfinity, (New DoubleForEquals(1.0) / New DoubleForEquals(0.0)).Value)
	End Sub

	<Fact>
	Sub ConvertsToAndFromDoubleAndString()
		Dim d As DoubleForEquals = 2.5
		Dim r As Double = d
		Assert.Equal(2.5, r)
		Assert.Equal(2.5, CType("2.5", DoubleForEquals).Value)
		Assert.Throws(Of FormatException)(Function() CType("abc", DoubleForEquals))

		' Only a boxed Double is read; a boxed Integer or Nothing yields 0.0.
		Assert.Equal(2.5, New DoubleForEquals(CObj(2.5)).Value)
		Assert.Equal(0.0, New DoubleForEquals(CObj(3)).Value)
		Assert.Equal(0.0, New DoubleForEquals(CObj(Nothing)).Value)

		' Convert rounds -2.5 to even, giving -2; UInt16 takes a negative as 0 but overflows at
		' 70000, and NaN, being non-zero, gives True.
		Assert.Equal(-2, Convert.ToInt32(CObj(New DoubleForEquals(-2.5))))
		Assert.Equal(CUShort(0), Convert.ToUInt16(CObj(New DoubleForEquals(-3.0))))
		Assert.Equal(CUShort(3), Convert.ToUInt16(CObj(New DoubleForEquals(3.0))))
		Assert.Throws(Of OverflowException)(Function() Convert.ToUInt16(CObj(New DoubleForEquals(70000.0))))
		Assert.True(Convert.ToBoolean(CObj(New DoubleForEquals(Double.NaN))))
	End Sub

	<Fact>
	Sub ConcatenationFormatsAsADouble()
		Dim d As New DoubleForEquals(1.5)
		Assert.Equal("1.5 mm", d & " mm")
		Assert.Equal("x = 1.5", "x = " & d)
		Assert.Equal("1.51.5", d & d)
	End Sub

	<Fact>
	Sub ValuesThatCompareEqualShareAHashCode()
		Assert.Equal(New DoubleForEquals(1.0).GetHashCode(), New DoubleForEquals(1.00000001).GetHashCode())
		' The nested EqualityComparer matches keys by tolerant equality, so 1.00000001 finds the
		' 1.0 entry and 1.001 finds none.
		Dim lengths As New Dictionary(Of DoubleForEquals, String)(New DoubleForEquals.EqualityComparer())
		lengths.Add(New DoubleForEquals(1.0), "one")
		Assert.Equal("one", lengths(New DoubleForEquals(1.00000001)))
		Assert.False(lengths.ContainsKey(New DoubleForEquals(1.001)))
		lengths.Add(New DoubleForEquals(0.0), "zero")
		Assert.Equal("zero", lengths(New DoubleForEquals(0.00000005)))
		' 0.0 and -0.00000005 compare equal, so they share a hash code too.
		Assert.Equal(New DoubleForEquals(0.0).GetHashCode(), New DoubleForEquals(-0.00000005).GetHashCode())
	End Sub

End Class
