' Lists tax returns from dat_spt in a grid, shows the tax owed and the tax paid per category for
' the selected return, and exports that return as a semicolon-separated file whose content is then
' replaced by its EncryptString output. Load and the filter button set the form-level query, and
' LoadSPTList then runs it. The month, year and pembetulan of the selected row are parsed into
' val_masa, val_tahun and val_fix, which key every later query. The export reads the amounts that
' changeSPT put in the text boxes and refuses to run while any owed amount exceeds its paid
' amount. It then writes record sections in a fixed order on the shared connection, closing each
' reader before the next query.
Option Compare Text
Imports System.Data.OleDb
Imports System.IO
Public Class frmLaporSpt

    ''' <summary>
    ''' Holds the SQL that LoadSPTList runs. changeSPT also overwrites it with its own queries, so
    ''' any caller of LoadSPTList must set it first, as Load and btnFilter_Click do.
    ''' </summary>
    Public query As String
    ''' <summary>
    ''' Month number, year and pembetulan of the selected grid row. changeSPT sets them,
    ''' Button1_Click sets them again, and both splice them into every per-return query.
    ''' </summary>
    Public val_masa As Integer
    Public val_tahun As Integer
    Public val_fix As Integer

    Private Sub frmLaporSpt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Lists only returns whose e2 column is not empty; every filter query keeps this
        ' condition.
        query = "select * from dat_spt where e2 <> ''"
        LoadSPTList()

        Try
            ' Swallows an error in reading the amounts, leaving the amount boxes blank.
            changeSPT()
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from whatever query holds. Clearing first makes a new filter replace the
    ''' rows instead of adding to them.
    ''' </summary>
    Public Sub LoadSPTList()
        dgSPT.Rows.Clear()
        btnFilter.Focus()
        OpenCon()
        Dim command As New OleDbCommand(query, V_CONN)
        Dim reader As OleDbDataReader

        ' The reader uses the shared V_CONN and is closed at the end, because the same connection
        ' is reused by changeSPT and the export.
        reader = command.ExecuteReader

        While reader.Read
            ' Column 0 becomes a month name and columns 1 and 2 become strings. With select *, the
            ' table's first three columns therefore fill the month, year and pembetulan cells that
            ' changeSPT later parses back.
            dgSPT.Rows.Add(toMonthName(reader.Item(0)), CType(reader.Item(1), String), CType(reader.Item(2), String))
        End While

        reader.Close()
    End Sub

    Private Sub btnFilter_Click(sender As Object, e As EventArgs) Handles btnFilter.Click
        ' The four conditions cover every combination of a blank or filled month box and year box,
        ' so exactly one of them assigns query. With only the year filled, the query gains " and
        ' tahun=" followed by the year text as typed.
        If dtMasa.Text = "" And dtTahun.Text = "" Then
            query = "select * from dat_spt where e2 <> ''"
        End If
        If dtMasa.Text <> "" And dtTahun.Text = "" Then
            ' The month box text goes through toMonthNum before it is compared with the numeric
            ' masa column.
            query = "select * from dat_spt where e2 <> '' and masa=" & toMonthNum(dtMasa.Text)
        End If
        If dtMasa.Text = "" And dtTahun.Text <> "" Then
            query = "select * from dat_spt where e2 <> '' and tahun=" + dtTahun.Text
        End If
        If dtMasa.Text <> "" And dtTahun.Text <> "" Then
            query = "select * from dat_spt where e2 <> '' and masa=" & toMonthNum(dtMasa.Text) & " and tahun=" & dtTahun.Text
        End If
        LoadSPTList()
    End Sub
    Private Sub dgSPT_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgSPT.CellClick
        ' Clicking a cell recalculates the amount boxes for the row that has just become current.
        changeSPT()
    End Sub
    ''' <summary>
    ''' Recomputes owed and paid amounts for the selected row; with no current row (an empty
    ''' grid) it does nothing. Each reader is closed before the next ExecuteReader because one
    ''' connection allows one open reader.
    ''' </summary>
    Public Sub changeSPT()
        If dgSPT.CurrentRow Is Nothing Then Exit Sub
        Dim jmlPPH As Int64 = 0
        Dim jmlSSP As Int64 = 0
        ' Cell 0 holds the month name written by LoadSPTList, so toMonthNum turns it back into the
        ' masa number. CType on cells 1 and 2 throws if they do not hold integer text.
        val_masa = toMonthNum(dgSPT.CurrentRow.Cells(0).Value.ToString())
        val_tahun = CType(dgSPT.CurrentRow.Cells(1).Value.ToString, Integer)
        val_fix = CType(dgSPT.CurrentRow.Cells(2).Value.ToString, Integer)

        query = "select b15 from dat_spt where masa=" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix
        OpenCon()
        Dim command As New OleDbCommand(query, V_CONN)
        Dim reader As OleDbDataReader

        reader = command.ExecuteReader
        ' The result of Read is not tested, so a return with no dat_spt row makes Item(0) throw.
        ' Only the call in Load is wrapped to catch this.
        reader.Read()

        txtpph100.Text = FORMAT_RUPIAH(reader.Item(0).ToString)
        ' DBNull.ToString gives an empty string, so a NULL amount is shown blank and left out of
        ' the total; other text is converted implicitly to Int64. Example: b15 1000000, a 401 sum
        ' of 200000 and a NULL 402 sum give a total owed of 1200000.
        If reader.Item(0).ToString <> "" Then jmlPPH += reader.Item(0).ToString
        reader.Close()

        ' mid(kode_pajak,4,3) takes characters 4 to 6, so a code such as '21-401-01' is counted
        ' under 401.
        query = "select sum(jml_pph) from dat_1721vii where masa=" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix & " and mid(kode_pajak,4,3)='401'"
        command.CommandText = query
        reader = command.ExecuteReader
        reader.Read()
        txtpph401.Text = FORMAT_RUPIAH(reader.Item(0).ToString)
        If reader.Item(0).ToString <> "" Then jmlPPH += reader.Item(0).ToString
        reader.Close()

        query = "select sum(jml_pph) from dat_1721vii where masa=" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix & " and mid(kode_pajak,4,3)='402'"
        command.CommandText = query
        reader = command.ExecuteReader
        reader.Read()
        txtpph402.Text = FORMAT_RUPIAH(reader.Item(0).ToString)
        If reader.Item(0).ToString <> "" Then jmlPPH += reader.Item(0).ToString
        reader.Close()

        ' Paid amounts come from dat_1721iv grouped by kjs, and codes 100 and 104 both go into the
        ' 100 box.
        query = "select sum(jumlah) from dat_1721iv where masa=" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix & " and (kjs='100' or kjs='104')"
        command.CommandText = query
        reader = command.ExecuteReader
        reader.Read()
        txtssp100.Text = FORMAT_RUPIAH(reader.Item(0).ToString)
        If reader.Item(0).ToString <> "" Then jmlSSP += reader.Item(0).ToString
        reader.Close()

        query = "select sum(jumlah) from dat_1721iv where masa=" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix & " and kjs='401'"
        command.CommandText = query
        reader = command.ExecuteReader
        reader.Read()
        txtssp401.Text = FORMAT_RUPIAH(reader.Item(0).ToString)
        If reader.Item(0).ToString <> "" Then jmlSSP += reader.Item(0).ToString
        reader.Close()

        query = "select sum(jumlah) from dat_1721iv where masa=" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix & " and kjs='402'"
        command.CommandText = query
        reader = command.ExecuteReader
        reader.Read()
        txtssp402.Text = FORMAT_RUPIAH(reader.Item(0).ToString)
        If reader.Item(0).ToString <> "" Then jmlSSP += reader.Item(0).ToString
        reader.Close()

        ' The totals add only the non-NULL parts above, so a return with nothing recorded shows 0
        ' in both total boxes.
        txtpphtotal.Text = FORMAT_RUPIAH(jmlPPH)
        txtssptotal.Text = FORMAT_RUPIAH(jmlSSP)
    End Sub

    Private Sub dgSPT_KeyDown(sender As Object, e As KeyEventArgs) Handles dgSPT.KeyDown
        ' Pressing a key recalculates for the current row; KeyUp below repeats it.
        changeSPT()
    End Sub

    Private Sub dgSPT_KeyUp(sender As Object, e As KeyEventArgs) Handles dgSPT.KeyUp
        ' KeyUp recalculates once more after the key is released, so the boxes match the row a
        ' navigation key has moved to.
        changeSPT()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Re-reads the month, year and pembetulan from the selected row in the same way as
        ' changeSPT, so the export keys on the current selection.
        If dgSPT.CurrentRow Is Nothing Then Exit Sub
        val_masa = toMonthNum(dgSPT.CurrentRow.Cells(0).Value.ToString())
        val_tahun = CType(dgSPT.CurrentRow.Cells(1).Value.ToString, Integer)
        val_fix = CType(dgSPT.CurrentRow.Cells(2).Value.ToString, Integer)

        ' Turns the displayed owed text back into a number: dots are removed and a leading
        ' parenthesis marks a negative. Example: "(1.500.000)" becomes -1500000. Empty text, such
        ' as a box left blank by a NULL sum, makes Convert.ToInt64 throw.
        Dim PPH100 As Int64 = Convert.ToInt64(txtpph100.Text.Replace(".", "").Replace("(", "").Replace(")", ""))
        If txtpph100.Text.StartsWith("(") Then PPH100 *= -1
        ' Paid text has only its dots removed, so it must be plain digits after that step or
        ' Convert.ToInt64 throws.
        Dim SSP100 As Int64 = Convert.ToInt64(txtssp100.Text.Replace(".", ""))
        Dim PPH401 As Int64 = Convert.ToInt64(txtpph401.Text.Replace(".", "").Replace("(", "").Replace(")", ""))
        If txtpph401.Text.StartsWith("(") Then PPH401 *= -1
        Dim SSP401 As Int64 = Convert.ToInt64(txtssp401.Text.Replace(".", ""))
        Dim PPH402 As Int64 = Convert.ToInt64(txtpph402.Text.Replace(".", "").Replace("(", "").Replace(")", ""))
        If txtpph402.Text.StartsWith("(") Then PPH402 *= -1
        Dim SSP402 As Int64 = Convert.ToInt64(txtssp402.Text.Replace(".", ""))

        ' Or evaluates all three comparisons, and any single one blocks the export. Example:
        ' PPH401 300000 against SSP401 250000 stops it even when the 100 and 402 pairs balance.
        If PPH100 > SSP100 Or PPH401 > SSP401 Or PPH402 > SSP402 Then
            MessageBox.Show("Masih ada PPh Terutang yang belum dibayar.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        Dim sw As StreamWriter
        Dim fullPath As String

        SaveFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath
        SaveFileDialog1.Filter = "CSV Files (*.csv*)|*.csv"
        ' The file name is built from V_CNPWP, the month passed through twoDigit twice, the year
        ' cell, the pembetulan through twoDigit, and a fixed suffix.
        SaveFileDialog1.FileName = V_CNPWP + twoDigit(toMonthNum(dgSPT.CurrentRow.Cells(0).Value.ToString)) + twoDigit(toMonthNum(dgSPT.CurrentRow.Cells(0).Value.ToString)) + dgSPT.CurrentRow.Cells(1).Value.ToString + twoDigit(dgSPT.CurrentRow.Cells(2).Value.ToString) + "F1132010413" + ".csv"
        If Not SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then Exit Sub
        fullPath = SaveFileDialog1.FileName

        Try
            ' Removes any existing file at the chosen path. A failure here, such as the file not
            ' existing, is ignored.
            My.Computer.FileSystem.DeleteFile(fullPath)
        Catch ex As Exception

        End Try

        Dim command As OleDbCommand = New OleDbCommand
        sw = New StreamWriter(fullPath)

        Dim strQuery As String

        Dim strNPWP As String
        Dim strNAMA As String
        Dim strKPP As String
        Dim ctrl1 As Int64
        Dim ctrl2 As Int64

        OpenCon()
        command.Connection = V_CONN

        ' The version record comes first. Every later record also starts with "<--;" and ends with
        ' ";-->" on its own line.
        sw.Write(("<--;VER;2.4;djp80;-->"))
        sw.WriteLine()

        strQuery = "select * from dat_profile"
        command.CommandText = strQuery
        Dim reader As OleDbDataReader
        Try
            reader = command.ExecuteReader
            reader.Read()
            ' Semicolons are stripped because they separate fields, and apostrophes are removed as
            ' well. Column 4 also has its line breaks turned into spaces, so the profile record
            ' stays on one line.
            sw.Write(("<--;111;PROFIL;" + reader.Item(0).ToString.Replace("'", "").Replace(";", "") + ";" _
                  + reader.Item(1).ToString.Replace("'", "").Replace(";", "") + ";" _
                  + reader.Item(2).ToString.Replace("'", "").Replace(";", "") + ";" _
                  + reader.Item(3).ToString.Replace("'", "").Replace(";", "") + ";" _
                  + reader.Item(4).ToString.Replace("'", "").Replace(";", "").Replace(vbLf, " ").Replace(vbCr, " ") + ";" _
                  + reader.Item(5).ToString.Replace("'", "").Replace(";", "") + ";" _
                  + reader.Item(6).ToString.Replace("'", "").Replace(";", "") + ";-->"))
            sw.WriteLine()

            ' These raw values, without the stripping used in the profile record, are repeated as
            ' the prefix of every later record.
            strNPWP = reader.Item(0).ToString
            strNAMA = reader.Item(1).ToString
            strKPP = reader.Item(2).ToString
            reader.Close()

            strQuery = "select * from dat_spt where masa=" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix
            command.CommandText = strQuery
            reader = command.ExecuteReader
            reader.Read()

            ' Here the month goes through twoDigit, while the later section headers write val_masa
            ' as a plain number.
            sw.Write(("<--;111;1721;" + strNPWP + ";" + strNAMA + ";" + strKPP + ";" + twoDigit(reader.Item(0).ToString) + ";" + reader.Item(1).ToString))
            ' Pembetulan "0" writes ";1;0;0", and any other value writes ";0;1;" followed by it,
            ' e.g. 2 gives ";0;1;2". Column 3 is never written.
            If reader.Item(2).ToString = "0" Then
                sw.Write((";1;0;0"))
            Else
                sw.Write((";0;1;" + reader.Item(2).ToString))
            End If
            ' Columns 4 through 87 are copied as they are, with no stripping of semicolons.
            sw.Write((";" + reader.Item(4).ToString + ";" + reader.Item(5).ToString + ";" + reader.Item(6).ToString + ";" + reader.Item(7).ToString))
            sw.Write((";" + reader.Item(8).ToString + ";" + reader.Item(9).ToString + ";" + reader.Item(10).ToString + ";" + reader.Item(11).ToString))
            sw.Write((";" + reader.Item(12).ToString + ";" + reader.Item(13).ToString + ";" + reader.Item(14).ToString + ";" + reader.Item(15).ToString))
            sw.Write((";" + reader.Item(16).ToString + ";" + reader.Item(17).ToString + ";" + reader.Item(18).ToString + ";" + reader.Item(19).ToString))
            sw.Write((";" + reader.Item(20).ToString + ";" + reader.Item(21).ToString + ";" + reader.Item(22).ToString + ";" + reader.Item(23).ToString))
            sw.Write((";" + reader.Item(24).ToString + ";" + reader.Item(25).ToString + ";" + reader.Item(26).ToString + ";" + reader.Item(27).ToString))
            sw.Write((";" + reader.Item(28).ToString + ";" + reader.Item(29).ToString + ";" + reader.Item(30).ToString + ";" + reader.Item(31).ToString))
            sw.Write((";" + reader.Item(32).ToString + ";" + reader.Item(33).ToString + ";" + reader.Item(34).ToString + ";" + reader.Item(35).ToString))
            sw.Write((";" + reader.Item(36).ToString + ";" + reader.Item(37).ToString + ";" + reader.Item(38).ToString + ";" + reader.Item(39).ToString))
            sw.Write((";" + reader.Item(40).ToString + ";" + reader.Item(41).ToString + ";" + reader.Item(42).ToString + ";" + reader.Item(43).ToString))
            sw.Write((";" + reader.Item(44).ToString + ";" + reader.Item(45).ToString + ";" + reader.Item(46).ToString + ";" + reader.Item(47).ToString))
            sw.Write((";" + reader.Item(48).ToString + ";" + reader.Item(49).ToString + ";" + reader.Item(50).ToString + ";" + reader.Item(51).ToString))
            sw.Write((";" + reader.Item(52).ToString + ";" + reader.Item(53).ToString + ";" + reader.Item(54).ToString + ";" + reader.Item(55).ToString))
            sw.Write((";" + reader.Item(56).ToString + ";" + reader.Item(57).ToString + ";" + reader.Item(58).ToString + ";" + reader.Item(59).ToString))
            sw.Write((";" + reader.Item(60).ToString + ";" + reader.Item(61).ToString + ";" + reader.Item(62).ToString + ";" + reader.Item(63).ToString))
            sw.Write((";" + reader.Item(64).ToString + ";" + reader.Item(65).ToString + ";" + reader.Item(66).ToString + ";" + reader.Item(67).ToString))
            sw.Write((";" + reader.Item(68).ToString + ";" + reader.Item(69).ToString + ";" + reader.Item(70).ToString + ";" + reader.Item(71).ToString))
            sw.Write((";" + reader.Item(72).ToString + ";" + reader.Item(73).ToString + ";" + reader.Item(74).ToString + ";" + reader.Item(75).ToString))
            sw.Write((";" + reader.Item(76).ToString + ";" + reader.Item(77).ToString + ";" + reader.Item(78).ToString + ";" + reader.Item(79).ToString))
            sw.Write((";" + reader.Item(80).ToString + ";" + reader.Item(81).ToString + ";" + reader.Item(82).ToString + ";" + reader.Item(83).ToString))
            sw.Write((";" + reader.Item(84).ToString + ";" + reader.Item(85).ToString + ";" + reader.Item(86).ToString + ";" + reader.Item(87).ToString))
            ' Each flag column becomes 1 or 0. Under Option Compare Text the test ignores case, so
            ' "y" also gives 1.
            If reader.Item(88).ToString = "Y" Then
                sw.Write((";1"))
            Else
                sw.Write((";0"))
            End If
            sw.Write((";" + reader.Item(89).ToString))
            If reader.Item(90).ToString = "Y" Then
                sw.Write((";1"))
            Else
                sw.Write((";0"))
            End If
            sw.Write((";" + reader.Item(91).ToString))
            If reader.Item(92).ToString = "Y" Then
                sw.Write((";1"))
            Else
                sw.Write((";0"))
            End If
            sw.Write((";" + reader.Item(93).ToString))
            If reader.Item(94).ToString = "Y" Then
                sw.Write((";1"))
            Else
                sw.Write((";0"))
            End If
            sw.Write((";" + reader.Item(95).ToString))
            If reader.Item(96).ToString = "Y" Then
                sw.Write((";1"))
            Else
                sw.Write((";0"))
            End If
            sw.Write((";" + reader.Item(97).ToString))
            If reader.Item(98).ToString = "Y" Then
                sw.Write((";1"))
            Else
                sw.Write((";0"))
            End If
            ' Columns 98 and 99 are consecutive flags, with no value field between them.
            If reader.Item(99).ToString = "Y" Then
                sw.Write((";1"))
            Else
                sw.Write((";0"))
            End If
            sw.Write((";" + reader.Item(100).ToString))
            If reader.Item(101).ToString = "Y" Then
                sw.Write((";1"))
            Else
                sw.Write((";0"))
            End If
            ' Column 102 yields two flags: PEMOTONG writes ";1;0", KUASA writes ";0;1", and any
            ' other value writes ";0;0".
            If reader.Item(102).ToString = "PEMOTONG" Then
                sw.Write((";1"))
            Else
                sw.Write((";0"))
            End If
            If reader.Item(102).ToString = "KUASA" Then
                sw.Write((";1"))
            Else
                sw.Write((";0"))
            End If
            ' Only columns 104 and 106 are cleaned of apostrophes and semicolons before the record
            ' is closed.
            sw.Write((";" + reader.Item(103).ToString + ";" + reader.Item(104).ToString.Replace("'", "").Replace(";", "") + ";" + reader.Item(105).ToString + ";" + reader.Item(106).ToString.Replace("'", "").Replace(";", "") + ";-->"))
            sw.WriteLine()


            reader.Close()


            ' The H1721-I header carries the fixed flags ";1;0" before its amounts.
            sw.Write(("<--;111;H1721-I;" & strNPWP & ";" & strNAMA & ";" & strKPP & ";" & val_masa & ";" & val_tahun & ";1;0"))

            strQuery = "select sum(jml_bruto),sum(jml_pph) from dat_1721i_detail where masa =" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix & " and (kode_pajak='21-100-01' or kode_pajak='21-100-02')"
            command.CommandText = strQuery
            reader = command.ExecuteReader
            reader.Read()

            ' The sums are written as raw text, so NULL sums leave empty fields. The control
            ' totals are converted inside Try, and a NULL makes the cast fail and sets both to 0.
            sw.Write((";" + reader.Item(0).ToString + ";" + reader.Item(1).ToString))
            Try
                ctrl1 = reader.Item(0).ToString
                ctrl2 = reader.Item(1).ToString
            Catch ex As Exception
                ctrl1 = 0
                ctrl2 = 0
            End Try
            reader.Close()

            strQuery = "select jumlah_b,bruto_b,pen_jumlah_b,pen_bruto_b from dat_1721i_header where masa =" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix
            command.CommandText = strQuery
            reader = command.ExecuteReader
            reader.Read()

            ' Adds each base column to its pen_ counterpart, so bruto_b 5000000 and pen_bruto_b
            ' 1000000 give 6000000. A missing header row or a NULL value throws, and the Catch below
            ' ends the export.
            sw.Write((";" + (Convert.ToInt64(reader.Item(0).ToString) + Convert.ToInt64(reader.Item(2).ToString)).ToString + ";" + (Convert.ToInt64(reader.Item(1).ToString) + Convert.ToInt64(reader.Item(3).ToString)).ToString))
            ' ctrl1 adds the combined header bruto to the detail bruto sum, while ctrl2 stays the
            ' detail PPh sum. Example: a detail bruto of 3000000 and a header bruto_b plus
            ' pen_bruto_b of 6000000 give ctrl1 9000000.
            ctrl1 += Convert.ToInt64(reader.Item(1).ToString) + Convert.ToInt64(reader.Item(3).ToString)
            reader.Close()

            sw.Write((";" + ctrl1.ToString + ";" + ctrl2.ToString + ";-->"))
            sw.WriteLine()

            strQuery = "select * from dat_1721i_detail where masa =" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix
            command.CommandText = strQuery
            reader = command.ExecuteReader

            While reader.Read
                sw.Write(("<--;111;D1721-I;" & strNPWP & ";" & strNAMA & ";" & strKPP & ";" & val_masa & ";" & val_tahun))
                ' ";;;" inserts two empty fields between columns 4 and 5, and ";;" below inserts
                ' one empty field between columns 7 and 8.
                sw.Write((";" + reader.Item(3).ToString + ";" + reader.Item(4).ToString.Replace("'", "").Replace(";", "") + ";;;" + reader.Item(5).ToString))
                sw.Write((";" + reader.Item(6).ToString + ";" + reader.Item(7).ToString + ";;" + reader.Item(8).ToString + ";-->"))
                sw.WriteLine()
            End While
            reader.Close()

            ' The yearly sections H1721-I-12 and 1721-V are written only for month 12.
            If val_masa = 12 Then
                sw.Write(("<--;111;H1721-I-12;" & strNPWP & ";" & strNAMA & ";" & strKPP & ";" & val_masa & ";" & val_tahun & ";0;1"))

                ' Only A1 rows with jml_19 above zero count. A NULL sum fails the cast and resets
                ' both control totals to 0.
                strQuery = "select sum(jml_8),sum(jml_20) from dat_1721a1 where masa =" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix & " and jml_19>0"
                command.CommandText = strQuery
                reader = command.ExecuteReader
                reader.Read()
                Try
                    ctrl1 = reader.Item(0).ToString
                    ctrl2 = reader.Item(1).ToString
                Catch ex As Exception
                    ctrl1 = 0
                    ctrl2 = 0
                End Try
                reader.Close()

                strQuery = "select sum(jml_11),sum(jml_23) from dat_1721a2 where masa =" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix & " and jml_22>0"
                command.CommandText = strQuery
                reader = command.ExecuteReader
                reader.Read()

                Try
                    ' The A2 sums are added on top of the A1 totals. A NULL sum throws inside the
                    ' Try and leaves the totals as they were.
                    ctrl1 += reader.Item(0).ToString
                    ctrl2 += reader.Item(1).ToString
                Catch ex As Exception

                End Try
                reader.Close()

                sw.Write((";" + ctrl1.ToString + ";" + ctrl2.ToString))

                strQuery = "select jumlah_b,bruto_b from dat_1721i_year where masa =" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix
                command.CommandText = strQuery
                reader = command.ExecuteReader
                reader.Read()
                sw.Write((";" + reader.Item(0).ToString + ";" + reader.Item(1).ToString))
                ' In December, dat_1721i_year must have a row for this return; unlike the sums above,
                ' a missing one ends the export.
                ctrl1 += reader.Item(1).ToString
                reader.Close()

                sw.Write((";" + ctrl1.ToString + ";" + ctrl2.ToString + ";-->"))
                sw.WriteLine()

                ' The aliases give this A1 query 17 columns in the same order as the A2 query
                ' below, so one record layout serves both, with '-' filling nip.
                strQuery = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_8,jml_20,masa_perolehan1,masa_perolehan2,kode_negara,nik,'-' as nip,status_ptkp,jml_tanggung,wp_ln,jml_12,jml_11 from dat_1721a1 where masa=" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix & " and jml_19 > 0"
                command.CommandText = strQuery
                reader = command.ExecuteReader
                While reader.Read
                    sw.Write(("<--;111;D1721-I-12;" & strNPWP & ";" & strNAMA & ";" & strKPP & ";" & val_masa & ";" & val_tahun))
                    sw.Write((";" + reader.Item(0).ToString + ";" + reader.Item(1).ToString.Replace("'", "").Replace(";", "") + ";" + reader.Item(2).ToString.Replace("'", "").Replace(";", "")))
                    sw.Write((";" + reader.Item(3).ToString + ";" + reader.Item(4).ToString.Replace(";", "") + ";" + reader.Item(5).ToString))
                    ' Columns 7 and 8 are joined with "-" into a single field, e.g. 1 and 12 give
                    ' "1-12".
                    sw.Write((";" + reader.Item(6).ToString + ";" + reader.Item(7).ToString.Replace(";", "") + "-" + reader.Item(8).ToString))
                    sw.Write((";" + reader.Item(9).ToString + ";" + reader.Item(10).ToString + ";" + reader.Item(11).ToString + ";" + reader.Item(12).ToString))
                    sw.Write((";" + reader.Item(13).ToString + ";" + reader.Item(14).ToString + ";" + reader.Item(15).ToString))
                    sw.Write((";" + reader.Item(16).ToString + ";-->"))
                    sw.WriteLine()
                End While
                reader.Close()

                ' A2 rows fill the same slots with jml_11 and jml_23 in place of jml_8 and jml_20,
                ' and '-' stands for kode_negara and wp_ln.
                strQuery = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_11,jml_23,masa_perolehan1,masa_perolehan2,'-' as kode_negara,nik,nip,status_ptkp,jml_tanggung,'-' as wp_ln,jml_15,jml_14 from dat_1721a2 where masa=" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix & " and jml_22 > 0"
                command.CommandText = strQuery
                reader = command.ExecuteReader
                While reader.Read
                    sw.Write(("<--;111;D1721-I-12;" & strNPWP & ";" & strNAMA & ";" & strKPP & ";" & val_masa & ";" & val_tahun))
                    sw.Write((";" + reader.Item(0).ToString + ";" + reader.Item(1).ToString.Replace("'", "").Replace(";", "") + ";" + reader.Item(2).ToString.Replace("'", "").Replace(";", "")))
                    sw.Write((";" + reader.Item(3).ToString + ";" + reader.Item(4).ToString.Replace(";", "") + ";" + reader.Item(5).ToString))
                    sw.Write((";" + reader.Item(6).ToString + ";" + reader.Item(7).ToString.Replace(";", "") + "-" + reader.Item(8).ToString))
                    sw.Write((";" + reader.Item(9).ToString + ";" + reader.Item(10).ToString + ";" + reader.Item(11).ToString))
                    sw.Write((";" + reader.Item(12).ToString + ";" + reader.Item(13).ToString + ";" + reader.Item(14).ToString))
                    sw.Write((";" + reader.Item(15).ToString + ";" + reader.Item(16).ToString + ";-->"))
                    sw.WriteLine()
                End While
                reader.Close()
            End If

            sw.Write(("<--;111;H1721-II;" & strNPWP & ";" & strNAMA & ";" & strKPP & ";" & val_masa & ";" & val_tahun))

            ' The section II totals come from dat_1721vi and are written raw, so NULL sums produce
            ' empty fields.
            strQuery = "select sum(jml_bruto),sum(jml_pph) from dat_1721vi where masa =" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix
            command.CommandText = strQuery
            reader = command.ExecuteReader
            reader.Read()

            sw.Write((";" + reader.Item(0).ToString + ";" + reader.Item(1).ToString + ";-->"))
            sw.WriteLine()
            reader.Close()

            strQuery = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_bruto,jml_pph,kode_negara from dat_1721vi where masa =" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix
            command.CommandText = strQuery
            reader = command.ExecuteReader

            While reader.Read
                sw.Write(("<--;111;D1721-II;" & strNPWP & ";" & strNAMA & ";" & strKPP & ";" & val_masa & ";" & val_tahun))
                sw.Write((";" + reader.Item(0).ToString + ";" + reader.Item(1).ToString.Replace("'", "").Replace(";", "") + ";" + reader.Item(2).ToString.Replace("'", "").Replace(";", "")))
                sw.Write((";" + reader.Item(3).ToString + ";" + reader.Item(4).ToString.Replace(";", "") + ";" + reader.Item(5).ToString))
                sw.Write((";" + reader.Item(6).ToString + ";" + reader.Item(7).ToString.Replace(";", "") + ";-->"))
                sw.WriteLine()
            End While
            reader.Close()

            sw.Write(("<--;111;H1721-III;" & strNPWP & ";" & strNAMA & ";" & strKPP & ";" & val_masa & ";" & val_tahun))

            ' Section III reads dat_1721vii, the same table that supplied the 401 and 402 owed
            ' amounts in changeSPT.
            strQuery = "select sum(jml_bruto),sum(jml_pph) from dat_1721vii where masa =" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix
            command.CommandText = strQuery
            reader = command.ExecuteReader
            reader.Read()

            sw.Write((";" + reader.Item(0).ToString + ";" + reader.Item(1).ToString + ";-->"))
            sw.WriteLine()
            reader.Close()

            strQuery = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_bruto,jml_pph from dat_1721vii where masa =" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix
            command.CommandText = strQuery
            reader = command.ExecuteReader

            While reader.Read
                sw.Write(("<--;111;D1721-III;" & strNPWP & ";" & strNAMA & ";" & strKPP & ";" & val_masa & ";" & val_tahun))
                sw.Write((";" + reader.Item(0).ToString + ";" + reader.Item(1).ToString.Replace("'", "").Replace(";", "") + ";" + reader.Item(2).ToString.Replace("'", "").Replace(";", "")))
                sw.Write((";" + reader.Item(3).ToString + ";" + reader.Item(4).ToString.Replace(";", "") + ";" + reader.Item(5).ToString))
                sw.Write((";" + reader.Item(6).ToString + ";-->"))
                sw.WriteLine()
            End While
            reader.Close()

            sw.Write(("<--;111;H1721-IV;" & strNPWP & ";" & strNAMA & ";" & strKPP & ";" & val_masa & ";" & val_tahun))

            ' Section IV reads dat_1721iv, the same table behind the paid boxes, summed here over
            ' every kjs.
            strQuery = "select sum(jumlah) from dat_1721iv where masa =" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix
            command.CommandText = strQuery
            reader = command.ExecuteReader
            reader.Read()

            sw.Write((";" + reader.Item(0).ToString + ";-->"))

            sw.WriteLine()
            reader.Close()

            strQuery = "select * from dat_1721iv where masa =" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix
            command.CommandText = strQuery
            reader = command.ExecuteReader

            While reader.Read
                sw.Write(("<--;111;D1721-IV;" & strNPWP & ";" & strNAMA & ";" & strKPP & ";" & val_masa & ";" & val_tahun))
                ' Writes columns 3 to 8 of each row, stripping semicolons only from columns 4 and
                ' 7.
                sw.Write((";" + reader.Item(3).ToString + ";" + reader.Item(4).ToString.Replace(";", "") + ";" + reader.Item(5).ToString))
                sw.Write((";" + reader.Item(6).ToString + ";" + reader.Item(7).ToString.Replace(";", "") + ";" + reader.Item(8).ToString))
                sw.Write((";-->"))
                sw.WriteLine()
            End While
            reader.Close()

            If val_masa = 12 Then
                sw.Write(("<--;111;1721-V;" & strNPWP & ";" & strNAMA & ";" & strKPP & ";" & val_masa & ";" & val_tahun))

                ' Reads a single dat_1721v row. With no row, Item throws and the Catch below ends
                ' the export.
                strQuery = "select * from dat_1721v where masa =" & val_masa & " and tahun =" & val_tahun & " and pembetulan =" & val_fix
                command.CommandText = strQuery
                reader = command.ExecuteReader
                reader.Read()

                sw.Write((";" + reader.Item(3).ToString + ";" + reader.Item(4).ToString.Replace(";", "") + ";" + reader.Item(5).ToString))
                sw.Write((";" + reader.Item(6).ToString + ";" + reader.Item(7).ToString.Replace(";", "") + ";" + reader.Item(8).ToString))
                sw.Write((";" + reader.Item(9).ToString + ";" + reader.Item(10).ToString.Replace(";", "") + ";" + reader.Item(11).ToString))
                sw.Write((";" + reader.Item(12).ToString))
                ctrl1 = 0
                ' i takes the values 3, 5, 7, 9 and 11, so ctrl1 is the sum of every other column
                ' from 3. Example: 100, 200, 300, 400 and 500 give 1500. An empty value makes
                ' Convert.ToInt64 throw.
                For i = 3 To 12 Step 2
                    ctrl1 += Convert.ToInt64(reader.Item(i).ToString)
                Next

                sw.Write((";" + ctrl1.ToString + ";-->"))
                reader.Close()
            End If
        Catch ex As Exception
            ' Any failure while writing closes the writer and deletes the partial file, so no
            ' incomplete export stays on disk. The exception text is then shown to the user.
            If reader IsNot Nothing Then reader.Close()
            sw.Close()
            My.Computer.FileSystem.DeleteFile(fullPath)
            MessageBox.Show("CSV tidak dapat dibuat. " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try

        ' The writer is flushed and closed before the same path is opened for reading.
        sw.Flush()
        sw.Close()
        sw.Dispose()

        ' Reads the whole plain-text export into memory so that the same path can be reopened for
        ' writing below.
        Dim oStreamReader As New StreamReader(fullPath)
        Dim enk As String = oStreamReader.ReadToEnd()
        oStreamReader.DiscardBufferedData()
        oStreamReader.Close()
        oStreamReader.Dispose()

        Dim Encdec As New capcay

        ' Passing False truncates the file as soon as the writer opens. If EncryptString throws,
        ' the file is removed; on success it holds only the EncryptString output.
        Dim newStream As New StreamWriter(fullPath, False)
        Try
            newStream.Write(Encdec.EncryptString(enk))
            newStream.Flush()
        Catch ex As Exception
            newStream.Close()
            My.Computer.FileSystem.DeleteFile(fullPath)
            Exit Sub
        Finally
            newStream.Close()
            newStream.Dispose()
            enk = ""
        End Try

        ' The success message appears only when both the plain export and its encrypted rewrite
        ' have completed.
        MessageBox.Show("CSV berhasil dibuat", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

    End Sub
End Class
