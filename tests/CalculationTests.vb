Imports valvilio

''' <summary>The calculations and checks the slip screens rest on, read from the shipped reference data.</summary>
Public Class CalculationTests
    <Fact>
    Sub Pasal17UsesFiveBracketsFrom2022AndFourBefore()
        ' Fresh sets the year, and later steps change V_CTAHUN directly; the next call uses the
        ' new year, so the calculations read it at call time.
        Fresh(tahun:=2024)
        Assert.Equal(44000000L, calculatePs17(300000000))
        Assert.Equal(3000000L, calculatePs17(60000000))
        ' Just past 60,000,000 the extra 1,000 adds 150, so that step is taxed at 15 percent,
        ' against 3,000,000 (5 percent) on the first 60,000,000.
        Assert.Equal(3000150L, calculatePs17(60001000))
        Assert.Equal(1794000000L, calculatePs17(6000000000))
        Assert.Equal(25, getMaxTarif17(300000000))
        Assert.Equal(35, getMaxTarif17(6000000000))
        V_CTAHUN = 2021
        ' In 2021 the same income of 6,000,000,000 yields 50,000,000 less, and the top rate is 30
        ' instead of 35.
        Assert.Equal(1744000000L, calculatePs17(6000000000))
        Assert.Equal(30, getMaxTarif17(6000000000))
    End Sub

    <Fact>
    Sub PtkpFollowsStatusDependantsAndYear()
        Fresh(tahun:=2024)
        Assert.Equal(54000000L, calculatePtkp("TK", 0))
        Assert.Equal(67500000L, calculatePtkp("K", 2))
        ' Status is matched regardless of case, and five dependants on TK give the same 67,500,000
        ' as K with two.
        Assert.Equal(67500000L, calculatePtkp("tk", 5))
        Assert.Equal(117000000L, calculatePtkp("K/I", 1))
        Assert.Equal(0L, calculatePtkp("XX", 1))
        V_CTAHUN = 2014
        Assert.Equal(24300000L, calculatePtkp("TK", 0))
        ' No range covers the year: the row is read without a current row, which throws.
        V_CTAHUN = 2005
        Assert.Throws(Of InvalidOperationException)(Function() getPtkpMain())
    End Sub

    <Fact>
    Sub PesangonBracketsAndFinalRates()
        Fresh()
        Assert.Equal(0L, calculatePs21(40000000))
        Assert.Equal(87500000L, calculatePs21(600000000))
        Assert.Equal(5, getMaxTarif21(75000000))
        Assert.Equal(50000000L, getLimit401_02())
        Assert.Equal(5, getPersen401_02())
        ' Asserting arrays compares them element by element, so one line checks four getters in
        ' the order listed.
        Assert.Equal({5, 15, 3, 4}, {getLower402_01(), getUpper402_01(), getGol1402_01(), getGol2402_01()})
        Assert.Equal({5, 6000000, 5, 2400000}, {getPercentBiayaJabatan(), getMaxBiayaJabatan(), getPercentBiayaPensiun(), getMaxBiayaPensiun()})
    End Sub

    <Fact>
    Sub WageLimitsCoverTheYearOrGiveZero()
        Fresh(tahun:=2024)
        Assert.Equal({450000L, 4500000L, 10200000L}, {getWageLimit(), getWageLimit2(), getWageLimit3()})
        V_CTAHUN = 2000
        ' A year that no range covers gives zero here, while getPtkpMain throws in the same case.
        Assert.Equal(0L, getWageLimit())
    End Sub

    <Fact>
    Sub SlipNumberAndObjectDescription()
        Fresh(masa:=3, tahun:=2024)
        ' Masa 3 and year 2024 appear as 03 and 24 in the slip head.
        Assert.Equal("1.3-03.24", getNomorBpHead("1721-VI"))
        ' On a fresh database the slip number comes out as 1, padded to seven digits.
        Assert.Equal("0000001", getNomorBp("1721-VI"))
        Assert.Equal("Uang Pesangon yang Dibayarkan Sekaligus", getDescObjek("21-401-01"))
        Assert.Equal("", getDescObjek("99-999-99"))
    End Sub

    <Fact>
    Sub NpwpCheckDigitAndExceptions()
        Assert.True(cekNPWP("012345674"))
        ' Changing only the last digit makes the number fail, so that digit is checked.
        Assert.False(cekNPWP("012345675"))
        Assert.True(cekNPWP("000000000"))
        Assert.True(cekNPWP("240000001"))
        Assert.False(cekNPWP("12345"))
        ' Nine characters alone do not pass: a letter or a leading plus sign fails the check too.
        Assert.False(cekNPWP("01234567x"))
        Assert.False(cekNPWP("+12345674"))
    End Sub

    <Fact>
    Sub ReferenceLookups()
        Fresh()
        Assert.True(cekKpp("000"))
        Assert.False(cekKpp("999"))
        Assert.True(cekNegara("SGP"))
        Assert.False(cekNegara("XXX"))
        Assert.True(cekNegara(""))
        Assert.True(cekKodePajak("21-100-01"))
        Assert.False(cekKodePajak("99-999-99"))
        Assert.False(isA2())
        ' isA2 follows the table's current rows: one insert into ref_pegawaia2 turns it from false
        ' to true.
        Exec("insert into ref_pegawaia2 (npwp, nip, nama) values ('000000000000000', '198001012005011001', 'Budi')")
        Assert.True(isA2())
    End Sub
End Class
