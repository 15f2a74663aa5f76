Imports valvilio

Public Class FormatTests
    <Fact>
    Sub RupiahGroupsWithTheCultureAndBracketsNegatives()
        UseIndonesian()
        Assert.Equal("1.234.567", FORMAT_RUPIAH("1234567"))
        ' A bracketed and a minus-signed input both come out bracketed, grouped with "." under the
        ' culture that UseIndonesian sets.
        Assert.Equal("(1.500)", FORMAT_RUPIAH("(1500)"))
        Assert.Equal("(1.500)", FORMAT_RUPIAH("-1500"))
        ' Empty, negative-zero and non-numeric input all give "0" rather than throwing.
        Assert.Equal("0", FORMAT_RUPIAH(""))
        Assert.Equal("0", FORMAT_RUPIAH("-0"))
        Assert.Equal("0", FORMAT_RUPIAH("abc"))
    End Sub

    <Fact>
    Sub NpwpIsPunctuatedOrEmpty()
        Assert.Equal("01.234.567.8-901.000", FORMAT_NPWP("012345678901000"))
        Assert.Equal("", FORMAT_NPWP("   "))
    End Sub

    <Fact>
    Sub MonthsMapBothWaysAndUnknownsGiveNothing()
        Assert.Equal(12, toMonthNum("desember"))
        Assert.Equal(0, toMonthNum("Foo"))
        Assert.Equal("Mei", toMonthName(5))
        Assert.Equal("", toMonthName(13))
        Assert.Equal("05", toMonthDoubleDigit(5))
        Assert.Equal("24", toYearDoubleDigit(2024))
    End Sub

    <Fact>
    Sub PaddingAndRoundingRules()
        Assert.Equal("0000123", sevenDigit("123"))
        ' A value longer than the width gives all zeros instead of being cut; twoDigit below does
        ' the same at two digits.
        Assert.Equal("0000000", sevenDigit("12345678"))
        Assert.Equal("07", twoDigit("7"))
        Assert.Equal("00", twoDigit("123"))
        ' Rounds toward zero to the thousand: 12345 gives 12000 and -12345 gives -12000, not
        ' -13000.
        Assert.Equal(12000L, round1000(12345))
        Assert.Equal(-12000L, round1000(-12345))
    End Sub
End Class
