''' <summary>
''' Checks the two number writers. WriteFraction returns, through its two ByRef strings, a fraction
''' in lowest terms and the same value as a mixed number; for example 22/12 gives 11/6 and 1 5/6,
''' and a negative keeps its sign in front. FormatRounded rounds to the given places, groups
''' thousands and drops trailing zeros, so 3.0 at two places gives "3", and the half in 1234.5 at no
''' places is dropped to give 1,234.
''' </summary>
Public Class NumberFormattingTests

    <Theory>
    <InlineData(2 / 12, "1/6", "1/6")>
    <InlineData(22 / 12, "11/6", "1 5/6")>
    <InlineData(1.0, "1", "1")>
    <InlineData(-0.5, "-1/2", "-1/2")>
    <InlineData(-1.75, "-7/4", "-1 3/4")>
    Public Sub WriteFractionGivesLowestTermsAndTheMixedNumber(ByVal value As Double, ByVal fraction As String, ByVal mixed As String)
        Dim fractionString As String = Nothing
        Dim mixedNumberString As String = Nothing
        NumberFormatting.WriteFraction(value, fractionString, mixedNumberString)
        Assert.Equal({fraction, mixed}, {fractionString, mixedNumberString})
    End Sub

    <Theory>
    <InlineData(20.0, 0, "20")>
    <InlineData(1234.5, 0, "1,234")>
    <InlineData(2.346, 2, "2.35")>
    <InlineData(2.5, 1, "2.5")>
    <InlineData(3.0, 2, "3")>
    Public Sub FormatRoundedRoundsAndDropsTrailingZeros(ByVal value As Double, ByVal places As Short, ByVal text As String)
        Assert.Equal(text, NumberFormatting.FormatRounded(value, places))
    End Sub

End Class
