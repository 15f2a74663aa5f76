' Fills the parameters of the Crystal report rpt17211 when the form loads, taking the period, year
' and correction number from the globals V_CMASA, V_CTAHUN and V_CFIX and the rest from the
' database. Control runs in one fixed order: OpenCon prepares V_CONN, the period parameters are
' set, the first dat_profile row supplies the identity fields, and the dat_spt row matching
' period, year and correction supplies the form body. Database columns are read by position, not
' by name, so the column order of both tables is part of the contract. Amounts pass through
' FORMAT_RUPIAH, and yes/no columns become "X" or an empty string for tick boxes. With Option
' Compare Text, every = comparison on strings below ignores case.
Option Compare Text
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
''' <summary>
''' Form that hosts rpt17211; all of its work happens in the Load handler, so the report's parameter
''' values are only as current as the globals and rows at the moment the form is loaded.
''' </summary>
Public Class frmDock1721

    ''' <summary>
    ''' Builds every parameter value by hand from the globals and two reader rows, then adds it to
    ''' the named report parameter. A parameter name that the report lacks, or a column index past
    ''' the end of a row, raises an exception that stops the remaining steps.
    ''' </summary>
    Private Sub frmDock1721_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any exception, such as a missing row or a value too short to cut, is shown in a message.
        ' The form still opens, parameters added so far stay set, and the remaining ones get no
        ' value.
        Try
            ' Must run before any command is built, because both queries below execute on V_CONN.
            OpenCon()

            ' One ParameterDiscreteValue object is reused throughout, and each block assigns its
            ' Value right before the Add for its own parameter. A new block must keep that
            ' assign-then-add order.
            Dim v_dateVal As New ParameterDiscreteValue

            ' The period goes through twoDigit, but the year on the next parameter is passed as
            ' stored in V_CTAHUN.
            v_dateVal.Value = twoDigit(V_CMASA)
            rpt17211.ParameterFields("parMasaPajak").CurrentValues.Add(v_dateVal)

            '----------------------------------------- parameter ke 2
            v_dateVal.Value = V_CTAHUN
            rpt17211.ParameterFields("parTahunPajak").CurrentValues.Add(v_dateVal)


            '-----------------------------------------
            If V_CFIX = 0 Then
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parSptNormal").CurrentValues.Add(v_dateVal)

            '-----------------------------------------
            If V_CFIX = 0 Then
                v_dateVal.Value = ""
            Else
                v_dateVal.Value = "X"
            End If
            rpt17211.ParameterFields("parSptFix").CurrentValues.Add(v_dateVal)

            '-----------------------------------------
            If V_CFIX = 0 Then
                v_dateVal.Value = ""
            Else
                v_dateVal.Value = V_CFIX
            End If
            ' A nonzero correction number is passed as the numeric V_CFIX itself, not as text,
            ' while the zero case passes an empty string.
            rpt17211.ParameterFields("parSptFixNum").CurrentValues.Add(v_dateVal)

            ' Only the first row that the reader returns is used. Columns 0 to 6 are read by
            ' position, so any reordering of dat_profile's columns shifts every identity
            ' parameter.
            Dim sql As String = "select * from dat_profile"
            Dim comm As New OleDbCommand(sql, V_CONN)
            Dim reader As OleDbDataReader
            reader = comm.ExecuteReader
            reader.Read()
            '-----------------------------------------------------------
            v_dateVal.Value = reader(0).ToString.Substring(0, 2) + "." + reader(0).ToString.Substring(2, 3) + "." + reader(0).ToString.Substring(5, 3) + "." + reader(0).ToString.Substring(8, 1)
            rpt17211.ParameterFields("parNpwp").CurrentValues.Add(v_dateVal)

            ' ToString on a database null gives an empty string, so a null profile column prints
            ' as a blank field rather than raising an error.
            v_dateVal.Value = reader(1).ToString
            rpt17211.ParameterFields("parKodeKpp").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = reader(2).ToString
            rpt17211.ParameterFields("parKodeCab").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = reader(3).ToString
            rpt17211.ParameterFields("parNama").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = reader(4).ToString
            rpt17211.ParameterFields("parAlamat").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = reader(5).ToString
            rpt17211.ParameterFields("parTelp").CurrentValues.Add(v_dateVal)


            v_dateVal.Value = reader(6).ToString
            rpt17211.ParameterFields("parEmail").CurrentValues.Add(v_dateVal)

            ' The first reader has to be closed before the same command object and connection run
            ' the second query, because an OleDb connection serves one open reader at a time.
            reader.Close()
            ' OleDb binds "?" placeholders by position. The three values added next fill masa,
            ' tahun and pembetulan in that order.
            sql = "select * from dat_spt where masa = ? and tahun = ? and pembetulan = ?"
            comm.CommandText = sql
            ' The names given to AddWithValue are ignored by OleDb. Only the order of these three
            ' calls decides which placeholder each value fills.
            comm.Parameters.AddWithValue("masa", V_CMASA)
            comm.Parameters.AddWithValue("tahun", V_CTAHUN)
            comm.Parameters.AddWithValue("pembetulan", V_CFIX)
            reader = comm.ExecuteReader
            ' If several rows match, only the first one returned is used.
            reader.Read()
            '--------------------------------------------------------------------------------------------------------------------
            v_dateVal.Value = reader(4).ToString
            ' Columns 4 to 51 come in groups of three, one for each report row: the first column
            ' is passed raw and the next two through FORMAT_RUPIAH. Row B1 uses columns 4-6 and B2
            ' uses 7-9, and each later row moves three columns on.
            rpt17211.ParameterFields("parB1_4").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(5).ToString)
            rpt17211.ParameterFields("parB1_5").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(6).ToString)
            rpt17211.ParameterFields("parB1_6").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = reader(7).ToString
            rpt17211.ParameterFields("parB2_4").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(8).ToString)
            rpt17211.ParameterFields("parB2_5").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(9).ToString)
            rpt17211.ParameterFields("parB2_6").CurrentValues.Add(v_dateVal)

            '-------------------------------------------------------------Pencarian Pajak Penghasilan Pasal 21
            v_dateVal.Value = reader(10).ToString
            rpt17211.ParameterFields("parB3_4").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(11).ToString)
            rpt17211.ParameterFields("parB3_5").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(12).ToString)
            rpt17211.ParameterFields("parB3_6").CurrentValues.Add(v_dateVal)

            '---------------------------------------------------------------------------------------------Pajak Penghasilan Pasal 22
            v_dateVal.Value = reader(13).ToString
            ' Rows B4a to B4f continue the three-column pattern over columns 13 to 30. For
            ' example, B4c starts at 13 + 2 × 3 = 19.
            rpt17211.ParameterFields("parB4a_4").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(14).ToString)
            rpt17211.ParameterFields("parB4a_5").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(15).ToString)
            rpt17211.ParameterFields("parB4a_6").CurrentValues.Add(v_dateVal)

            '---------------------------------------------------------------------------------------------Pajak Penghasilan Pasal 22 (barang)
            v_dateVal.Value = reader(16).ToString
            rpt17211.ParameterFields("parB4b_4").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(17).ToString)
            rpt17211.ParameterFields("parB4b_5").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(18).ToString)
            rpt17211.ParameterFields("parB4b_6").CurrentValues.Add(v_dateVal)
            '-------------------
            v_dateVal.Value = reader(19).ToString
            rpt17211.ParameterFields("parB4c_4").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(20).ToString)
            rpt17211.ParameterFields("parB4c_5").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(21).ToString)
            rpt17211.ParameterFields("parB4c_6").CurrentValues.Add(v_dateVal)
            '-------------------
            v_dateVal.Value = reader(22).ToString
            rpt17211.ParameterFields("parB4d_4").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(23).ToString)
            rpt17211.ParameterFields("parB4d_5").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(24).ToString)
            rpt17211.ParameterFields("parB4d_6").CurrentValues.Add(v_dateVal)
            '-------------------
            v_dateVal.Value = reader(25).ToString
            rpt17211.ParameterFields("parB4e_4").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(26).ToString)
            rpt17211.ParameterFields("parB4e_5").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(27).ToString)
            rpt17211.ParameterFields("parB4e_6").CurrentValues.Add(v_dateVal)
            '--------------------
            v_dateVal.Value = reader(28).ToString
            rpt17211.ParameterFields("parB4f_4").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(29).ToString)
            rpt17211.ParameterFields("parB4f_5").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(30).ToString)
            rpt17211.ParameterFields("parB4f_6").CurrentValues.Add(v_dateVal)
            '------------------------------------PENERIMAAN NEGERI SEHUBUNGAN HC/GS
            v_dateVal.Value = reader(31).ToString
            rpt17211.ParameterFields("parB5_4").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(32).ToString)
            rpt17211.ParameterFields("parB5_5").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(33).ToString)
            rpt17211.ParameterFields("parB5_6").CurrentValues.Add(v_dateVal)

            '-------------------------------------KREDIT PAJAK LUAR NEGERI
            v_dateVal.Value = reader(34).ToString
            rpt17211.ParameterFields("parB6_4").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(35).ToString)
            rpt17211.ParameterFields("parB6_5").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(36).ToString)
            rpt17211.ParameterFields("parB6_6").CurrentValues.Add(v_dateVal)

            '--------------------------------------PPh psl 23/26 (Deviden)
            v_dateVal.Value = reader(37).ToString
            rpt17211.ParameterFields("parB7_4").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(38).ToString)
            rpt17211.ParameterFields("parB7_5").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(39).ToString)
            rpt17211.ParameterFields("parB7_6").CurrentValues.Add(v_dateVal)
            '--------------------------------------PPh psl 23/26 (Royalty)
            v_dateVal.Value = reader(40).ToString
            rpt17211.ParameterFields("parB8_4").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(41).ToString)
            rpt17211.ParameterFields("parB8_5").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(42).ToString)
            rpt17211.ParameterFields("parB8_6").CurrentValues.Add(v_dateVal)

            '----------------------------------------Psl 24
            v_dateVal.Value = reader(43).ToString
            rpt17211.ParameterFields("parB9_4").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(44).ToString)
            rpt17211.ParameterFields("parB9_5").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(45).ToString)
            rpt17211.ParameterFields("parB9_6").CurrentValues.Add(v_dateVal)

            '----------------------------------------Pajak Penghasilan Lain-lain
            v_dateVal.Value = reader(46).ToString
            rpt17211.ParameterFields("parB10_4").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(47).ToString)
            rpt17211.ParameterFields("parB10_5").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(48).ToString)
            rpt17211.ParameterFields("parB10_6").CurrentValues.Add(v_dateVal)

            '-------------------------------faktor pengurang
            v_dateVal.Value = reader(49).ToString
            ' B11 is the last group of three, at columns 49-51. Column 52 is then a single amount
            ' for parB12 with no raw companion.
            rpt17211.ParameterFields("parB11_4").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(50).ToString)
            rpt17211.ParameterFields("parB11_5").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(51).ToString)
            rpt17211.ParameterFields("parB11_6").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(52).ToString)
            rpt17211.ParameterFields("parB12").CurrentValues.Add(v_dateVal)

            '---------------------------------------------pindah buku---------b13
            If reader(53).ToString = "1" Then
                ' Columns 53 to 64 are twelve flags, one per month parameter parB13m1 to
                ' parB13m12. Only the exact text "1" marks a box; "0", null or any other value
                ' leaves it blank.
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parB13m1").CurrentValues.Add(v_dateVal)
            If reader(54).ToString = "1" Then
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parB13m2").CurrentValues.Add(v_dateVal)
            If reader(55).ToString = "1" Then
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parB13m3").CurrentValues.Add(v_dateVal)
            If reader(56).ToString = "1" Then
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parB13m4").CurrentValues.Add(v_dateVal)
            If reader(57).ToString = "1" Then
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parB13m5").CurrentValues.Add(v_dateVal)
            If reader(58).ToString = "1" Then
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parB13m6").CurrentValues.Add(v_dateVal)
            If reader(59).ToString = "1" Then
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parB13m7").CurrentValues.Add(v_dateVal)
            If reader(60).ToString = "1" Then
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parB13m8").CurrentValues.Add(v_dateVal)
            If reader(61).ToString = "1" Then
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parB13m9").CurrentValues.Add(v_dateVal)
            If reader(62).ToString = "1" Then
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parB13m10").CurrentValues.Add(v_dateVal)
            If reader(63).ToString = "1" Then
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parB13m11").CurrentValues.Add(v_dateVal)
            If reader(64).ToString = "1" Then
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parB13m12").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = reader(65).ToString
            ' After the month flags, column 65 is passed raw to parB13y and column 66 is formatted
            ' as the B13 amount.
            rpt17211.ParameterFields("parB13y").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(66).ToString)
            rpt17211.ParameterFields("parB13").CurrentValues.Add(v_dateVal)



            '-------------------------------------pajak tangguhan
            v_dateVal.Value = FORMAT_RUPIAH(reader(67).ToString)
            ' Columns 67 to 70 are single amounts, each formatted and sent to its own parameter,
            ' B14 to B17.
            rpt17211.ParameterFields("parB14").CurrentValues.Add(v_dateVal)

            '--------------------------------pajak kurang/lebih
            v_dateVal.Value = FORMAT_RUPIAH(reader(68).ToString)
            rpt17211.ParameterFields("parB15").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(69).ToString)
            rpt17211.ParameterFields("parB16").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(70).ToString)
            rpt17211.ParameterFields("parB17").CurrentValues.Add(v_dateVal)

            '-----------------------------------------
            v_dateVal.Value = twoDigit(reader(71).ToString)
            ' A twoDigit result of "00" from column 71 is replaced by an empty string, so that
            ' value prints as a blank month and not as 00.
            If v_dateVal.Value = "00" Then
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parB18m").CurrentValues.Add(v_dateVal)
            ' The year beside that month, column 72, is passed raw.
            v_dateVal.Value = reader(72).ToString
            rpt17211.ParameterFields("parB18y").CurrentValues.Add(v_dateVal)

            '--------------------------------
            v_dateVal.Value = reader(73).ToString
            ' Section C repeats the raw-then-two-amounts pattern for five rows over columns 73 to
            ' 87. For example, C3 uses 73 + 2 × 3 = 79 to 81.
            rpt17211.ParameterFields("parC1_4").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(74).ToString)
            rpt17211.ParameterFields("parC1_5").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(75).ToString)
            rpt17211.ParameterFields("parC1_6").CurrentValues.Add(v_dateVal)
            '----------------------
            v_dateVal.Value = reader(76).ToString
            rpt17211.ParameterFields("parC2_4").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(77).ToString)
            rpt17211.ParameterFields("parC2_5").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(78).ToString)
            rpt17211.ParameterFields("parC2_6").CurrentValues.Add(v_dateVal)
            '----------------------
            v_dateVal.Value = reader(79).ToString
            rpt17211.ParameterFields("parC3_4").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(80).ToString)
            rpt17211.ParameterFields("parC3_5").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(81).ToString)
            rpt17211.ParameterFields("parC3_6").CurrentValues.Add(v_dateVal)
            '----------------------
            v_dateVal.Value = reader(82).ToString
            rpt17211.ParameterFields("parC4_4").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(83).ToString)
            rpt17211.ParameterFields("parC4_5").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(84).ToString)
            rpt17211.ParameterFields("parC4_6").CurrentValues.Add(v_dateVal)
            '----------------------
            v_dateVal.Value = reader(85).ToString
            rpt17211.ParameterFields("parC5_4").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(86).ToString)
            rpt17211.ParameterFields("parC5_5").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = FORMAT_RUPIAH(reader(87).ToString)
            rpt17211.ParameterFields("parC5_6").CurrentValues.Add(v_dateVal)
            '----------------------------------d1c
            If reader(88).ToString = "Y" Then
                ' Because comparison is by text, "y" marks the box as well as "Y". Null or any
                ' other value leaves it blank.
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parD1c").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = reader(89).ToString
            ' Each D item takes a flag column followed by a raw text column: D1 uses 88 and 89,
            ' and the pairs run through D5 at 96 and 97.
            rpt17211.ParameterFields("parD1n").CurrentValues.Add(v_dateVal)
            '----------------------------------d2c
            If reader(90).ToString = "Y" Then
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parD2c").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = reader(91).ToString
            rpt17211.ParameterFields("parD2n").CurrentValues.Add(v_dateVal)
            '----------------------------------d3c
            If reader(92).ToString = "Y" Then
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parD3c").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = reader(93).ToString
            rpt17211.ParameterFields("parD3n").CurrentValues.Add(v_dateVal)
            '----------------------------------d4c
            If reader(94).ToString = "Y" Then
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parD4c").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = reader(95).ToString
            rpt17211.ParameterFields("parD4n").CurrentValues.Add(v_dateVal)
            '----------------------------------d5c
            If reader(96).ToString = "Y" Then
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parD5c").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = reader(97).ToString
            rpt17211.ParameterFields("parD5n").CurrentValues.Add(v_dateVal)
            '----------------------------------d6c
            If reader(98).ToString = "Y" Then
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            ' D6 has a flag only, at column 98, so the next column, 99, is already D7's flag, with
            ' D7's text at 100.
            rpt17211.ParameterFields("parD6c").CurrentValues.Add(v_dateVal)
            '----------------------------------d7c
            If reader(99).ToString = "Y" Then
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parD7c").CurrentValues.Add(v_dateVal)
            v_dateVal.Value = reader(100).ToString
            rpt17211.ParameterFields("parD7n").CurrentValues.Add(v_dateVal)
            '----------------------------------d8c
            If reader(101).ToString = "Y" Then
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            ' D8 is again a flag only, at column 101, which leaves column 102 as the first column
            ' of section E.
            rpt17211.ParameterFields("parD8c").CurrentValues.Add(v_dateVal)

            If reader(102).ToString = "PEMOTONG" Then
                ' parE1c1 and parE1c2 both test column 102, so at most one box gets "X". Text
                ' other than PEMOTONG or KUASA (in any case) leaves both blank.
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parE1c1").CurrentValues.Add(v_dateVal)

            If reader(102).ToString = "KUASA" Then
                v_dateVal.Value = "X"
            Else
                v_dateVal.Value = ""
            End If
            rpt17211.ParameterFields("parE1c2").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = reader(103).ToString.Substring(0, 2) + "." + reader(103).ToString.Substring(2, 3) + "." + reader(103).ToString.Substring(5, 3) + "." + reader(103).ToString.Substring(8, 1)
            rpt17211.ParameterFields("parE2npwp").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = reader(103).ToString.Substring(9, 3)
            ' Characters 9 to 11 of column 103 give this part, and characters 12 to 14 give the
            ' next one.
            rpt17211.ParameterFields("parE2kpp").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = reader(103).ToString.Substring(12, 3)
            rpt17211.ParameterFields("parE2cab").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = reader(104).ToString
            ' Column 104 is passed raw.
            rpt17211.ParameterFields("parE3").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = reader(105).ToString.Substring(0, 2)
            ' Column 105 is cut at fixed positions 0-1, 3-4 and 6-9, so it must be text laid out
            ' like dd-mm-yyyy with single separators. If the column is a date, its ToString
            ' follows the current culture, which decides whether these positions hold.
            rpt17211.ParameterFields("parE4d").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = reader(105).ToString.Substring(3, 2)
            rpt17211.ParameterFields("parE4m").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = reader(105).ToString.Substring(6, 4)
            rpt17211.ParameterFields("parE4y").CurrentValues.Add(v_dateVal)

            v_dateVal.Value = reader(106).ToString
            ' Column 106 is the last one read; any columns after it in dat_spt are not used.
            rpt17211.ParameterFields("parE5").CurrentValues.Add(v_dateVal)

            ' This close is reached only when every step above succeeds.
            reader.Close()
        Catch ex As Exception
            MessageBox.Show("Data laporan tidak lengkap. " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
End Class
