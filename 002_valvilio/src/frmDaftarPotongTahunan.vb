' Lists the withholding slips of the period chosen by the globals V_CMASA, V_CTAHUN and V_CFIX,
' taking rows from dat_1721a1 and dat_1721a2 into one grid with running totals of gross income and
' tax, and edits a per-period "Bagian B" pair (employee count and gross) kept in dat_1721i_year.
' Load sets the header labels and calls loadbplist, which the filter-clear and save handlers also
' call to rebuild the grid and every total. The filter handler rebuilds the same two queries with
' an extra LIKE clause. Option Compare Text makes the string comparisons on the filter field name
' case-insensitive.
Option Compare Text
Imports System.Data.OleDb
Public Class frmDaftarPotongTahunan

    Private Sub frmDaftarPotongTahunan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When V_EDIT is 0 the form is view-only: Save and both Bagian B boxes are disabled.
        If V_EDIT = 0 Then
            Me.btnSave.Enabled = False
            Me.txtJmlBruto2.Enabled = False
            Me.txtJmlPeg.Enabled = False
        End If
        ' A correction number of 0 is labelled "(Normal)"; any other value is shown as "Pembetulan
        ' ke-" followed by V_CFIX.
        If V_CFIX = 0 Then
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " " & "(Normal)"
        Else
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " " & "(Pembetulan ke-" & V_CFIX & ")"
        End If
        lblNpwp.Text = FORMAT_NPWP(V_CNPWP)
        loadbplist()
    End Sub
    ''' <summary>
    ''' Reads both slip tables in turn on one command. The counter i is not reset between them, so
    ''' with 3 rows in the first table the second table's rows are numbered from 4.
    ''' </summary>
    Sub loadbplist()
        Dim i As Integer
        ' The totals add the raw database values, not the formatted grid text. Each string is
        ' converted to Long when added.
        Dim tbruto As Long = 0
        Dim tpph As Long = 0
        i = 1
        ' Clearing the filter box here keeps it matching a grid that now holds every row.
        txtFilterValue.Text = ""
        ' Only first-table slips with jml_19 > 0 are listed. jml_8 feeds the gross column and
        ' jml_20 the tax column.
        Dim query As String = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_8,jml_20,masa_perolehan1,masa_perolehan2,kode_negara from dat_1721a1 where masa=" & V_CMASA & " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX & " and jml_19 > 0"
        dgBp.Rows.Clear()
        OpenCon()
        Dim sqlCmd As OleDbCommand = New OleDbCommand(query, V_CONN)
        Dim sqlDtr As OleDbDataReader = sqlCmd.ExecuteReader
        While sqlDtr.Read() = True
            ' The two acquisition-period months are joined into a single cell.
            dgBp.Rows.Add(New Object() {i, FORMAT_NPWP(sqlDtr(0).ToString()), sqlDtr(1).ToString(), sqlDtr(2).ToString(), sqlDtr(3).ToString, sqlDtr(4).ToString, FORMAT_RUPIAH(sqlDtr(5).ToString()), FORMAT_RUPIAH(sqlDtr(6).ToString()), twoDigit(sqlDtr(7).ToString()) + twoDigit(sqlDtr(8).ToString), sqlDtr(9).ToString})
            tbruto += sqlDtr(5).ToString()
            tpph += sqlDtr(6).ToString()
            i += 1
        End While
        sqlDtr.Close()
        ' The second table takes gross from jml_11 and tax from jml_23, keeping rows with jml_22 >
        ' 0. It has no country code, so the last cell is left empty.
        query = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_11,jml_23,masa_perolehan1,masa_perolehan2 from dat_1721a2 where masa=" & V_CMASA & " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX & " and jml_22 > 0"
        sqlCmd.CommandText = query
        sqlDtr = sqlCmd.ExecuteReader
        While sqlDtr.Read() = True
            dgBp.Rows.Add(New Object() {i, FORMAT_NPWP(sqlDtr(0).ToString()), sqlDtr(1).ToString(), sqlDtr(2).ToString(), sqlDtr(3).ToString, sqlDtr(4).ToString, FORMAT_RUPIAH(sqlDtr(5).ToString()), FORMAT_RUPIAH(sqlDtr(6).ToString()), twoDigit(sqlDtr(7).ToString()) + twoDigit(sqlDtr(8).ToString), ""})
            tbruto += sqlDtr(5).ToString()
            tpph += sqlDtr(6).ToString()
            i += 1
        End While
        sqlDtr.Close()
        ' These two boxes cover slip rows only.
        txtJmlBruto.Text = FORMAT_RUPIAH(tbruto)
        txtJmlPph.Text = FORMAT_RUPIAH(tpph)

        ' At most one Bagian B row is read for the period. Its gross is added to the slip gross
        ' for the overall total, while the overall tax is the slip tax alone.
        query = "select jumlah_b, bruto_b from dat_1721i_year where masa=" & V_CMASA & " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX
        sqlCmd.CommandText = query
        sqlDtr = sqlCmd.ExecuteReader
        If sqlDtr.Read() = True Then
            txtJmlPeg.Text = FORMAT_RUPIAH(sqlDtr(0).ToString())
            txtJmlBruto2.Text = FORMAT_RUPIAH(sqlDtr(1).ToString())
            ' The string is converted to a number before adding, so a slip total of 5000000 plus a
            ' bruto_b of "2000000" gives 7000000.
            txtTotBruto.Text = FORMAT_RUPIAH(tbruto + sqlDtr(1).ToString())
            txtTotPph.Text = FORMAT_RUPIAH(tpph)
        Else
            ' With no Bagian B row saved yet, every Bagian B and overall box shows 0.
            txtJmlPeg.Text = "0"
            txtJmlBruto2.Text = "0"
            txtTotBruto.Text = "0"
            txtTotPph.Text = "0"
            sqlDtr.Close()
        End If
        sqlDtr.Close()
        txtJmlPeg.Focus()
    End Sub

    Private Sub btnClearFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearFilter.Click
        loadbplist()
    End Sub

    Private Sub btnExecuteFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExecuteFilter.Click
        ' Runs only when a value was typed and the field is Nama, NPWP or Nomor BP. Any other case
        ' shows the "value not filled" message, even when only the field is wrong.
        If txtFilterValue.Text = "" Or ((cmbFilterField.Text <> "Nama") And (cmbFilterField.Text <> "NPWP") And (cmbFilterField.Text <> "Nomor BP")) Then
            MessageBox.Show("Nilai yang dicari belum diisi", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Else
            Dim i As Integer
            Dim tbruto As Long = 0
            Dim tpph As Long = 0
            i = 1
            Dim query As String = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_8,jml_20,masa_perolehan1,masa_perolehan2,kode_negara from dat_1721a1 where masa=" & V_CMASA & " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX & " and jml_19 > 0"

            If cmbFilterField.Text = "NPWP" Then
                ' Single quotes are doubled so the value stays inside the SQL literal, and the %
                ' wrappers make it a substring match.
                query = query + " and npwp like '%" & Replace(txtFilterValue.Text, "'", "''") & "%'"
            End If
            If cmbFilterField.Text = "Nama" Then
                query = query + " and nama like '%" & Replace(txtFilterValue.Text, "'", "''") & "%'"
            End If
            If cmbFilterField.Text = "Nomor BP" Then
                query = query + " and nomor_bp like '%" & Replace(txtFilterValue.Text, "'", "''") & "%'"
            End If
            ' Rows and numbering follow the same layout as loadbplist, so numbers restart at 1
            ' over the filtered rows.
            dgBp.Rows.Clear()
            OpenCon()
            Dim sqlCmd As OleDbCommand = New OleDbCommand(query, V_CONN)
            Dim sqlDtr As OleDbDataReader = sqlCmd.ExecuteReader
            While sqlDtr.Read() = True
                dgBp.Rows.Add(New Object() {i, FORMAT_NPWP(sqlDtr(0).ToString()), sqlDtr(1).ToString(), sqlDtr(2).ToString(), sqlDtr(3).ToString, sqlDtr(4).ToString, FORMAT_RUPIAH(sqlDtr(5).ToString()), FORMAT_RUPIAH(sqlDtr(6).ToString()), twoDigit(sqlDtr(7).ToString()) + twoDigit(sqlDtr(8).ToString), sqlDtr(9).ToString})
                tbruto += sqlDtr(5).ToString()
                tpph += sqlDtr(6).ToString()
                i += 1
            End While
            sqlDtr.Close()
            query = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_11,jml_23,masa_perolehan1,masa_perolehan2 from dat_1721a2 where masa=" & V_CMASA & " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX & " and jml_22 > 0"
            If cmbFilterField.Text = "NPWP" Then
                query = query + " and npwp like '%" & Replace(txtFilterValue.Text, "'", "''") & "%'"
            End If
            If cmbFilterField.Text = "Nama" Then
                query = query + " and nama like '%" & Replace(txtFilterValue.Text, "'", "''") & "%'"
            End If
            If cmbFilterField.Text = "Nomor BP" Then
                query = query + " and nomor_bp like '%" & Replace(txtFilterValue.Text, "'", "''") & "%'"
            End If
            sqlCmd.CommandText = query
            sqlDtr = sqlCmd.ExecuteReader
            While sqlDtr.Read() = True
                dgBp.Rows.Add(New Object() {i, FORMAT_NPWP(sqlDtr(0).ToString()), sqlDtr(1).ToString(), sqlDtr(2).ToString(), sqlDtr(3).ToString, sqlDtr(4).ToString, FORMAT_RUPIAH(sqlDtr(5).ToString()), FORMAT_RUPIAH(sqlDtr(6).ToString()), twoDigit(sqlDtr(7).ToString()) + twoDigit(sqlDtr(8).ToString), ""})
                tbruto += sqlDtr(5).ToString()
                tpph += sqlDtr(6).ToString()
                i += 1
            End While
            sqlDtr.Close()
            ' Only the slip totals follow the filter. The Bagian B boxes and overall totals keep
            ' their unfiltered values.
            txtJmlBruto.Text = FORMAT_RUPIAH(tbruto)
            txtJmlPph.Text = FORMAT_RUPIAH(tpph)
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Nothing is saved only when both boxes are empty. If just one is empty, Val turns it into
        ' 0.
        If txtJmlPeg.Text = "" And txtJmlBruto2.Text = "" Then
            Exit Sub
        End If

        ' Dots are stripped before conversion, so "1.250.000" becomes 1250000; an empty box gives 0.
        Dim JumlahPeg As Long = Val(Replace(txtJmlPeg.Text, ".", ""))
        Dim BrutoPeg As Long = Val(Replace(txtJmlBruto2.Text, ".", ""))


        ' Checks whether the period already has a Bagian B row, which decides between update and
        ' insert, so each period keeps at most one row from this form.
        Dim query As String = "select jumlah_b, bruto_b from dat_1721i_year where masa=" & V_CMASA & " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX
        OpenCon()
        Dim sqlCmd As OleDbCommand = New OleDbCommand(query, V_CONN)
        Dim sqlDtr As OleDbDataReader = sqlCmd.ExecuteReader
        If sqlDtr.Read() = True Then
            query = "update dat_1721i_year set jumlah_b =" & JumlahPeg & ",bruto_b=" & BrutoPeg & " where masa=" & V_CMASA & " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX
        Else
            ' The insert lists its values without column names, so it relies on the table's column
            ' order being masa, tahun, pembetulan, jumlah_b, bruto_b.
            query = "insert into dat_1721i_year values (" & V_CMASA & "," & V_CTAHUN & "," & V_CFIX & "," & JumlahPeg & "," & BrutoPeg & ")"
        End If
        ' The reader must be closed before the same command and connection run the write.
        sqlDtr.Close()
        sqlCmd.CommandText = query
        Try
            sqlCmd.ExecuteNonQuery()
        Catch ex As Exception
            ' The exception text is shown as the caption, and the body gives a fixed failure
            ' message.
            MessageBox.Show("Tidak dapat menyimpan Bagian B", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try
        MessageBox.Show("Bagian B berhasil disimpan", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        ' Reloading re-reads the stored pair, so the boxes and the overall totals reflect what was
        ' written.
        loadbplist()
    End Sub

    ''' <summary>
    ''' Removes every character other than digits and dots, then moves the caret back. For example,
    ''' typing "x" after "12" gives "12x" with the caret at 3, which becomes "12" with the caret at
    ''' 2. The adjustment is 1 however many characters were removed.
    ''' </summary>
    Private Sub txtJmlPeg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtJmlPeg.TextChanged
        Dim newText As String = txtJmlPeg.Text
        Dim strchar As String
        Dim previousSelectionStart As Integer = txtJmlPeg.SelectionStart
        Dim adjustment As Integer
        Dim allowedChars = "1234567890."
        For intCounter As Integer = 0 To txtJmlPeg.Text.Length - 1
            strchar = txtJmlPeg.Text.Substring(intCounter, 1)
            If allowedChars.Contains(strchar) = False Then
                newText = newText.Replace(strchar, String.Empty)
                adjustment = 1
            End If
        Next
        ' Assigning Text raises this handler again. That second pass finds nothing to remove, so
        ' adjustment stays 0.
        txtJmlPeg.Text = newText
        txtJmlPeg.Select((previousSelectionStart - adjustment), 0)
    End Sub

    ''' <summary>
    ''' Same digit-and-dot filter and caret step as for the employee count box.
    ''' </summary>
    Private Sub txtJmlBruto2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtJmlBruto2.TextChanged
        Dim newText As String = txtJmlBruto2.Text
        Dim strchar As String
        Dim previousSelectionStart As Integer = txtJmlBruto2.SelectionStart
        Dim adjustment As Integer
        Dim allowedChars = "1234567890."
        For intCounter As Integer = 0 To txtJmlBruto2.Text.Length - 1
            strchar = txtJmlBruto2.Text.Substring(intCounter, 1)
            If allowedChars.Contains(strchar) = False Then
                newText = newText.Replace(strchar, String.Empty)
                adjustment = 1
            End If
        Next
        txtJmlBruto2.Text = newText
        txtJmlBruto2.Select((previousSelectionStart - adjustment), 0)
    End Sub

    Private Sub txtJmlPeg_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJmlPeg.Leave
        ' Save strips dots before parsing, so the formatted text is turned back into a number
        ' there.
        txtJmlPeg.Text = FORMAT_RUPIAH(txtJmlPeg.Text)
    End Sub

    Private Sub txtJmlBruto2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJmlBruto2.Leave
        ' Formatted on leaving, for the same reason as the employee count box.
        txtJmlBruto2.Text = FORMAT_RUPIAH(txtJmlBruto2.Text)
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' GLOBALPRINT is set before frmDockAll is created, so the value is already in place when
        ' the docked form opens as a child of frmHome.
        GLOBALPRINT = "1721-I-12"
        Dim d As New frmDockAll
        d.MdiParent = frmHome
        d.Show()
    End Sub
End Class
