' Reads tax reference values from the database and computes withholding amounts from them. Every
' lookup first calls OpenCon and then queries V_CONN, which the module uses as a shared
' connection. V_CTAHUN selects the year for the PTKP and wage-limit lookups, and it decides the
' bracket layout in the pasal 17 helpers. calculatePs17, calculatePs21, getMaxTarif17 and
' getMaxTarif21 each read a bracket row plus the rates from ref_tarifpph ordered by lapis.
' calculatePtkp combines getPtkpMain and getPtkpPlus. Option Compare Text makes the status tests
' in calculatePtkp ignore case.
Option Compare Text

Module mdlRetrieve
    
    ''' <summary>
    ''' Builds a header from the ref_nomorbp row whose jenis matches bp, with Nothing sent as an
    ''' empty value. The header is the row's second column, a hyphen, toMonthDoubleDigit(V_CMASA), a
    ''' dot and toYearDoubleDigit(V_CTAHUN).
    ''' </summary>
    Public Function getNomorBpHead(ByVal bp As String) As String
        Call OpenCon()
        Dim VCmd As New OleDb.OleDbCommand("SELECT * FROM ref_nomorbp where jenis = ?", V_CONN)
        VCmd.Parameters.AddWithValue("@jenis", If(bp, ""))
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = VCmd.ExecuteReader()
        ' The result of Read is not tested, so when no row matches, the column access on the next
        ' line throws instead of producing a value.
        vrdr.Read()
        getNomorBpHead = vrdr(1).ToString & "-" & toMonthDoubleDigit(V_CMASA) & "." & toYearDoubleDigit(V_CTAHUN)
        vrdr.Close()
    End Function

    ''' <summary>
    ''' Same lookup as getNomorBpHead, but it returns the row's third column passed through
    ''' sevenDigit.
    ''' </summary>
    Public Function getNomorBp(ByVal bp As String) As String
        Call OpenCon()
        Dim VCmd As New OleDb.OleDbCommand("SELECT * FROM ref_nomorbp where jenis = ?", V_CONN)
        VCmd.Parameters.AddWithValue("@jenis", If(bp, ""))
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = VCmd.ExecuteReader()
        vrdr.Read()
        getNomorBp = sevenDigit(vrdr(2).ToString)
        vrdr.Close()
    End Function
    ''' <summary>
    ''' Returns the ptkp column of the ref_ptkp row whose awal..akhir range contains V_CTAHUN. The
    ''' string from ToString is converted implicitly to Long, and if several rows match, only the
    ''' first one read is used.
    ''' </summary>
    Public Function getPtkpMain() As Long
        Call OpenCon()
        Dim VCmd As New OleDb.OleDbCommand("SELECT ptkp FROM ref_ptkp where awal<=" & V_CTAHUN & " and akhir>=" & V_CTAHUN, V_CONN)
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = VCmd.ExecuteReader()
        vrdr.Read()
        getPtkpMain = vrdr(0).ToString
        vrdr.Close()
    End Function


    ''' <summary>
    ''' Same year-range lookup as getPtkpMain but for the plus column, which calculatePtkp
    ''' multiplies by the dependent count.
    ''' </summary>
    Public Function getPtkpPlus() As Long
        Call OpenCon()
        Dim VCmd As New OleDb.OleDbCommand("SELECT plus FROM ref_ptkp where awal<=" & V_CTAHUN & " and akhir>=" & V_CTAHUN, V_CONN)
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = VCmd.ExecuteReader()
        vrdr.Read()
        getPtkpPlus = vrdr(0).ToString
        vrdr.Close()
    End Function

    ''' <summary>
    ''' Reads lapis1 from the ref_lapisUpah row whose tahun_awal..tahun_akhir range contains
    ''' V_CTAHUN. It fills a DataTable instead of using a reader, so an empty result is detected by
    ''' row count and returns 0.
    ''' </summary>
    Public Function getWageLimit() As Long
        OpenCon()
        Dim strsql1 As String = "SELECT lapis1 FROM ref_lapisUpah where tahun_awal<=" & V_CTAHUN & "And tahun_akhir>=" & V_CTAHUN
        Dim dta1 As OleDb.OleDbDataAdapter
        dta1 = New OleDb.OleDbDataAdapter(strsql1, V_CONN)
        Dim dtb1 As New DataTable
        dta1.Fill(dtb1)
        ' Only the first row counts when several year ranges overlap, and its value is converted
        ' implicitly to Long on return.
        If dtb1.Rows.Count > 0 Then
            Return dtb1.Rows(0).Item(0)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Same query and 0 default as getWageLimit, for column lapis2.
    ''' </summary>
    Public Function getWageLimit2() As Long
        OpenCon()
        Dim strsql1 As String = "SELECT lapis2 FROM ref_lapisUpah where tahun_awal<=" & V_CTAHUN & "And tahun_akhir>=" & V_CTAHUN
        Dim dta1 As OleDb.OleDbDataAdapter
        dta1 = New OleDb.OleDbDataAdapter(strsql1, V_CONN)
        Dim dtb1 As New DataTable
        dta1.Fill(dtb1)
        If dtb1.Rows.Count > 0 Then
            Return dtb1.Rows(0).Item(0)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Same query and 0 default as getWageLimit, for column lapis3.
    ''' </summary>
    Public Function getWageLimit3() As Long
        OpenCon()
        Dim strsql1 As String = "SELECT lapis3 FROM ref_lapisUpah where tahun_awal<=" & V_CTAHUN & "And tahun_akhir>=" & V_CTAHUN
        Dim dta1 As OleDb.OleDbDataAdapter
        dta1 = New OleDb.OleDbDataAdapter(strsql1, V_CONN)
        Dim dtb1 As New DataTable
        dta1.Fill(dtb1)
        If dtb1.Rows.Count > 0 Then
            Return dtb1.Rows(0).Item(0)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Computes progressive tax on wage. Each band below the one that holds wage is taxed in full
    ''' at its own rate, and the part of wage above that band's lower bound is taxed at that band's
    ''' rate. Bands run 0..lapis2, lapis2..lapis3 and so on. From 2022 (V_CTAHUN) five bands are
    ''' used, topped by lapis5, while earlier years stop at four.
    ''' </summary>
    Public Function calculatePs17(ByVal wage As Long) As Long
        Dim val_lapis1 As Long
        Dim val_lapis2 As Long
        Dim val_lapis3 As Long
        Dim val_lapis4 As Long
        Dim val_lapis5 As Long
        Dim tarif(5) As Integer
        Dim idxtarif As Integer = 0
        OpenCon()
        Dim pph17 As Long
        Dim vcmd As New OleDb.OleDbCommand("Select * from ref_lapisps17", V_CONN)
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = vcmd.ExecuteReader()
        ' Only the first row of ref_lapisps17 is read, and its first five columns, in table order,
        ' become the bounds lapis1..lapis5.
        vrdr.Read()
        val_lapis1 = vrdr(0).ToString
        val_lapis2 = vrdr(1).ToString
        val_lapis3 = vrdr(2).ToString
        val_lapis4 = vrdr(3).ToString
        val_lapis5 = vrdr(4).ToString
        vrdr.Close()
        ' Rates must come back ordered by lapis so that tarif(0) pairs with the lowest band. The
        ' command object is reused, and the first reader is already closed before this one opens
        ' on the same connection.
        vcmd.CommandText = "Select tarif from ref_tarifpph where pasal='17' order by lapis"
        vrdr = vcmd.ExecuteReader()
        ' Each rate row fills the next slot of tarif, and slots beyond the rows found stay 0.
        Do While vrdr.Read
            tarif(idxtarif) = vrdr(0).ToString
            idxtarif = idxtarif + 1
        Loop
        vrdr.Close()

        If V_CTAHUN >= 2022 Then
            If (wage > val_lapis5) Then
                ' Above lapis5: four full bands plus the excess over lapis5 at tarif(4).
                pph17 = Math.Round((val_lapis2 * tarif(0) / 100) + ((val_lapis3 - val_lapis2) * tarif(1) / 100) + ((val_lapis4 - val_lapis3) * tarif(2) / 100) + ((val_lapis5 - val_lapis4) * tarif(3) / 100) + ((wage - val_lapis5) * tarif(4) / 100))

            ElseIf wage > val_lapis4 And wage <= val_lapis5 Then
                pph17 = Math.Round((val_lapis2 * tarif(0) / 100) + ((val_lapis3 - val_lapis2) * tarif(1) / 100) + ((val_lapis4 - val_lapis3) * tarif(2) / 100) + ((wage - val_lapis4) * tarif(3) / 100))

            ElseIf wage > val_lapis3 And wage <= val_lapis4 Then
                pph17 = Math.Round((val_lapis2 * tarif(0) / 100) + ((val_lapis3 - val_lapis2) * tarif(1) / 100) + ((wage - val_lapis3) * tarif(2) / 100))

            ElseIf wage > val_lapis2 And wage <= val_lapis3 Then
                ' Example with lapis2=60, lapis3=250 and rates 5 and 15: wage 100 gives 60*5/100 +
                ' 40*15/100 = 3 + 6 = 9. The / operator yields Double, so rounding happens once on
                ' the total, and Math.Round by default rounds a .5 to the even neighbour.
                pph17 = Math.Round((val_lapis2 * tarif(0) / 100) + ((wage - val_lapis2) * tarif(1) / 100))

            ElseIf wage <= val_lapis2 Then
                ' A wage at or below lapis2, including 0, is taxed in a single band at tarif(0).
                pph17 = Math.Round(wage * tarif(0) / 100)

            End If
        Else
            ' Before 2022 the top band starts at lapis4 and uses tarif(3), and lapis5 and tarif(4)
            ' are not consulted.
            If (wage > val_lapis4) Then
                pph17 = Math.Round((val_lapis2 * tarif(0) / 100) + ((val_lapis3 - val_lapis2) * tarif(1) / 100) + ((val_lapis4 - val_lapis3) * tarif(2) / 100) + ((wage - val_lapis4) * tarif(3) / 100))

            ElseIf wage > val_lapis3 And wage <= val_lapis4 Then
                pph17 = Math.Round((val_lapis2 * tarif(0) / 100) + ((val_lapis3 - val_lapis2) * tarif(1) / 100) + ((wage - val_lapis3) * tarif(2) / 100))

            ElseIf wage > val_lapis2 And wage <= val_lapis3 Then
                pph17 = Math.Round((val_lapis2 * tarif(0) / 100) + ((wage - val_lapis2) * tarif(1) / 100))

            ElseIf wage <= val_lapis2 Then
                pph17 = Math.Round(wage * tarif(0) / 100)

            End If
        End If

        Return pph17
    End Function

    ''' <summary>
    ''' Same progressive computation as calculatePs17, run on ref_lapisps21 and the pasal 21 rates,
    ''' always with five bands regardless of V_CTAHUN.
    ''' </summary>
    Public Function calculatePs21(ByVal wage As Long) As Long
        Dim val_lapis1 As Long
        Dim val_lapis2 As Long
        Dim val_lapis3 As Long
        Dim val_lapis4 As Long
        Dim val_lapis5 As Long
        Dim tarif(5) As Integer
        Dim idxtarif As Integer = 0
        OpenCon()
        Dim pph21 As Long
        Dim vcmd As New OleDb.OleDbCommand("select * from ref_lapisps21", V_CONN)
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = vcmd.ExecuteReader()
        vrdr.Read()
        val_lapis1 = vrdr(0).ToString
        val_lapis2 = vrdr(1).ToString
        val_lapis3 = vrdr(2).ToString
        val_lapis4 = vrdr(3).ToString
        val_lapis5 = vrdr(4).ToString
        vrdr.Close()
        vcmd.CommandText = "select tarif from ref_tarifpph where pasal='21' order by lapis"
        vrdr = vcmd.ExecuteReader()
        Do While vrdr.Read
            tarif(idxtarif) = vrdr(0).ToString
            idxtarif = idxtarif + 1
        Loop
        vrdr.Close()
        ' Bands are tested from the top down. With ascending bounds exactly one branch matches,
        ' and pph21 keeps its default 0 only if none does.
        If (wage > val_lapis5) Then
            pph21 = Math.Round((val_lapis2 * tarif(0) / 100) + ((val_lapis3 - val_lapis2) * tarif(1) / 100) + ((val_lapis4 - val_lapis3) * tarif(2) / 100) + ((val_lapis5 - val_lapis4) * tarif(3) / 100) + ((wage - val_lapis5) * tarif(4) / 100))
        ElseIf wage > val_lapis4 And wage <= val_lapis5 Then
            pph21 = Math.Round((val_lapis2 * tarif(0) / 100) + ((val_lapis3 - val_lapis2) * tarif(1) / 100) + ((val_lapis4 - val_lapis3) * tarif(2) / 100) + ((wage - val_lapis4) * tarif(3) / 100))
        ElseIf wage > val_lapis3 And wage <= val_lapis4 Then
            pph21 = Math.Round((val_lapis2 * tarif(0) / 100) + ((val_lapis3 - val_lapis2) * tarif(1) / 100) + ((wage - val_lapis3) * tarif(2) / 100))
        ElseIf wage > val_lapis2 And wage <= val_lapis3 Then
            pph21 = Math.Round((val_lapis2 * tarif(0) / 100) + ((wage - val_lapis2) * tarif(1) / 100))
        ElseIf wage <= val_lapis2 Then
            pph21 = Math.Round(wage * tarif(0) / 100)
        End If


        Return pph21
    End Function


    ''' <summary>
    ''' Sums the non-taxable allowance for a marital status and dependent count from the current
    ''' year's main and plus values.
    ''' </summary>
    Public Function calculatePtkp(ByVal statusptkp As String, ByVal jmltanggungan As Integer) As Long
        Dim vptkp As Long
        Dim vptkpmain As Long
        Dim vptkpplus As Long
        Dim vtanggungan As Integer = jmltanggungan
        ' Dependents above 3 count as 3.
        If vtanggungan > 3 Then vtanggungan = 3


        vptkpmain = getPtkpMain()
        ' The message is informational only, and the calculation still runs with a main value of
        ' 0.
        If vptkpmain = 0 Then
            MessageBox.Show("PTKP untuk tahun ini belum Anda input, Silahkan input melalui menu tarif --> PTKP ", "Info")
        End If
        vptkpplus = getPtkpPlus()
        ' Example with main 50 and plus 5: status K with 4 dependents is capped to 3, giving 50 +
        ' 5*(3+1) = 70. K/I gives 50*2 + 5*4 = 120, and TK with 3 gives 65. Any other status
        ' leaves the result at 0.
        If statusptkp = "TK" Or statusptkp = "HB" Then vptkp = (vptkpmain + (vptkpplus * vtanggungan))
        If statusptkp = "K" Then vptkp = (vptkpmain + (vptkpplus * (vtanggungan + 1)))
        If statusptkp = "K/I" Then vptkp = ((vptkpmain * 2) + (vptkpplus * (vtanggungan + 1)))
        Return vptkp
    End Function

    ''' <summary>
    ''' Returns the jenis text of the ref_kodeobj row for kodeobjek, or an empty string when there
    ''' is none. Unlike the getNomorBp functions, it tests Read before reading.
    ''' </summary>
    Public Function getDescObjek(ByVal kodeobjek As String) As String
        OpenCon()
        Dim vcmd As New OleDb.OleDbCommand("select jenis from ref_kodeobj where kode = ?", V_CONN)
        vcmd.Parameters.AddWithValue("@kode", If(kodeobjek, ""))
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = vcmd.ExecuteReader()
        If vrdr.Read() Then
            getDescObjek = vrdr(0).ToString
        Else
            getDescObjek = ""
        End If
        vrdr.Close()

    End Function

    ''' <summary>
    ''' Returns the rate of the band that dpp falls in, using the same bounds, rate order and year
    ''' split as calculatePs17. That is the highest rate calculatePs17 would apply to the same
    ''' amount. Example with lapis2=60, lapis3=250: dpp 100 returns tarif(1).
    ''' </summary>
    Public Function getMaxTarif17(ByVal dpp As Long) As Integer
        Dim val_lapis1 As Long
        Dim val_lapis2 As Long
        Dim val_lapis3 As Long
        Dim val_lapis4 As Long
        Dim val_lapis5 As Long
        Dim tarif(4) As Integer
        Dim idxtarif As Integer = 0
        OpenCon()

        Dim vcmd As New OleDb.OleDbCommand("select * from ref_lapisps17", V_CONN)
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = vcmd.ExecuteReader()
        vrdr.Read()
        val_lapis1 = vrdr(0).ToString
        val_lapis2 = vrdr(1).ToString
        val_lapis3 = vrdr(2).ToString
        val_lapis4 = vrdr(3).ToString
        val_lapis5 = vrdr(4).ToString
        vrdr.Close()
        vcmd.CommandText = "select tarif from ref_tarifpph where pasal='17' order by lapis"
        vrdr = vcmd.ExecuteReader()
        Do While vrdr.Read
            tarif(idxtarif) = vrdr(0).ToString
            idxtarif = idxtarif + 1
        Loop
        vrdr.Close()
        If V_CTAHUN >= 2022 Then
            If dpp > val_lapis5 Then
                getMaxTarif17 = tarif(4)
            ElseIf dpp > val_lapis4 And dpp <= val_lapis5 Then
                getMaxTarif17 = tarif(3)
            ElseIf dpp > val_lapis3 And dpp <= val_lapis4 Then
                getMaxTarif17 = tarif(2)
            ElseIf dpp > val_lapis2 And dpp <= val_lapis3 Then
                getMaxTarif17 = tarif(1)
            ElseIf dpp <= val_lapis2 Then
                getMaxTarif17 = tarif(0)
            End If
        Else
            If dpp > val_lapis4 Then
                getMaxTarif17 = tarif(3)
            ElseIf dpp > val_lapis3 And dpp <= val_lapis4 Then
                getMaxTarif17 = tarif(2)
            ElseIf dpp > val_lapis2 And dpp <= val_lapis3 Then
                getMaxTarif17 = tarif(1)
            ElseIf dpp <= val_lapis2 Then
                getMaxTarif17 = tarif(0)
            End If

        End If

    End Function

    ''' <summary>
    ''' Pasal 21 counterpart of getMaxTarif17, reading ref_lapisps21 and using five bands for every
    ''' year.
    ''' </summary>
    Public Function getMaxTarif21(ByVal dpp As Long) As Integer
        Dim val_lapis1 As Long
        Dim val_lapis2 As Long
        Dim val_lapis3 As Long
        Dim val_lapis4 As Long
        Dim val_lapis5 As Long
        Dim tarif(5) As Integer
        Dim idxtarif As Integer = 0
        OpenCon()

        Dim vcmd As New OleDb.OleDbCommand("select * from ref_lapisps21", V_CONN)
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = vcmd.ExecuteReader()
        vrdr.Read()
        val_lapis1 = vrdr(0).ToString
        val_lapis2 = vrdr(1).ToString
        val_lapis3 = vrdr(2).ToString
        val_lapis4 = vrdr(3).ToString
        val_lapis5 = vrdr(4).ToString
        vrdr.Close()
        vcmd.CommandText = "select tarif from ref_tarifpph where pasal='21' order by lapis"
        vrdr = vcmd.ExecuteReader()
        Do While vrdr.Read
            tarif(idxtarif) = vrdr(0).ToString
            idxtarif = idxtarif + 1
        Loop
        vrdr.Close()
        If dpp > val_lapis5 Then
            getMaxTarif21 = tarif(4)
        ElseIf dpp > val_lapis4 And dpp <= val_lapis5 Then
            getMaxTarif21 = tarif(3)
        ElseIf dpp > val_lapis3 And dpp <= val_lapis4 Then
            getMaxTarif21 = tarif(2)
        ElseIf dpp > val_lapis2 And dpp <= val_lapis3 Then
            getMaxTarif21 = tarif(1)
        ElseIf dpp <= val_lapis2 Then
            getMaxTarif21 = tarif(0)
        End If
    End Function

    ''' <summary>
    ''' Reads val_limit from the first row of ref_tarif401_02, or 0 when the table is empty. The
    ''' value is converted implicitly to Long.
    ''' </summary>
    Public Function getLimit401_02() As Long
        OpenCon()
        Dim vcmd As New OleDb.OleDbCommand("select val_limit from ref_tarif401_02", V_CONN)
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = vcmd.ExecuteReader()
        If vrdr.Read() Then
            getLimit401_02 = vrdr(0).ToString
        Else
            getLimit401_02 = 0
        End If
        vrdr.Close()
    End Function

    ''' <summary>
    ''' Same table as getLimit401_02, column val_persen, converted to Integer.
    ''' </summary>
    Public Function getPersen401_02() As Integer
        OpenCon()
        Dim vcmd As New OleDb.OleDbCommand("select val_persen from ref_tarif401_02", V_CONN)
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = vcmd.ExecuteReader()
        If vrdr.Read() Then
            getPersen401_02 = vrdr(0).ToString
        Else
            getPersen401_02 = 0
        End If
        vrdr.Close()
    End Function


    ''' <summary>
    ''' Reads val_lower from the first row of ref_tarif402_01, or 0 when the table has no rows.
    ''' </summary>
    Public Function getLower402_01() As Integer
        OpenCon()
        Dim vcmd As New OleDb.OleDbCommand("select val_lower from ref_tarif402_01", V_CONN)
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = vcmd.ExecuteReader()
        If vrdr.Read() Then
            getLower402_01 = vrdr(0).ToString
        Else
            getLower402_01 = 0
        End If
        vrdr.Close()
    End Function

    ''' <summary>
    ''' Reads val_upper from the same first row, with the same 0 default.
    ''' </summary>
    Public Function getUpper402_01() As Integer
        OpenCon()
        Dim vcmd As New OleDb.OleDbCommand("select val_upper from ref_tarif402_01", V_CONN)
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = vcmd.ExecuteReader()
        If vrdr.Read() Then
            getUpper402_01 = vrdr(0).ToString
        Else
            getUpper402_01 = 0
        End If
        vrdr.Close()
    End Function

    ''' <summary>
    ''' Reads val_gol1 from the first row of ref_tarif402_01, or 0 when it is empty.
    ''' </summary>
    Public Function getGol1402_01() As Integer
        OpenCon()
        Dim vcmd As New OleDb.OleDbCommand("select val_gol1 from ref_tarif402_01", V_CONN)
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = vcmd.ExecuteReader()
        If vrdr.Read() Then
            getGol1402_01 = vrdr(0).ToString
        Else
            getGol1402_01 = 0
        End If
        vrdr.Close()
    End Function

    ''' <summary>
    ''' Reads val_gol2 the same way.
    ''' </summary>
    Public Function getGol2402_01() As Integer
        OpenCon()
        Dim vcmd As New OleDb.OleDbCommand("select val_gol2 from ref_tarif402_01", V_CONN)
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = vcmd.ExecuteReader()
        If vrdr.Read() Then
            getGol2402_01 = vrdr(0).ToString
        Else
            getGol2402_01 = 0
        End If
        vrdr.Close()
    End Function

    ''' <summary>
    ''' This and the next three functions each read one column from the first row of ref_tarifjab
    ''' and return 0 when the table is empty. This one returns the tarif column.
    ''' </summary>
    Public Function getPercentBiayaJabatan() As Integer
        OpenCon()
        Dim vcmd As New OleDb.OleDbCommand("select tarif from ref_tarifjab", V_CONN)
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = vcmd.ExecuteReader()
        If vrdr.Read() Then
            getPercentBiayaJabatan = vrdr(0).ToString
        Else
            getPercentBiayaJabatan = 0
        End If
        vrdr.Close()
    End Function

    ''' <summary>
    ''' Returns the maxi column of ref_tarifjab.
    ''' </summary>
    Public Function getMaxBiayaJabatan() As Integer
        OpenCon()
        Dim vcmd As New OleDb.OleDbCommand("select maxi from ref_tarifjab", V_CONN)
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = vcmd.ExecuteReader()
        If vrdr.Read() Then
            getMaxBiayaJabatan = vrdr(0).ToString
        Else
            getMaxBiayaJabatan = 0
        End If
        vrdr.Close()
    End Function

    ''' <summary>
    ''' Returns the tarifpen column of ref_tarifjab.
    ''' </summary>
    Public Function getPercentBiayaPensiun() As Integer
        OpenCon()
        Dim vcmd As New OleDb.OleDbCommand("select tarifpen from ref_tarifjab", V_CONN)
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = vcmd.ExecuteReader()
        If vrdr.Read() Then
            getPercentBiayaPensiun = vrdr(0).ToString
        Else
            getPercentBiayaPensiun = 0
        End If
        vrdr.Close()
    End Function

    ''' <summary>
    ''' Returns the maxpen column. Like the others it returns Integer, so a stored value beyond
    ''' Integer's range raises an overflow on conversion.
    ''' </summary>
    Public Function getMaxBiayaPensiun() As Integer
        OpenCon()
        Dim vcmd As New OleDb.OleDbCommand("select maxpen from ref_tarifjab", V_CONN)
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = vcmd.ExecuteReader()
        If vrdr.Read() Then
            getMaxBiayaPensiun = vrdr(0).ToString
        Else
            getMaxBiayaPensiun = 0
        End If
        vrdr.Close()
    End Function
End Module
