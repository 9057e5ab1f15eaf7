''' <summary>
''' Checks DoubleUtil's loose and tight comparisons, each with an absolute tolerance at zero, plus a
''' hash code that follows the loose comparison and the text that ToStringNET4 gives.
''' </summary>
Public Class DoubleUtilTests

	<Fact>
	Sub DoublesAreEqualRoundsThroughSingleAndUsesAnAbsoluteToleranceAtZero()
		Assert.True(DoubleUtil.DoublesAreEqual(1.0, 1.00000001))
		Assert.True(DoubleUtil.DoublesAreEqual(0.00000005, 0.0))
		Assert.True(DoubleUtil.DoublesAreDifferent(0.0, 0.0000002))
		Assert.True(DoubleUtil.DoublesAreDifferent(1.0, 1.00001))
		Assert.False(DoubleUtil.DoublesAreDifferent(1.0, 1.0))
		' NaN does not equal NaN.
		Assert.False(DoubleUtil.DoublesAreEqual(Double.NaN, Double.NaN))
	End Sub

	<Fact>
	Sub TightComparisonIsRelativeToTheLargerMagnitude()
		Assert.True(DoubleUtil.DoublesAreEqualTight(1000000.0, 1000000.000000001))
		Assert.True(DoubleUtil.DoublesAreEqualTight(1000000.000000001, 1000000.0))
		' Tight equality rejects relative gaps of 1e-6 and even 1e-8, which the loose test
		' accepts; at zero, 1e-15 equals 0 but 1e-13 does not.
		Assert.False(DoubleUtil.DoublesAreEqualTight(1.0, 1.000001))
		Assert.True(DoubleUtil.DoublesAreDifferentTight(1.0, 1.00000001))
		Assert.True(DoubleUtil.DoublesAreEqualTight(0.0, 0.000000000000001))
		Assert.True(DoubleUtil.DoublesAreDifferentTight(0.0000000000001, 0.0))
		Assert.False(DoubleUtil.DoublesAreDifferentTight(2.5, 2.5))
	End Sub

	<Fact>
	Sub HashCodeAndTextFollowTheRounding()
		Assert.Equal(DoubleUtil.HashCodeForEquals(1.0), DoubleUtil.HashCodeForEquals(1.00000001))
		Assert.NotEqual(DoubleUtil.HashCodeForEquals(1.0), DoubleUtil.HashCodeForEquals(1.001))
		' ToStringNET4 prints 0.1 + 0.2 as 0.3, unlike the round-trip format's
		' 0.30000000000000004.
		Assert.Equal("0.3", DoubleUtil.ToStringNET4(0.1 + 0.2))
		Assert.Equal("0.30000000000000004", (0.1 + 0.2).ToString("R"))
	End Sub

End Class
