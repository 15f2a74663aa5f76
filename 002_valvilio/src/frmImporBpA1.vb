' Loads a semicolon-separated CSV of withholding slip rows into a grid for preview, then validates
' each row and inserts the rows that pass into the dat_1721a1 table. btnGet_Click must run first,
' because it is the only place that fills txtPath and sets lineCountGlobal. btnImpor_Click reads
' the file again from txtPath and uses that count to drive its progress bar. The period, year and
' V_CFIX shown by the Load handler are also the values every imported row must match. Rows that
' fail are written, with their file line number, to a timestamped error log, and the user is told
' how many rows succeeded and how many failed. Option Compare Text makes every string = and <> in
' this file ignore case, including the header check and the single-letter code checks.
Option Compare Text

Imports System.Data.OleDb
Imports System.IO

Public Class frmImporBpA1

    ''' <summary>
    ''' Number of data rows, not counting the header, found by the last preview. The import divides
    ''' by it to compute progress percentages, so it assumes the file still has the same number of
    ''' rows when imported.
    ''' </summary>
    Dim lineCountGlobal As Long

    ''' <summary>
    ''' Shows the target period as a two-digit month, a hyphen and the year, then "(Normal)" when
    ''' V_CFIX is 0 or the V_CFIX number otherwise. For example, month 3, year 2015 and V_CFIX 1
    ''' give "03 - 2015 (Pembetulan ke-1)".
    ''' </summary>
    Private Sub frmImporBpA1_Load(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles MyBase.Load
        If V_CFIX = 0 Then
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Normal)"
        Else
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Pembetulan ke-" & V_CFIX & ")"
        End If

    End Sub

    ''' <summary>
    ''' Reads the chosen file into dgView for display only; nothing is written to the database here.
    ''' Rows are not trimmed or validated, and the amount and NPWP columns are reformatted for
    ''' display, so the grid can differ from what the import later stores.
    ''' </summary>
    Private Sub btnGet_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnGet.Click

        OpenFileDialog1.Filter = "CSV Files (*.csv*)|*.csv"
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim DataFile As String
            Dim DataReader As StreamReader
            Dim Headers As String
            Dim Rows As String
            Dim A(41) As String
            lineCountGlobal = 0
            dgView.Rows.Clear()
            DataFile = OpenFileDialog1.FileName
            DataReader = New StreamReader(DataFile)
            Headers = DataReader.ReadLine
            ' The header must match all 41 column names exactly, apart from letter case. On a
            ' mismatch the path is cleared, which makes btnImpor_Click return at once for this
            ' file.
            If Headers <> "Masa Pajak;Tahun Pajak;Pembetulan;Nomor Bukti Potong;Masa Perolehan Awal;Masa Perolehan Akhir;NPWP;NIK;Nama;Alamat;Jenis Kelamin;Status PTKP;Jumlah Tanggungan;Nama Jabatan;WP Luar Negeri;Kode Negara;Kode Pajak;Jumlah 1;Jumlah 2;Jumlah 3;Jumlah 4;Jumlah 5;Jumlah 6;Jumlah 7;Jumlah 8;Jumlah 9;Jumlah 10;Jumlah 11;Jumlah 12;Jumlah 13;Jumlah 14;Jumlah 15;Jumlah 16;Jumlah 17;Jumlah 18;Jumlah 19;Jumlah 20;Status Pindah;NPWP Pemotong;Nama Pemotong;Tanggal Bukti Potong" Then
                DataReader.Close()
                txtPath.Text = ""
                System.Windows.Forms.MessageBox.Show("Format CSV yang dipilih tidak sesuai.", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            Do While Not DataReader.EndOfStream
                Rows = DataReader.ReadLine
                lineCountGlobal += 1
                ' With a limit of 41, extra semicolons in a row stay inside the last field instead
                ' of failing the split. ReDim Preserve then always leaves indices 0 to 40 and pads
                ' a short row with Nothing entries.
                A = Split(Rows, ";", 41, CompareMethod.Text)
                ReDim Preserve A(40)
                ' Columns 17 to 36 are amounts. Dots become commas, the text is parsed with the
                ' current culture and rounded down, and the result is stored back as text. For
                ' example, "1500.75" becomes "1500,75", which parses as 1500.75 where the comma is
                ' the decimal separator and is floored to 1500. The first field that fails to
                ' parse ends the loop: that field keeps its replaced commas and the later fields
                ' stay untouched.
                Try
                    For i As Integer = 17 To 36
                        A(i) = A(i).Replace(".", ",")
                        A(i) = Math.Floor(Convert.ToDouble(A(i)))
                    Next
                Catch ex As Exception

                End Try

                ' Columns 6 and 38 hold the taxpayer and withholder NPWP; they are reformatted
                ' here only for the grid.
                A(6) = FORMAT_NPWP(A(6))

                A(17) = FORMAT_RUPIAH(A(17))
                A(18) = FORMAT_RUPIAH(A(18))
                A(19) = FORMAT_RUPIAH(A(19))
                A(20) = FORMAT_RUPIAH(A(20))
                A(21) = FORMAT_RUPIAH(A(21))
                A(22) = FORMAT_RUPIAH(A(22))
                A(23) = FORMAT_RUPIAH(A(23))
                A(24) = FORMAT_RUPIAH(A(24))
                A(25) = FORMAT_RUPIAH(A(25))
                A(26) = FORMAT_RUPIAH(A(26))
                A(27) = FORMAT_RUPIAH(A(27))
                A(28) = FORMAT_RUPIAH(A(28))
                A(29) = FORMAT_RUPIAH(A(29))
                A(30) = FORMAT_RUPIAH(A(30))
                A(31) = FORMAT_RUPIAH(A(31))
                A(32) = FORMAT_RUPIAH(A(32))
                A(33) = FORMAT_RUPIAH(A(33))
                A(34) = FORMAT_RUPIAH(A(34))
                A(35) = FORMAT_RUPIAH(A(35))
                A(36) = FORMAT_RUPIAH(A(36))

                A(38) = FORMAT_NPWP(A(38))

                ' Each array element fills the grid column at the same position.
                dgView.Rows.Add(A)
            Loop
            DataReader.Close()
            DataReader.Dispose()
            txtPath.Text = DataFile
            ' The path is set only after the whole file has loaded, and lblTotal shows the same
            ' row count that the import uses for its progress bar.
            lblTotal.Text = lineCountGlobal

        End If
    End Sub

    ''' <summary>
    ''' Reads the previewed file again and handles one row at a time: trim, normalise the amounts,
    ''' validate, bind the parameters, then insert or log. Every check appends its message to
    ''' errorString, so a row's log entry lists all the problems found before any exception, and a
    ''' row is inserted only if errorString stays empty.
    ''' </summary>
    Private Sub btnImpor_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnImpor.Click

        ' An empty path means no file has yet passed the preview's header check.
        If txtPath.Text = "" Then
            Exit Sub
        End If

        Dim DataFile As String = txtPath.Text
        Dim DataReader As StreamReader
        Dim errorLogWriter As StreamWriter
        Dim Headers As String
        Dim Rows As String
        Dim A(41) As String
        Dim Cmd As New OleDbCommand
        Dim ic_berhasil, ic_gagal As Long
        ' The log name is the application folder's errorlog subfolder plus day, month, year, hour,
        ' minute and second with no zero padding. For example, 5 March 2015 at 09:07:03 gives
        ' errorlog_bpA1_532015973.txt. The folder must already exist, because StreamWriter does
        ' not create directories.
        Dim errorLogPath As String = My.Application.Info.DirectoryPath & "\errorlog\errorlog_bpA1_" & Now.Day.ToString & Now.Month.ToString & Now.Year.ToString & Now.Hour.ToString & Now.Minute.ToString & Now.Second.ToString & ".txt"
        ic_berhasil = 0
        ic_gagal = 0
        Dim currentLine As Integer = 1
        Dim errorString As String = ""

        OpenCon()
        Cmd.Connection = V_CONN

        DataReader = New StreamReader(DataFile)

        pbLoading.Visible = True
        pbLoading.Value = 0
        btnGet.Enabled = False
        btnImpor.Enabled = False

        Headers = DataReader.ReadLine
        ' The header is checked again because the file is reopened from disk. On a mismatch the
        ' progress bar and buttons are restored before leaving.
        If Headers <> "Masa Pajak;Tahun Pajak;Pembetulan;Nomor Bukti Potong;Masa Perolehan Awal;Masa Perolehan Akhir;NPWP;NIK;Nama;Alamat;Jenis Kelamin;Status PTKP;Jumlah Tanggungan;Nama Jabatan;WP Luar Negeri;Kode Negara;Kode Pajak;Jumlah 1;Jumlah 2;Jumlah 3;Jumlah 4;Jumlah 5;Jumlah 6;Jumlah 7;Jumlah 8;Jumlah 9;Jumlah 10;Jumlah 11;Jumlah 12;Jumlah 13;Jumlah 14;Jumlah 15;Jumlah 16;Jumlah 17;Jumlah 18;Jumlah 19;Jumlah 20;Status Pindah;NPWP Pemotong;Nama Pemotong;Tanggal Bukti Potong" Then
            DataReader.Close()
            pbLoading.Visible = False
            btnGet.Enabled = True
            btnImpor.Enabled = True
            System.Windows.Forms.MessageBox.Show("Format CSV yang dipilih tidak sesuai.", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' The log file is created before any row is read and is removed at the end if no row
        ' failed.
        errorLogWriter = New StreamWriter(errorLogPath)
        While Not DataReader.EndOfStream
            currentLine += 1
            Rows = DataReader.ReadLine
            A = Split(Rows, ";", 41, CompareMethod.Text)
            ReDim Preserve A(40)
            ' Fields are trimmed before any check, so surrounding spaces never fail a comparison. A
            ' short row's missing fields are empty.
            For i As Integer = 0 To 40
                A(i) = Trim(A(i))
            Next

            ' Uses the same amount normalisation as the preview. Amounts that parse become whole
            ' numbers held as text, which the IsNumeric checks and the CDbl binding below then
            ' read.
            Try
                For i As Integer = 17 To 36
                    A(i) = A(i).Replace(".", ",")
                    A(i) = Math.Floor(Convert.ToDouble(A(i)))
                Next
            Catch ex As Exception

            End Try

            errorString = ""

            ' Any exception in this block, such as a Substring past the end of a short field or a
            ' failed numeric conversion, adds its message and skips the remaining checks for this
            ' row. Messages collected before the exception are kept.
            Try
                ' Columns 0, 1 and 2 must equal the period, year and V_CFIX shown on the form.
                If Not (A(0) = V_CMASA) Or Not (A(1) = V_CTAHUN) Or Not (A(2) = V_CFIX) Then
                    errorString = errorString & "Kombinasi Masa, Tahun dan Pembetulan SPT tidak cocok. "
                End If

                ' For years after 2013 the slip number must have the 17-character shape
                ' 1.1-MM.YY-NNNNNNN, for example "1.1-03.15-0000123" for 2015. YY must be the last
                ' two digits of the year, and MM and the last seven characters must be numeric. A
                ' number too short for a checked position throws on Substring, which ends
                ' validation through the catch.
                If V_CTAHUN > 2013 Then
                    'validasi nomor bukti potong
                    If Not (A(3).Length() = 17) Then
                        errorString = errorString & "Panjang Nomor Bukti Potong tidak valid. "
                    End If
                    If A(3).Substring(0, 3) <> "1.1" Then
                        errorString = errorString & "3 digit pertama Nomor Bukti Potong tidak valid. "
                    End If
                    If A(3).Substring(3, 1) <> "-" Then
                        errorString = errorString & "Digit ke-empat Nomor Bukti Potong tidak valid. "
                    End If
                    If Not (IsNumeric(A(3).Substring(4, 2))) Then
                        errorString = errorString & "Digit masa pajak Nomor Bukti Potong tidak valid. "
                    End If
                    If A(3).Substring(6, 1) <> "." Then
                        errorString = errorString & "Digit ketujuh Nomor Bukti Potong tidak valid. "
                    End If
                    If A(3).Substring(7, 2) <> V_CTAHUN.ToString.Substring(2, 2) Then
                        errorString = errorString & "Digit tahun pajak Nomor Bukti Potong tidak valid. "
                    End If
                    If A(3).Substring(9, 1) <> "-" Then
                        errorString = errorString & "Digit kesepuluh Nomor Bukti Potong tidak valid. "
                    End If
                    If Not (IsNumeric(A(3).Substring(10, 7))) Then
                        errorString = errorString & "Tujuh digit terakhir Nomor Bukti Potong tidak valid. "
                    End If
                End If

                'masapajak vs pembetulan
                If Not (IsNumeric(A(4))) Then
                    errorString = errorString & "Masa Perolehan Awal tidak valid. "
                Else
                    If Convert.ToInt16(A(4)) < 1 Or Convert.ToInt16(A(4)) > 12 Then
                        errorString = errorString & "Masa Perolehan Awal tidak dalam angka 1-12. "
                    End If
                End If
                If Not (IsNumeric(A(5))) Then
                    errorString = errorString & "Masa Perolehan Akhir tidak valid. "
                Else
                    If Convert.ToInt16(A(5)) < 1 Or Convert.ToInt16(A(5)) > 12 Then
                        errorString = errorString & "Masa Perolehan Akhir tidak dalam angka 1-12. "
                    End If
                End If
                ' This comparison runs even when one of the months is non-numeric; in that case
                ' Convert.ToInt16 throws and the catch records that message as well.
                If Convert.ToInt16(A(4)) > Convert.ToInt16(A(5)) Then
                    errorString = errorString & "Masa Perolehan Awal lebih besar dari Masa Perolehan Akhir. "
                End If

                'validasi npwp as string
                If Not (A(6).Length() = 15) Then
                    errorString = errorString & "NPWP yang dimasukkan tidak 15 digit. "
                End If
                ' A 15-character NPWP is split into its first 9 characters, checked by cekNPWP,
                ' and characters 10 to 12, checked by cekKpp; the last 3 characters are not
                ' checked here.
                If A(6).Length = 15 Then
                    If Not cekNPWP(A(6).Substring(0, 9), "", "") Then
                        errorString = errorString & "NPWP yang dimasukkan tidak valid. "
                    End If
                    If Not cekKpp(A(6).Substring(9, 3)) Then
                        errorString = errorString & "Kode KPP pada NPWP yang dimasukkan tidak valid. "
                    End If
                End If

                'validasi jns_kelamin
                If A(10) <> "M" And A(10) <> "F" Then
                    errorString = errorString & "Jenis Kelamin tidak diisi dengan M/F. "
                End If

                'validasi ptkp
                If A(11) <> "TK" And A(11) <> "K" And A(11) <> "HB" Then
                    errorString = errorString & "Status PTKP tidak diisi dengan TK/K/HB. "
                End If

                'validasi jml_tanggungan
                If A(12) <> "0" And A(12) <> "1" And A(12) <> "2" And A(12) <> "3" Then
                    errorString = errorString & "Jumlah Tanggungan tidak diisi dengan 0/1/2/3. "
                End If

                'validasi wp_ln
                If A(14) <> "Y" And A(14) <> "N" Then
                    errorString = errorString & "WP Luar Negeri tidak diisi dengan Y/N. "
                End If

                'validasi kode_negara
                If Not cekNegara(A(15)) Then
                    ' cekNegara is called for every row, including rows with an empty country
                    ' code. The next check requires a code only when WP Luar Negeri is Y.
                    errorString = errorString & "Kode Negara yang dimasukkan tidak valid. "
                End If

                'validasi kode_negara vs wp_ln
                If A(14) = "Y" And A(15) = "" Then
                    errorString = errorString & "Kode Negara tidak dimasukkan untuk WP Luar Negeri. "
                End If

                'validasi kode_pajak
                If A(16) <> "21-100-01" And A(16) <> "21-100-02" Then
                    errorString = errorString & "Kode Objek Pajak yang dimasukkan tidak valid. "
                End If

                'validasi jumlah
                If Not (IsNumeric(A(17))) Then
                    errorString = errorString & "Jumlah B1 tidak valid. "
                End If
                If Not (IsNumeric(A(18))) Then
                    errorString = errorString & "Jumlah B2 tidak valid. "
                End If
                If Not (IsNumeric(A(19))) Then
                    errorString = errorString & "Jumlah B3 tidak valid. "
                End If
                If Not (IsNumeric(A(20))) Then
                    errorString = errorString & "Jumlah B4 tidak valid. "
                End If
                If Not (IsNumeric(A(21))) Then
                    errorString = errorString & "Jumlah B5 tidak valid. "
                End If
                If Not (IsNumeric(A(22))) Then
                    errorString = errorString & "Jumlah B6 tidak valid. "
                End If
                If Not (IsNumeric(A(23))) Then
                    errorString = errorString & "Jumlah B7 tidak valid. "
                End If
                If Not (IsNumeric(A(24))) Then
                    errorString = errorString & "Jumlah B8 tidak valid. "
                End If
                If Not (IsNumeric(A(25))) Then
                    errorString = errorString & "Jumlah B9 tidak valid. "
                End If
                If Not (IsNumeric(A(26))) Then
                    errorString = errorString & "Jumlah B10 tidak valid. "
                End If
                If Not (IsNumeric(A(27))) Then
                    errorString = errorString & "Jumlah B11 tidak valid. "
                End If
                If Not (IsNumeric(A(28))) Then
                    errorString = errorString & "Jumlah B12 tidak valid. "
                End If
                If Not (IsNumeric(A(29))) Then
                    errorString = errorString & "Jumlah B13 tidak valid. "
                End If
                If Not (IsNumeric(A(30))) Then
                    errorString = errorString & "Jumlah B14 tidak valid. "
                End If
                If Not (IsNumeric(A(31))) Then
                    errorString = errorString & "Jumlah B15 tidak valid. "
                End If
                If Not (IsNumeric(A(32))) Then
                    errorString = errorString & "Jumlah B16 tidak valid. "
                End If
                If Not (IsNumeric(A(33))) Then
                    errorString = errorString & "Jumlah B17 tidak valid. "
                End If
                If Not (IsNumeric(A(34))) Then
                    errorString = errorString & "Jumlah B18 tidak valid. "
                End If
                If Not (IsNumeric(A(35))) Then
                    errorString = errorString & "Jumlah B19 tidak valid. "
                End If
                If Not (IsNumeric(A(36))) Then
                    errorString = errorString & "Jumlah B20 tidak valid. "
                End If

                ' An empty Status Pindah is accepted; any other value must match one of the four
                ' phrases, ignoring case.
                If A(37) <> "Pegawai Dipindahkan" And A(37) <> "Pegawai Pindahan" And A(37) <> "Pegawai Baru" And A(37) <> "Pegawai Pensiun" And A(37) <> "" Then
                    errorString = errorString & "Keterangan Pegawai bekerja bila tidak genap setahun tidak valid. "
                End If

                If Not (A(38).Length() = 15) Then
                    errorString = errorString & "NPWP Pemotong yang dimasukkan tidak 15 digit. "
                End If
                If A(38).Length = 15 Then
                    If Not cekNPWP(A(38).Substring(0, 9), "", "") Then
                        errorString = errorString & "NPWP Pemotong yang dimasukkan tidak valid. "
                    End If
                    If Not cekKpp(A(38).Substring(9, 3)) Then
                        errorString = errorString & "Kode KPP pada NPWP Pemotong yang dimasukkan tidak valid. "
                    End If
                End If

                ' The date must be 10 characters long with "/" or "-" at positions 3 and 6, as in
                ' "05/03/2015" or "05-03-2015". Only the separators are checked, not the day,
                ' month or year digits.
                If Not (A(40).Length() = 10) Or _
                    (Mid(A(40), 3, 1) <> "/" And Mid(A(40), 3, 1) <> "-") Or _
                    (Mid(A(40), 6, 1) <> "/" And Mid(A(40), 6, 1) <> "-") Then
                    errorString = errorString & "Format Tanggal Pemotongan tidak valid. "
                End If

                ' Slashes become hyphens, so "05/03/2015" is stored as "05-03-2015".
                A(40) = A(40).Replace("/", "-")

                'insert to database
                Cmd.CommandText = "insert into dat_1721a1 (masa,tahun,pembetulan,nomor_bp,masa_perolehan1,masa_perolehan2,npwp,nik,nama,alamat,sex,status_ptkp,jml_tanggung,nm_jabatan,wp_ln,kode_negara,kode_pajak,jml_1,jml_2,jml_3,jml_4,jml_5,jml_6,jml_7,jml_8,jml_9,jml_10,jml_11,jml_12,jml_13,jml_14,jml_15,jml_16,jml_17,jml_18,jml_19,jml_20,status_pindah,npwp_pot,nama_pot,tanggal_bp) " &
                            "values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"

                ' OLE DB binds "?" placeholders by position, not by name, so the parameters must
                ' be added in the same order as the column list above, index 0 through 40.
                ' One command object serves every row, so the previous row's parameters are
                ' dropped before this row's are added.
                Cmd.Parameters.Clear()
                ' Columns 0, 1, 2, 4, 5 and 12 (period, year, Pembetulan, start and end month,
                ' dependants) are bound as integers, amounts as doubles and everything else as
                ' text. A CInt or CDbl failure goes to the catch and blocks the insert.
                For i As Integer = 0 To 40
                    Select Case i
                        Case 0, 1, 2, 4, 5, 12
                            Cmd.Parameters.AddWithValue("?", CInt(A(i)))
                        Case 17 To 36
                            Cmd.Parameters.AddWithValue("?", CDbl(A(i)))
                        Case Else
                            Cmd.Parameters.AddWithValue("?", A(i))
                    End Select
                Next
            Catch ex As Exception
                ' The exception message is added after whatever validation messages were collected
                ' before it.
                errorString = errorString & ex.Message & " "
            End Try

            Try
                ' Only rows with no recorded problem reach the database. A failed insert is
                ' counted and logged in the same way as a validation failure.
                If errorString = "" Then
                    Cmd.ExecuteNonQuery()
                    ic_berhasil += 1

                Else
                    errorLogWriter.Write("Error inserting line number: " & currentLine & ". Exception: " & errorString)
                    errorLogWriter.WriteLine()
                    ic_gagal += 1
                End If
            Catch ex As Exception
                ic_gagal += 1
                errorLogWriter.Write("Error inserting line number: " & currentLine & ". Exception: " & ex.Message)
                errorLogWriter.WriteLine()
            End Try

            ' After the k-th data row currentLine is k+1, so this gives k times 100 divided by the
            ' preview count. For example, row 2 of 4 gives 50.
            pbLoading.Value = CInt((currentLine - 1) * (100 / lineCountGlobal))
        End While
        DataReader.Close() : DataReader.Dispose()
        errorLogWriter.Flush() : errorLogWriter.Close() : errorLogWriter.Dispose()

        ' ic_gagal is zero only if no row was logged, so the empty log is deleted here. A failed
        ' delete is ignored.
        If (ic_gagal = 0 And errorString = "") Then
            Try
                My.Computer.FileSystem.DeleteFile(errorLogPath)
            Catch ex As Exception
            End Try

        End If

        If ic_gagal = 0 Then
            System.Windows.Forms.MessageBox.Show("Impor " & ic_berhasil & " record berhasil.", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Else
            ' The message includes the log path so the user can find the failed lines.
            System.Windows.Forms.MessageBox.Show("Impor " & ic_berhasil & " record berhasil, " & ic_gagal & " record gagal. Lihat errorlog untuk detailnya: " & errorLogPath, "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
        pbLoading.Visible = False
        btnGet.Enabled = True
        btnImpor.Enabled = True

    End Sub

    ''' <summary>
    ''' Calls the shared OpenLog routine without arguments, so it receives nothing about the log
    ''' path built in btnImpor_Click.
    ''' </summary>
    Private Sub btnLog_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles btnLog.Click
        OpenLog()
    End Sub

End Class
