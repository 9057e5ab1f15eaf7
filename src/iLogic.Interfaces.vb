' Wraps a Double in a structure whose equality, ordering and hashing go through the tolerance
' tests of the DoubleUtil module, so two non-zero values that round to the same Single, or a value
' within 1e-7 of an exact zero, count as equal. Arithmetic, comparison, Like and concatenation
' operators accept the wrapper alongside Double, Integer, Single, Decimal or Object operands,
' convert the other side to Double first and wrap the result again. IConvertible, IComparable and
' a nested equality comparer let the wrapper take part in Convert calls, sorting and hashed
' collections with the same tolerance. The rest of the file holds a replaceable factory hook for
' standard-object providers, plus enums and interfaces describing document states, spreadsheet
' engines, logged exceptions and form results.
Imports Inventor


''' <summary>
''' Equality and the tolerance-aware operators call DoubleUtil.DoublesAreEqual, and hashing calls
''' DoubleUtil.HashCodeForEquals, so changing either helper changes this type's equality, ordering
''' and hashing at once. As a structure it is copied on assignment, so setting Value or rVal on a
''' copy leaves the original unchanged.
''' </summary>
<Serializable()> Public Structure DoubleForEquals
	Implements IConvertible, IEquatable(Of DoubleForEquals), IComparable, IComparable(Of DoubleForEquals)

	''' <summary>
	''' The wrapped number, public and writable, read directly by the operators below; a default
	''' instance holds 0.
	''' </summary>
	Public rVal As Double

	Sub New(ByVal rValA As Double)
		rVal = rValA
	End Sub
	''' <summary>
	''' Only a boxed Double is taken; any other object, a boxed Integer or Single included, leaves
	''' rVal at its default of 0 rather than being converted.
	''' </summary>
	Sub New(ByVal oValA As Object)
		If TypeOf (oValA) Is Double Then
			rVal = Convert.ToDouble(oValA)
		End If
	End Sub

	''' <summary>
	''' These ToString overloads forward to Double.ToString, so text follows the current culture
	''' unless a format or provider is passed.
	''' </summary>
	Overrides Function ToString() As String
		Return rVal.ToString
	End Function
	Overloads Function ToString(ByVal provider As IFormatProvider) As String
		Return rVal.ToString(provider)
	End Function
	Overloads Function ToString(ByVal format As String) As String
		Return rVal.ToString(format)
	End Function
	Overloads Function ToString(ByVal format As String, ByVal provider As IFormatProvider) As String
		Return rVal.ToString(format, provider)
	End Function

	Overloads Function ToDouble() As Double
		Return rVal
	End Function

	Property Value() As Double
		Get
			Return rVal
		End Get
		Set(ByVal value As Double)
			rVal = value
		End Set
	End Property
	''' <summary>
	''' Hidden from editor completion lists; CDbl applies Visual Basic conversion rules, so a
	''' numeric string is parsed in the current culture and Nothing gives 0.
	''' </summary>
	<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
	Shared Function ObjectToDouble(ByVal o As Object) As Double
		Return CDbl(o)
	End Function


	''' <summary>
	''' Accepts the wrapper and the numeric types Double, Integer, Decimal and Single, each compared
	''' with tolerance; any other type, such as Long or String, is never equal. For example, a
	''' wrapper holding 1.0 equals a boxed Single 1.0F but not the string "1".
	''' </summary>
	Overrides Function Equals(ByVal obj As Object) As Boolean		' Override Object.Equals()
		If TypeOf obj Is DoubleForEquals Then
			Return DoubleUtil.DoublesAreEqual(rVal, CType(obj, DoubleForEquals).rVal)
		ElseIf TypeOf obj Is Double Then
			Return DoubleUtil.DoublesAreEqual(rVal, CType(obj, Double))
		ElseIf TypeOf obj Is Int32 OrElse TypeOf obj Is Decimal OrElse TypeOf obj Is Single Then
			Return DoubleUtil.DoublesAreEqual(rVal, Convert.ToDouble(obj))
		Else
			Return False
		End If

	End Function
	''' <summary>
	''' Typed overloads avoid boxing and give the same answer as the Object version for each
	''' matching type.
	''' </summary>
	Overloads Function Equals(ByVal df As DoubleForEquals) As Boolean
		Return DoubleUtil.DoublesAreEqual(rVal, df.rVal)
	End Function
	Overloads Function Equals(ByVal rr As Double) As Boolean
		Return DoubleUtil.DoublesAreEqual(rVal, rr)
	End Function
	Overloads Function Equals(ByVal ii As Int32) As Boolean
		Return DoubleUtil.DoublesAreEqual(rVal, CDbl(ii))
	End Function
	Overloads Function Equals(ByVal s As Single) As Boolean
		Return DoubleUtil.DoublesAreEqual(rVal, CDbl(s))
	End Function
	Overloads Function Equals(ByVal d As Decimal) As Boolean
		Return DoubleUtil.DoublesAreEqual(rVal, CDbl(d))
	End Function

	''' <summary>
	''' Must stay consistent with Equals for Dictionary and HashSet use; see HashCodeForEquals.
	''' </summary>
	Overrides Function GetHashCode() As Integer
		Return DoubleUtil.HashCodeForEquals(rVal)
	End Function


	''' <summary>
	''' Arithmetic works on the raw Doubles with ordinary IEEE results, so dividing by zero gives
	''' infinity or NaN, and no tolerance is applied here.
	''' </summary>
	Shared Operator +(ByVal da As DoubleForEquals, ByVal db As DoubleForEquals) As DoubleForEquals
		Return New DoubleForEquals(da.rVal + db.rVal)
	End Operator
	Shared Operator -(ByVal da As DoubleForEquals, ByVal db As DoubleForEquals) As DoubleForEquals
		Return New DoubleForEquals(da.rVal - db.rVal)
	End Operator
	Shared Operator *(ByVal da As DoubleForEquals, ByVal db As DoubleForEquals) As DoubleForEquals
		Return New DoubleForEquals(da.rVal * db.rVal)
	End Operator
	Shared Operator /(ByVal da As DoubleForEquals, ByVal db As DoubleForEquals) As DoubleForEquals
		Return New DoubleForEquals(da.rVal / db.rVal)
	End Operator
	''' <summary>
	''' Integer division first rounds both operands to Long with banker's rounding, then divides and
	''' truncates: 7.6 \ 2.4 becomes 8 \ 2 = 4, and 2.5 rounds to 2. A divisor that rounds to 0,
	''' such as 0.4, raises DivideByZeroException because the division is done on Long values.
	''' </summary>
	Shared Operator \(ByVal da As DoubleForEquals, ByVal db As DoubleForEquals) As DoubleForEquals
		Return New DoubleForEquals(CDbl(CLng(da.rVal) \ CLng(db.rVal)))
	End Operator
	Shared Operator ^(ByVal da As DoubleForEquals, ByVal db As DoubleForEquals) As DoubleForEquals
		Return New DoubleForEquals(da.rVal ^ db.rVal)
	End Operator
	''' <summary>
	''' Mod keeps fractions and takes the sign of the left operand: 7.5 Mod 2 gives 1.5.
	''' </summary>
	Shared Operator Mod(ByVal da As DoubleForEquals, ByVal db As DoubleForEquals) As DoubleForEquals
		Return New DoubleForEquals(da.rVal Mod db.rVal)
	End Operator


	Shared Operator +(ByVal da As DoubleForEquals, ByVal db As Object) As DoubleForEquals	' Object overloads
		Return New DoubleForEquals(da.rVal + Convert.ToDouble(db))
	End Operator
	Shared Operator -(ByVal da As DoubleForEquals, ByVal db As Object) As DoubleForEquals	' Object overloads
		Return New DoubleForEquals(da.rVal - Convert.ToDouble(db))
	End Operator
	Shared Operator *(ByVal da As DoubleForEquals, ByVal db As Object) As DoubleForEquals	' Object overloads
		Return New DoubleForEquals(da.rVal * Convert.ToDouble(db))
	End Operator
	Shared Operator /(ByVal da As DoubleForEquals, ByVal db As Object) As DoubleForEquals	' Object overloads
		Return New DoubleForEquals(da.rVal / Convert.ToDouble(db))
	End Operator
	Shared Operator \(ByVal da As DoubleForEquals, ByVal db As Object) As DoubleForEquals	' Object overloads
		Return New DoubleForEquals(CDbl(CLng(da.rVal) \ CLng(db)))
	End Operator
	Shared Operator ^(ByVal da As DoubleForEquals, ByVal db As Object) As DoubleForEquals	' Object overloads
		Return New DoubleForEquals(da.rVal ^ Convert.ToDouble(db))
	End Operator
	Shared Operator Mod(ByVal da As DoubleForEquals, ByVal db As Object) As DoubleForEquals	' Object overloads
		Return New DoubleForEquals(da.rVal Mod Convert.ToDouble(db))
	End Operator


	''' <summary>
	''' Reversed forms let the wrapper stand on the right, as in 10 - df, keeping operand order for
	''' the non-commutative operators.
	''' </summary>
	Shared Operator +(ByVal da As Object, ByVal db As DoubleForEquals) As DoubleForEquals	' Object overloads, reversed
		Return New DoubleForEquals(Convert.ToDouble(da) + db.rVal)
	End Operator
	Shared Operator -(ByVal da As Object, ByVal db As DoubleForEquals) As DoubleForEquals	' Object overloads, reversed
		Return New DoubleForEquals(Convert.ToDouble(da) - db.rVal)
	End Operator
	Shared Operator *(ByVal da As Object, ByVal db As DoubleForEquals) As DoubleForEquals	' Object overloads, reversed
		Return New DoubleForEquals(Convert.ToDouble(da) * db.rVal)
	End Operator
	Shared Operator /(ByVal da As Object, ByVal db As DoubleForEquals) As DoubleForEquals	' Object overloads, reversed
		Return New DoubleForEquals(Convert.ToDouble(da) / db.rVal)
	End Operator
	Shared Operator \(ByVal da As Object, ByVal db As DoubleForEquals) As DoubleForEquals	' Object overloads, reversed
		Return New DoubleForEquals(CDbl(CLng(da) \ CLng(db.rVal)))
	End Operator
	Shared Operator ^(ByVal da As Object, ByVal db As DoubleForEquals) As DoubleForEquals	' Object overloads, reversed
		Return New DoubleForEquals(Convert.ToDouble(da) ^ db.rVal)
	End Operator
	Shared Operator Mod(ByVal r1 As Object, ByVal db As DoubleForEquals) As DoubleForEquals	' Object overloads, reversed
		Return New DoubleForEquals(Convert.ToDouble(r1) Mod db.rVal)
	End Operator


	''' <summary>
	''' Equality operators mirror Equals: df = 1.00000001 is True when df holds 1.0, because both
	''' round to the same Single.
	''' </summary>
	Shared Operator =(ByVal da As DoubleForEquals, ByVal db As DoubleForEquals) As Boolean
		Return DoubleUtil.DoublesAreEqual(da.rVal, db.rVal)
	End Operator
	Shared Operator =(ByVal da As DoubleForEquals, ByVal db As Double) As Boolean
		Return DoubleUtil.DoublesAreEqual(da.rVal, db)
	End Operator
	Shared Operator =(ByVal da As Double, ByVal db As DoubleForEquals) As Boolean
		Return DoubleUtil.DoublesAreEqual(da, db.rVal)
	End Operator
	Shared Operator =(ByVal da As DoubleForEquals, ByVal db As Int32) As Boolean
		Return DoubleUtil.DoublesAreEqual(da.rVal, db)
	End Operator
	Shared Operator =(ByVal da As Int32, ByVal db As DoubleForEquals) As Boolean
		Return DoubleUtil.DoublesAreEqual(da, db.rVal)
	End Operator
	Shared Operator =(ByVal da As DoubleForEquals, ByVal db As Object) As Boolean
		Return DoubleUtil.DoublesAreEqual(da.rVal, Convert.ToDouble(db))
	End Operator
	Shared Operator =(ByVal da As Object, ByVal db As DoubleForEquals) As Boolean
		Return DoubleUtil.DoublesAreEqual(Convert.ToDouble(da), db.rVal)
	End Operator
	''' <summary>
	''' The Single is widened to Double and the test rounds back to Single, so a wrapper holding 0.1
	''' equals 0.1F even though the widened Single is 0.100000001490116.
	''' </summary>
	Shared Operator =(ByVal da As DoubleForEquals, ByVal db As Single) As Boolean
		Return DoubleUtil.DoublesAreEqual(da.rVal, CDbl(db))
	End Operator
	Shared Operator =(ByVal da As Single, ByVal db As DoubleForEquals) As Boolean
		Return DoubleUtil.DoublesAreEqual(CDbl(da), db.rVal)
	End Operator
	Shared Operator =(ByVal da As DoubleForEquals, ByVal db As Decimal) As Boolean
		Return DoubleUtil.DoublesAreEqual(da.rVal, CDbl(db))
	End Operator
	Shared Operator =(ByVal da As Decimal, ByVal db As DoubleForEquals) As Boolean
		Return DoubleUtil.DoublesAreEqual(CDbl(da), db.rVal)
	End Operator

	''' <summary>
	''' Each &lt;&gt; is the exact negation of the matching = operator.
	''' </summary>
	Shared Operator <>(ByVal da As DoubleForEquals, ByVal db As DoubleForEquals) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da.rVal, db.rVal)
	End Operator
	Shared Operator <>(ByVal da As DoubleForEquals, ByVal db As Double) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da.rVal, db)
	End Operator
	Shared Operator <>(ByVal da As Double, ByVal db As DoubleForEquals) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da, db.rVal)
	End Operator
	Shared Operator <>(ByVal da As DoubleForEquals, ByVal db As Int32) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da.rVal, db)
	End Operator
	Shared Operator <>(ByVal da As Int32, ByVal db As DoubleForEquals) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da, db.rVal)
	End Operator
	Shared Operator <>(ByVal da As DoubleForEquals, ByVal db As Object) As Boolean	 ' Object overloads
		Return Not DoubleUtil.DoublesAreEqual(da.rVal, Convert.ToDouble(db))
	End Operator
	Shared Operator <>(ByVal da As Object, ByVal db As DoubleForEquals) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(Convert.ToDouble(da), db.rVal)
	End Operator
	Shared Operator <>(ByVal da As DoubleForEquals, ByVal db As Single) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da.rVal, CDbl(db))
	End Operator
	Shared Operator <>(ByVal da As Single, ByVal db As DoubleForEquals) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(CDbl(da), db.rVal)
	End Operator
	Shared Operator <>(ByVal da As DoubleForEquals, ByVal db As Decimal) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da.rVal, CDbl(db))
	End Operator
	Shared Operator <>(ByVal da As Decimal, ByVal db As DoubleForEquals) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(CDbl(da), db.rVal)
	End Operator

	''' <summary>
	''' Strict ordering first excludes values that count as equal, so 1.0 &gt; 0.99999999 is False
	''' although the raw Doubles differ; this keeps &lt;, = and &gt; mutually exclusive.
	''' </summary>
	Shared Operator >(ByVal da As DoubleForEquals, ByVal db As DoubleForEquals) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da.rVal, db.rVal) AndAlso da.rVal > db.rVal
	End Operator
	Shared Operator <(ByVal da As DoubleForEquals, ByVal db As DoubleForEquals) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da.rVal, db.rVal) AndAlso da.rVal < db.rVal
	End Operator
	''' <summary>
	''' A &gt;= or &lt;= holds on a strict raw difference or on tolerance equality, which makes each
	''' the negation of the opposite strict operator for every non-NaN pair.
	''' </summary>
	Shared Operator >=(ByVal da As DoubleForEquals, ByVal db As DoubleForEquals) As Boolean
		Return da.rVal > db.rVal OrElse DoubleUtil.DoublesAreEqual(da.rVal, db.rVal)
	End Operator
	Shared Operator <=(ByVal da As DoubleForEquals, ByVal db As DoubleForEquals) As Boolean
		Return da.rVal < db.rVal OrElse DoubleUtil.DoublesAreEqual(da.rVal, db.rVal)
	End Operator

	Shared Operator >(ByVal da As DoubleForEquals, ByVal db As Object) As Boolean	  ' Object overloads
		Return Not DoubleUtil.DoublesAreEqual(da.rVal, Convert.ToDouble(db)) AndAlso da.rVal > Convert.ToDouble(db)
	End Operator
	Shared Operator <(ByVal da As DoubleForEquals, ByVal db As Object) As Boolean	  ' Object overloads
		Return Not DoubleUtil.DoublesAreEqual(da.rVal, Convert.ToDouble(db)) AndAlso da.rVal < Convert.ToDouble(db)
	End Operator
	Shared Operator >=(ByVal da As DoubleForEquals, ByVal db As Object) As Boolean	 ' Object overloads
		Return da.rVal > Convert.ToDouble(db) OrElse DoubleUtil.DoublesAreEqual(da.rVal, Convert.ToDouble(db))
	End Operator
	Shared Operator <=(ByVal da As DoubleForEquals, ByVal db As Object) As Boolean	 ' Object overloads
		Return da.rVal < Convert.ToDouble(db) OrElse DoubleUtil.DoublesAreEqual(da.rVal, Convert.ToDouble(db))
	End Operator

	Shared Operator >(ByVal da As Object, ByVal db As DoubleForEquals) As Boolean	' Object overloads, reversed
		Return Not DoubleUtil.DoublesAreEqual(Convert.ToDouble(da), db.rVal) AndAlso Convert.ToDouble(da) > db.rVal
	End Operator
	Shared Operator <(ByVal da As Object, ByVal db As DoubleForEquals) As Boolean	' Object overloads, reversed
		Return Not DoubleUtil.DoublesAreEqual(Convert.ToDouble(da), db.rVal) AndAlso Convert.ToDouble(da) < db.rVal
	End Operator
	Shared Operator >=(ByVal da As Object, ByVal db As DoubleForEquals) As Boolean	' Object overloads, reversed
		Return Convert.ToDouble(da) > db.rVal OrElse DoubleUtil.DoublesAreEqual(Convert.ToDouble(da), db.rVal)
	End Operator
	Shared Operator <=(ByVal da As Object, ByVal db As DoubleForEquals) As Boolean	' Object overloads, reversed
		Return Convert.ToDouble(da) < db.rVal OrElse DoubleUtil.DoublesAreEqual(Convert.ToDouble(da), db.rVal)
	End Operator


	''' <summary>
	''' The Double, Integer, Single and Decimal forms below repeat the same pattern, with the other
	''' operand widened or converted to Double before both tests.
	''' </summary>
	Shared Operator >(ByVal da As DoubleForEquals, ByVal db As Double) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da.rVal, db) AndAlso da.rVal > db
	End Operator
	Shared Operator <(ByVal da As DoubleForEquals, ByVal db As Double) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da.rVal, db) AndAlso da.rVal < db
	End Operator
	Shared Operator >=(ByVal da As DoubleForEquals, ByVal db As Double) As Boolean
		Return da.rVal > db OrElse DoubleUtil.DoublesAreEqual(da.rVal, db)
	End Operator
	Shared Operator <=(ByVal da As DoubleForEquals, ByVal db As Double) As Boolean
		Return da.rVal < db OrElse DoubleUtil.DoublesAreEqual(da.rVal, db)
	End Operator

	Shared Operator >(ByVal da As Double, ByVal db As DoubleForEquals) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da, db.rVal) AndAlso da > db.rVal
	End Operator
	Shared Operator <(ByVal da As Double, ByVal db As DoubleForEquals) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da, db.rVal) AndAlso da < db.rVal
	End Operator
	Shared Operator >=(ByVal da As Double, ByVal db As DoubleForEquals) As Boolean
		Return da > db.rVal OrElse DoubleUtil.DoublesAreEqual(da, db.rVal)
	End Operator
	Shared Operator <=(ByVal da As Double, ByVal db As DoubleForEquals) As Boolean
		Return da < db.rVal OrElse DoubleUtil.DoublesAreEqual(da, db.rVal)
	End Operator

	Shared Operator >(ByVal da As DoubleForEquals, ByVal db As Int32) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da.rVal, db) AndAlso da.rVal > db
	End Operator
	Shared Operator <(ByVal da As DoubleForEquals, ByVal db As Int32) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da.rVal, db) AndAlso da.rVal < db
	End Operator
	Shared Operator >=(ByVal da As DoubleForEquals, ByVal db As Int32) As Boolean
		Return da.rVal > db OrElse DoubleUtil.DoublesAreEqual(da.rVal, db)
	End Operator
	Shared Operator <=(ByVal da As DoubleForEquals, ByVal db As Int32) As Boolean
		Return da.rVal < db OrElse DoubleUtil.DoublesAreEqual(da.rVal, db)
	End Operator

	Shared Operator >(ByVal da As Int32, ByVal db As DoubleForEquals) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da, db.rVal) AndAlso da > db.rVal
	End Operator
	Shared Operator <(ByVal da As Int32, ByVal db As DoubleForEquals) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da, db.rVal) AndAlso da < db.rVal
	End Operator
	Shared Operator >=(ByVal da As Int32, ByVal db As DoubleForEquals) As Boolean
		Return da > db.rVal OrElse DoubleUtil.DoublesAreEqual(da, db.rVal)
	End Operator
	Shared Operator <=(ByVal da As Int32, ByVal db As DoubleForEquals) As Boolean
		Return da < db.rVal OrElse DoubleUtil.DoublesAreEqual(da, db.rVal)
	End Operator

	Shared Operator >(ByVal da As DoubleForEquals, ByVal db As Single) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da.rVal, db) AndAlso da.rVal > db
	End Operator
	Shared Operator <(ByVal da As DoubleForEquals, ByVal db As Single) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da.rVal, db) AndAlso da.rVal < db
	End Operator
	Shared Operator >=(ByVal da As DoubleForEquals, ByVal db As Single) As Boolean
		Return da.rVal > db OrElse DoubleUtil.DoublesAreEqual(da.rVal, db)
	End Operator
	Shared Operator <=(ByVal da As DoubleForEquals, ByVal db As Single) As Boolean
		Return da.rVal < db OrElse DoubleUtil.DoublesAreEqual(da.rVal, db)
	End Operator

	Shared Operator >(ByVal da As Single, ByVal db As DoubleForEquals) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da, db.rVal) AndAlso da > db.rVal
	End Operator
	Shared Operator <(ByVal da As Single, ByVal db As DoubleForEquals) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da, db.rVal) AndAlso da < db.rVal
	End Operator
	Shared Operator >=(ByVal da As Single, ByVal db As DoubleForEquals) As Boolean
		Return da > db.rVal OrElse DoubleUtil.DoublesAreEqual(da, db.rVal)
	End Operator
	Shared Operator <=(ByVal da As Single, ByVal db As DoubleForEquals) As Boolean
		Return da < db.rVal OrElse DoubleUtil.DoublesAreEqual(da, db.rVal)
	End Operator

	''' <summary>
	''' CDbl on a Decimal can drop digits beyond Double precision before the tolerance test is
	''' applied.
	''' </summary>
	Shared Operator >(ByVal da As DoubleForEquals, ByVal db As Decimal) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da.rVal, CDbl(db)) AndAlso da.rVal > CDbl(db)
	End Operator
	Shared Operator <(ByVal da As DoubleForEquals, ByVal db As Decimal) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(da.rVal, CDbl(db)) AndAlso da.rVal < CDbl(db)
	End Operator
	Shared Operator >=(ByVal da As DoubleForEquals, ByVal db As Decimal) As Boolean
		Return da.rVal > CDbl(db) OrElse DoubleUtil.DoublesAreEqual(da.rVal, CDbl(db))
	End Operator
	Shared Operator <=(ByVal da As DoubleForEquals, ByVal db As Decimal) As Boolean
		Return da.rVal < CDbl(db) OrElse DoubleUtil.DoublesAreEqual(da.rVal, CDbl(db))
	End Operator

	Shared Operator >(ByVal da As Decimal, ByVal db As DoubleForEquals) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(CDbl(da), db.rVal) AndAlso CDbl(da) > db.rVal
	End Operator
	Shared Operator <(ByVal da As Decimal, ByVal db As DoubleForEquals) As Boolean
		Return Not DoubleUtil.DoublesAreEqual(CDbl(da), db.rVal) AndAlso CDbl(da) < db.rVal
	End Operator
	Shared Operator >=(ByVal da As Decimal, ByVal db As DoubleForEquals) As Boolean
		Return CDbl(da) > db.rVal OrElse DoubleUtil.DoublesAreEqual(CDbl(da), db.rVal)
	End Operator
	Shared Operator <=(ByVal da As Decimal, ByVal db As DoubleForEquals) As Boolean
		Return CDbl(da) < db.rVal OrElse DoubleUtil.DoublesAreEqual(CDbl(da), db.rVal)
	End Operator


	''' <summary>
	''' Like here does no pattern matching; it is the same tolerance equality as =.
	''' </summary>
	Shared Operator Like(ByVal da As DoubleForEquals, ByVal db As DoubleForEquals) As Boolean
		Return DoubleUtil.DoublesAreEqual(da.rVal, db.rVal)
	End Operator
	Shared Operator Like(ByVal da As DoubleForEquals, ByVal db As Double) As Boolean
		Return DoubleUtil.DoublesAreEqual(da.rVal, db)
	End Operator
	Shared Operator Like(ByVal r1 As Double, ByVal db As DoubleForEquals) As Boolean
		Return DoubleUtil.DoublesAreEqual(r1, db.rVal)
	End Operator

	''' <summary>
	''' The Double side is turned into text by Visual Basic concatenation and the other side by
	''' CStr, so 2.5 &amp; "mm" gives 2.5mm in a culture that uses a point as the decimal separator.
	''' </summary>
	Shared Operator &(ByVal df As DoubleForEquals, ByVal strObj As Object) As String
		Return CType(df, Double) & CStr(strObj)
	End Operator
	Shared Operator &(ByVal strObj As Object, ByVal df As DoubleForEquals) As String
		Return CStr(strObj) & CType(df, Double)
	End Operator
	''' <summary>
	''' Two wrappers concatenate their text forms rather than adding: 1 &amp; 2 gives "12".
	''' </summary>
	Shared Operator &(ByVal dfeA As DoubleForEquals, ByVal dfeB As DoubleForEquals) As String
		Return CType(dfeA, Double) & CType(dfeB, Double)
	End Operator


	Shared Operator -(ByVal da As DoubleForEquals) As DoubleForEquals
		Return New DoubleForEquals(-da.rVal)
	End Operator
	Shared Operator +(ByVal da As DoubleForEquals) As DoubleForEquals
		Return da
	End Operator

	''' <summary>
	''' Widening to Double lets a wrapper go wherever a Double is expected, and widening from Double
	''' lets Double values be assigned to wrapper variables without a cast.
	''' </summary>
	Shared Widening Operator CType(ByVal da As DoubleForEquals) As Double
		Return da.rVal
	End Operator
	Shared Widening Operator CType(ByVal r1 As Double) As DoubleForEquals
		Return New DoubleForEquals(r1)
	End Operator
	Shared Narrowing Operator CType(ByVal s1 As String) As DoubleForEquals
		Return New DoubleForEquals(Convert.ToDouble(s1))
	End Operator

	Shared Function IsEqual(ByVal ra As DoubleForEquals, ByVal rb As DoubleForEquals) As Boolean
		Return DoubleUtil.DoublesAreEqual(ra.rVal, rb.rVal)
	End Function
	''' <summary>
	''' Math.Sqrt of a negative value gives NaN, which DoublesAreEqual matches with nothing, itself
	''' included.
	''' </summary>
	Shared Function Sqrt(ByVal ra As DoubleForEquals) As DoubleForEquals
		Return New DoubleForEquals(Math.Sqrt(ra.rVal))
	End Function

	#Region "IConvertible Members"
	''' <summary>
	''' Implements IEquatable(Of DoubleForEquals).Equals under a separate name, with the same
	''' tolerance test as Equals(DoubleForEquals).
	''' </summary>
	Overloads Function Equals1(ByVal other As DoubleForEquals) As Boolean Implements IEquatable(Of DoubleForEquals).Equals
		Return DoubleUtil.DoublesAreEqual(rVal, other.rVal)
	End Function

	''' <summary>
	''' Reporting Double makes Convert treat the wrapper as a Double.
	''' </summary>
	Function GetTypeCode() As System.TypeCode Implements System.IConvertible.GetTypeCode
		Return TypeCode.Double
	End Function

	''' <summary>
	''' The provider argument is ignored by every conversion in this region; values convert by
	''' Visual Basic rounding and overflow rules, so CInt(2.5) gives 2 and CByte of 300 throws
	''' OverflowException.
	''' </summary>
	Function ToBoolean(ByVal provider As System.IFormatProvider) As Boolean Implements System.IConvertible.ToBoolean
		Return CBool(rVal)
	End Function

	Function ToByte(ByVal provider As System.IFormatProvider) As Byte Implements System.IConvertible.ToByte
		Return CByte(rVal)
	End Function

	Function ToChar(ByVal provider As System.IFormatProvider) As Char Implements System.IConvertible.ToChar
		Return Convert.ToChar(rVal)
	End Function

	Function ToDateTime(ByVal provider As System.IFormatProvider) As Date Implements System.IConvertible.ToDateTime
		Return Convert.ToDateTime(rVal)
	End Function

	Function ToDecimal(ByVal provider As System.IFormatProvider) As Decimal Implements System.IConvertible.ToDecimal
		Return CDec(rVal)
	End Function

	Overloads Function ToDouble(ByVal provider As System.IFormatProvider) As Double Implements System.IConvertible.ToDouble
		Return rVal
	End Function

	Function ToInt16(ByVal provider As System.IFormatProvider) As Short Implements System.IConvertible.ToInt16
		Return CShort(rVal)
	End Function

	Function ToInt32(ByVal provider As System.IFormatProvider) As Integer Implements System.IConvertible.ToInt32
		Return CInt(rVal)
	End Function

	Function ToInt64(ByVal provider As System.IFormatProvider) As Long Implements System.IConvertible.ToInt64
		Return CLng(rVal)
	End Function

	Function ToSByte(ByVal provider As System.IFormatProvider) As SByte Implements System.IConvertible.ToSByte
		Return CSByte(rVal)
	End Function

	Function ToSingle(ByVal provider As System.IFormatProvider) As Single Implements System.IConvertible.ToSingle
		Return CSng(rVal)
	End Function

	''' <summary>
	''' Ignores the provider and formats with the current culture through the parameterless
	''' ToString.
	''' </summary>
	Overloads Function ToString1(ByVal provider As System.IFormatProvider) As String Implements System.IConvertible.ToString
		Return ToString()
	End Function

	''' <summary>
	''' Boxes the Double and passes it to Convert.ChangeType, so any target type a Double converts
	''' to is supported, Double itself included.
	''' </summary>
	Function ToType(ByVal conversionType As System.Type, ByVal provider As System.IFormatProvider) As Object Implements System.IConvertible.ToType
		Return Convert.ChangeType(CObj(rVal), conversionType)
	End Function

	''' <summary>
	''' Values at or below zero return 0 instead of overflowing, so -3.7 gives 0; positive values
	''' still round, and values above the target's maximum still throw. ToUInt32 and ToUInt64 follow
	''' the same pattern.
	''' </summary>
	Function ToUInt16(ByVal provider As System.IFormatProvider) As UShort Implements System.IConvertible.ToUInt16
		If rVal <= 0 Then Return 0
		Return CUShort(rVal)
	End Function

	Function ToUInt32(ByVal provider As System.IFormatProvider) As UInteger Implements System.IConvertible.ToUInt32
		If rVal <= 0 Then Return 0
		Return CUInt(rVal)
	End Function

	Function ToUInt64(ByVal provider As System.IFormatProvider) As ULong Implements System.IConvertible.ToUInt64
		If rVal <= 0 Then Return 0
		Return CULng(rVal)
	End Function
	#End Region

	#Region "IComparable Members"
	''' <summary>
	''' Wrappers, Doubles and Integers all reach CompareToDfe, the last two through the widening
	''' conversion from Double.
	''' </summary>
	Overloads Function CompareTo(ByVal obj As Object) As Integer Implements System.IComparable.CompareTo		   '  2009
		If TypeOf obj Is DoubleForEquals Then
			Return CompareToDfe(CType(obj, DoubleForEquals))
		ElseIf TypeOf obj Is Double Then
			Return CompareToDfe(CType(obj, Double))
		ElseIf TypeOf obj Is Integer Then
			Return CompareToDfe(CType(CType(obj, Integer), Double))
		Else
			Return 0	' ... For now ...
		End If
	End Function
	''' <summary>
	''' Uses the tolerance-aware operators, so values equal under the tolerance compare as 0, as
	''' with 1.0 and 1.00000001. When none of the three tests holds, as with NaN, Double.CompareTo
	''' decides, which orders NaN before every number and two NaNs as equal.
	''' </summary>
	Overloads Function CompareToDfe(ByVal otherD As DoubleForEquals) As Integer Implements System.IComparable(Of DoubleForEquals).CompareTo	  ' 2010
		If Me < otherD Then
			Return -1
		ElseIf Me = otherD Then
			Return 0
		ElseIf Me > otherD Then
			Return 1
		End If
		Return rVal.CompareTo(otherD.rVal)  ' Just in case
	End Function
	#End Region

	#Region "IEqualityComparer Members"
	''' <summary>
	''' Given explicitly to Dictionary or HashSet, it applies the same tolerance and hashing as the
	''' structure's own Equals and GetHashCode.
	''' </summary>
	Class EqualityComparer
		Implements Collections.Generic.IEqualityComparer(Of DoubleForEquals)

		Public Overloads Function Equals(ByVal x As DoubleForEquals, ByVal y As DoubleForEquals) As Boolean Implements System.Collections.Generic.IEqualityComparer(Of DoubleForEquals).Equals
			Return DoubleUtil.DoublesAreEqual(x.rVal, y.rVal)
		End Function

		Public Overloads Function GetHashCode(ByVal obj As DoubleForEquals) As Integer Implements System.Collections.Generic.IEqualityComparer(Of DoubleForEquals).GetHashCode
			Return DoubleUtil.HashCodeForEquals(obj.rVal)
		End Function
	End Class
	#End Region
End Structure

''' <summary>
''' Holds the tolerance tests behind the equality, ordering and hashing of DoubleForEquals.
''' </summary>
Public Module DoubleUtil

	''' <summary>
	''' Module-level, so a change affects every caller; HashCodeForEquals reads the same value and
	''' stays consistent only because of that.
	''' </summary>
	Dim epsilonZero As Double = 0.0000001			' Tighter 0.000000001, 0.0000000001
	''' <summary>
	''' Serves both as the absolute bound around zero and as the relative bound in
	''' DoublesAreEqualTight.
	''' </summary>
	Dim epsilonTight As Double = 0.00000000000001

	''' <summary>
	''' Non-zero pairs are equal when they round to the same Single, about seven significant digits:
	''' 1.0 and 1.00000001 match, 1.0 and 1.000001 do not, and two close values can still differ if
	''' they fall either side of a Single rounding boundary. A pair with an exact zero uses the
	''' absolute bound, so 0 matches 5E-08 but not 2E-07.
	''' </summary>
	Function DoublesAreEqual(ByVal ra As Double, ByVal rb As Double) As Boolean
		If ra = rb Then Return True
		If ra = 0 Then Return System.Math.Abs(rb) < epsilonZero
		If rb = 0 Then Return System.Math.Abs(ra) < epsilonZero
		' Switch to single precision
		Return CSng(ra) = CSng(rb)
	End Function
	''' <summary>
	''' Relative test: the difference divided by the larger magnitude must not exceed 1e-14, so 1000
	''' and 1000.000000000005 differ by 5e-12, giving 5e-15, and are equal. With an exact zero on
	''' one side, the other must be below 1e-14 in absolute value.
	''' </summary>
	Function DoublesAreEqualTight(ByVal ra As Double, ByVal rb As Double) As Boolean
		Dim maxDelta As Double
		Dim rma, rmb As Double
		' See if they're the same
		If ra = rb Then Return True

		If ra = 0 Then
			Return System.Math.Abs(rb) < epsilonTight
		ElseIf rb = 0 Then
			Return System.Math.Abs(ra) < epsilonTight
		Else
			maxDelta = System.Math.Abs(ra - rb)

			If maxDelta = 0 Then Return True

			rma = System.Math.Abs(ra)
			rmb = System.Math.Abs(rb)


			' Dividing by the larger magnitude makes the result the same whichever order the
			' arguments come in.
			If rma > rmb Then
				maxDelta /= rma
			Else
				maxDelta /= rmb
			End If

			' Compare relatively at this precision
			Return maxDelta <= epsilonTight
		End If
	End Function

	Function DoublesAreDifferent(ByVal ra As Double, ByVal rb As Double) As Boolean
		Return Not DoublesAreEqual(ra, rb)
	End Function
	Function DoublesAreDifferentTight(ByVal ra As Double, ByVal rb As Double) As Boolean
		Return Not DoublesAreEqualTight(ra, rb)
	End Function

	''' <summary>
	''' Hashes the Single rounding, so any two non-zero values that DoublesAreEqual matches through
	''' that rounding share a hash code. Values that round no further from zero than epsilonZero
	''' does hash as zero, since each of them equals zero or a value below epsilonZero that does.
	''' GetHashCode and EqualityComparer both depend on this staying in step with DoublesAreEqual.
	''' </summary>
	Function HashCodeForEquals(ByVal ra As Double) As Integer
		Dim rr As Single = CSng(ra)
		If System.Math.Abs(rr) <= CSng(epsilonZero) Then rr = 0
		Return rr.GetHashCode
	End Function
	''' <summary>
	''' G15 limits output to 15 significant digits, so 0.1 + 0.2 prints as 0.3 instead of showing
	''' the trailing binary error.
	''' </summary>
	Function ToStringNET4(ByVal ra As Double) As String
		Return ra.ToString("G15")
	End Function
End Module

''' <summary>
''' The private constructor stops instances being made; all use goes through the shared members.
''' </summary>
Public Class StandardObjectFactory
	''' <summary>
	''' Hidden from editor completion; being shared, one assignment serves every later Create call.
	''' </summary>
	<ComponentModel.EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
	Public Shared Property _CreatorFunction As Func(Of Inventor.Document, IStandardObjectProvider)

	Private Sub New()
	End Sub

	''' <summary>
	''' The creator must be assigned before the first call, since invoking a property still holding
	''' Nothing throws NullReferenceException.
	''' </summary>
	Public Shared Function Create(document As Inventor.Document) As IStandardObjectProvider
		Return _CreatorFunction.Invoke(document)
	End Function
End Class

''' <summary>
''' Values start at 1, so a default-initialized variable of this type holds 0 and matches no named
''' state; ExcelEngine below follows the same numbering.
''' </summary>
Public Enum DocumentDesignState
	WorkInProgress = 1
	Pending = 2
	Released = 3
End Enum


Public Enum ExcelEngine
	Internal = 1
	COM = 2
	LibreCalc = 3
End Enum

''' <summary>
''' Provides a description of where an exception was raised
''' </summary>
''' <remarks>For display in logging</remarks>
Public Enum ExceptionContext
	None = 0
	RuleRunning = 1
	RuleCompiling = 2
	EventDrivenRuleRunning = 3
	RuleMigrating = 4
End Enum

Public Interface ExceptionsLog
	ReadOnly Property Exceptions As Collections.IEnumerable
	ReadOnly Property Count As Integer
	Sub Clear()
End Interface

''' <summary>
''' RuleName, LineNumber and FullDocumentName locate the failure, and Context records which
''' ExceptionContext phase raised it.
''' </summary>
Public Interface ExceptionLogEntry
	ReadOnly Property RuleName As String
	ReadOnly Property LineNumber As Integer
	ReadOnly Property FullDocumentName As String
	ReadOnly Property Context As ExceptionContext
	ReadOnly Property ExceptionType As String
	ReadOnly Property Message As String
	ReadOnly Property FullDetails As String
End Interface

''' <summary>
''' AsDesigned is the zero value, so it is what an uninitialized FormMode holds.
''' </summary>
Public Enum FormMode
	AsDesigned = 0
	Modal = 1
	NonModal = 2
End Enum
Public Enum FormResult
	None = 0		' No result is returned at all - eg a label shown with form.show or as nonmodal
	OK = 1			' FormOK button, or FormOK was executed
	Cancel = 2		' FormCancel button, or FormCancel executed, or escape key etc
	Close = 3		' OK to this does not allow cancel prompt
	Done = 4		' Clicked the upper right [x] to close the dialog

	RuleButtonClose = 5						 ' No apply before close
	RuleButtonApplyAndClose = 6				 ' Apply and then close
	NotShown = 7			' Returned by embed with AllowNotShown = true if the dialog was not shown
End Enum

Public Interface FormReturnValue
	ReadOnly Property Result As FormResult
	ReadOnly Property RuleName As String

End Interface
