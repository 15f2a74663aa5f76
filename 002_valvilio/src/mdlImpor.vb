Option Compare Text
Imports System.Data.OleDb
Imports System.IO
''' <summary>
''' What the CSV imports and exports share, in the format frmImporBpA1 reads: fields separated by ";",
''' a first line naming the table's columns in order, every row checked, and the rejected rows
''' written with their reasons to errorlog\errorlog_&lt;name&gt;_&lt;time&gt;.txt.
''' </summary>
Module mdlImpor

    ''' <summary>The check of one row: its faults, or "" when it may go in.</summary>
    Public Delegate Function CekBarisCsv(ByVal A() As String) As String

    ''' <summary>
    ''' The trimmed fields of every row, or Nothing, after telling the user, when the first line is
    ''' not the header. A short row is filled up with empty fields so its checks report them.
    ''' </summary>
    Public Function BacaCsv(ByVal file As String, ByVal header As String) As List(Of String())
        Dim rows As New List(Of String())
        Dim n As Integer = header.Split(";"c).Length
        Dim reader As New StreamReader(file)
        If reader.ReadLine <> header Then
            reader.Close()
            MessageBox.Show("Format CSV yang dipilih tidak sesuai.", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Return Nothing
        End If
        Do While Not reader.EndOfStream
            Dim A() As String = Split(reader.ReadLine, ";", n, CompareMethod.Text)
            ReDim Preserve A(n - 1)
            For i As Integer = 0 To n - 1
                A(i) = If(A(i), "").Trim
            Next
            rows.Add(A)
        Loop
        reader.Close()
        Return rows
    End Function

    ''' <summary>
    ''' Inserts every row that cek finds no fault in, the fields in the table's column order: those
    ''' in bulat as whole numbers, those in angka as amounts (a "." read as the decimal comma, then
    ''' rounded down, as frmImporBpA1 does), the rest as text. Shows how many rows went in and how
    ''' many failed; the log is removed when none failed.
    ''' </summary>
    Public Sub ImporCsv(ByVal file As String, ByVal header As String, ByVal nama As String, ByVal tabel As String, _
                        ByVal bulat() As Integer, ByVal angka() As Integer, ByVal cek As CekBarisCsv)
        Dim rows As List(Of String()) = BacaCsv(file, header)
        If rows Is Nothing Then Exit Sub
        Dim errorLogPath As String = My.Application.Info.DirectoryPath & "\errorlog\errorlog_" & nama & "_" & Now.Day.ToString & Now.Month.ToString & Now.Year.ToString & Now.Hour.ToString & Now.Minute.ToString & Now.Second.ToString & ".txt"
        Dim ic_berhasil, ic_gagal As Long
        Dim kolom() As String = header.Split(";"c)
        Dim marks As String = "?"
        For i As Integer = 2 To kolom.Length
            marks = marks & ",?"
        Next
        OpenCon()
        Dim errorLogWriter As New StreamWriter(errorLogPath)
        For line As Integer = 0 To rows.Count - 1
            Dim A() As String = rows(line)
            Dim errorString As String = cek(A)
            For Each i As Integer In bulat
                If Not IsNumeric(A(i)) Then errorString = errorString & kolom(i) & " tidak valid. "
            Next
            For Each i As Integer In angka
                If IsNumeric(A(i).Replace(".", ",")) Then
                    A(i) = Math.Floor(Convert.ToDouble(A(i).Replace(".", ",")))
                Else
                    errorString = errorString & kolom(i) & " tidak valid. "
                End If
            Next
            Try
                If errorString = "" Then
                    Dim cmd As New OleDbCommand("insert into " & tabel & " values (" & marks & ")", V_CONN)
                    For i As Integer = 0 To A.Length - 1
                        If Array.IndexOf(bulat, i) >= 0 Then
                            cmd.Parameters.AddWithValue("?", CInt(A(i)))
                        ElseIf Array.IndexOf(angka, i) >= 0 Then
                            cmd.Parameters.AddWithValue("?", CDbl(A(i)))
                        Else
                            cmd.Parameters.AddWithValue("?", A(i))
                        End If
                    Next
                    cmd.ExecuteNonQuery()
                    ic_berhasil += 1
                Else
                    errorLogWriter.WriteLine("Error inserting line number: " & (line + 2) & ". Exception: " & errorString)
                    ic_gagal += 1
                End If
            Catch ex As Exception
                errorLogWriter.WriteLine("Error inserting line number: " & (line + 2) & ". Exception: " & ex.Message)
                ic_gagal += 1
            End Try
        Next
        errorLogWriter.Close()
        If ic_gagal = 0 Then
            System.IO.File.Delete(errorLogPath)
            MessageBox.Show("Impor " & ic_berhasil & " record berhasil.", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Else
            MessageBox.Show("Impor " & ic_berhasil & " record berhasil, " & ic_gagal & " record gagal. Lihat errorlog untuk detailnya: " & errorLogPath, "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
    End Sub

    ''' <summary>Masa, tahun and pembetulan in fields 0 to 2 must be the open SPT's.</summary>
    Public Function cekPeriode(ByVal A() As String) As String
        Dim cocok As Boolean = False
        If IsNumeric(A(0)) And IsNumeric(A(1)) And IsNumeric(A(2)) Then
            cocok = A(0) = V_CMASA And A(1) = V_CTAHUN And A(2) = V_CFIX
        End If
        If Not cocok Then
            Return "Kombinasi Masa, Tahun dan Pembetulan SPT tidak cocok. "
        End If
        Return ""
    End Function

    ''' <summary>The slip number's shape, as frmImporBpA1 checks it: prefix-MM.YY-NNNNNNN of the open year.</summary>
    Public Function cekNomorBp(ByVal nomor As String, ByVal prefix As String) As String
        If V_CTAHUN > 2013 Then
            Dim valid As Boolean = False
            If nomor Like prefix & "-##.##-#######" Then valid = nomor.Substring(7, 2) = V_CTAHUN.ToString.Substring(2, 2)
            If Not valid Then Return "Nomor Bukti Potong tidak valid. "
        End If
        Return ""
    End Function

    ''' <summary>A whole 15-digit NPWP, checked by cekNpwpLengkap.</summary>
    Public Function cekNpwp15(ByVal npwp As String, ByVal label As String) As String
        If Not cekNpwpLengkap(npwp) Then
            Return label & " yang dimasukkan tidak valid. "
        End If
        Return ""
    End Function

    ''' <summary>A dd/mm/yyyy or dd-mm-yyyy date, stored with dashes.</summary>
    Public Function cekTanggal(ByVal A() As String, ByVal i As Integer) As String
        If Not (A(i).Length = 10 And A(i) Like "##[-/]##[-/]####") Then
            Return "Format Tanggal Pemotongan tidak valid. "
        End If
        A(i) = A(i).Replace("/", "-")
        Return ""
    End Function

    ''' <summary>The preview: the file's rows in the grid, one column per header field. False when the header does not match.</summary>
    Public Function TampilCsv(ByVal dgView As DataGridView, ByVal file As String, ByVal header As String) As Boolean
        Dim rows As List(Of String()) = BacaCsv(file, header)
        If rows Is Nothing Then Return False
        dgView.Columns.Clear()
        For Each h As String In header.Split(";"c)
            dgView.Columns.Add(h, h)
        Next
        For Each A As String() In rows
            dgView.Rows.Add(A)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Writes the header and the rows the query gives, one line each, its fields joined by ";" in
    ''' the header's order, as the matching import reads them back: ";", "'" and line breaks taken
    ''' out of the text, amounts as plain numbers.
    ''' </summary>
    Public Sub TulisCsv(ByVal file As String, ByVal header As String, ByVal sql As String, ByVal ParamArray args() As Object)
        OpenCon()
        Dim cmd As New OleDbCommand(sql, V_CONN)
        For Each a As Object In args
            cmd.Parameters.AddWithValue("?", a)
        Next
        Dim reader As OleDbDataReader = cmd.ExecuteReader
        Dim sw As New StreamWriter(file)
        sw.WriteLine(header)
        Dim n As Integer = header.Split(";"c).Length
        While reader.Read
            Dim baris As String = ""
            For i As Integer = 0 To n - 1
                If i > 0 Then baris = baris & ";"
                baris = baris & reader(i).ToString.Replace(";", "").Replace("'", "").Replace(vbCr, " ").Replace(vbLf, " ")
            Next
            sw.WriteLine(baris)
        End While
        sw.Close()
        reader.Close()
    End Sub
End Module
