' Shows the bukti potong rows of dat_1721vii for the period held in the globals V_CMASA, V_CTAHUN
' and V_CFIX, with the row count and totals of jml_bruto and jml_pph. Two queries fill the grid:
' loadbplist loads every row, and the filter handler adds a LIKE clause. Delete and edit act on
' rows whose checkbox in column 0 is ticked, matching them by nomor_bp in cell 4. Insert and edit
' set V_EDITMODE, and edit also sets V_LOADVALUE, before opening frmAddBpFinal and closing this
' list. Option Compare Text makes every string comparison here ignore case.
Option Compare Text

Imports System.Data.OleDb

Public Class frmListBpFinal

    Private Sub frmListBpFinal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With V_EDIT at 0 the form is read-only: listing, filtering and printing still work.
        If V_EDIT = 0 Then
            btnInsert.Enabled = False
            btnDelete.Enabled = False
            btnEdit.Enabled = False
        End If
        ' A correction number of 0 is labelled "(Normal)"; for example, V_CFIX = 2 gives
        ' "(Pembetulan ke-2)".
        If V_CFIX = 0 Then
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Normal)"
        Else
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Pembetulan ke-" & V_CFIX & ")"
        End If
        lblNpwp.Text = FORMAT_NPWP(V_CNPWP)
        loadbplist()
    End Sub

    ''' <summary>
    ''' Clears both the filter text and the grid, then reloads every row of the current period, so
    ''' it also serves as the reset after a filter and after a delete.
    ''' </summary>
    Sub loadbplist()
        Dim total_bruto As Int64 = 0
        Dim total_pph As Int64 = 0
        Dim baris As Integer
        baris = 1
        txtFilterValue.Text = ""
        Dim sql As String = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_bruto,jml_pph from dat_1721vii where masa=" & _
                            V_CMASA & " and tahun =" & V_CTAHUN & _
                            " and pembetulan =" & V_CFIX
        dgBp.Rows.Clear()

        OpenCon()
        Dim com As New OleDb.OleDbCommand(sql, V_CONN)
        Dim dr As OleDb.OleDbDataReader
        dr = com.ExecuteReader
        While dr.Read
            ' The first cell 0 leaves the checkbox unticked, and baris numbers rows from 1 in
            ' reader order; the cell order (npwp in 2, nomor_bp in 4) is what delete and edit rely
            ' on.
            dgBp.Rows.Add(0, baris, FORMAT_NPWP(dr.Item(0).ToString), _
                          dr.Item(1).ToString, _
                          dr.Item(2).ToString, _
                          dr.Item(3).ToString, _
                          dr.Item(4).ToString, _
                          FORMAT_RUPIAH(dr.Item(5).ToString), _
                          FORMAT_RUPIAH(dr.Item(6).ToString))
            ' The column text is converted to a number implicitly before adding, while the grid
            ' cell shows the FORMAT_RUPIAH form.
            total_bruto = total_bruto + dr.Item(5).ToString
            total_pph = total_pph + dr.Item(6).ToString
            baris = baris + 1
        End While
        txtTotBruto.Text = FORMAT_RUPIAH(total_bruto)
        txtTotPph.Text = FORMAT_RUPIAH(total_pph)
        dr.Close()
    End Sub

    ''' <summary>
    ''' loadbplist empties txtFilterValue itself, so this handler needs no other step.
    ''' </summary>
    Private Sub btnClearFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearFilter.Click
        loadbplist()
    End Sub

    ' execute filter
    Private Sub btnExecuteFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExecuteFilter.Click
        'check first
        If txtFilterValue.Text = "" Or _
            (cmbFilterField.Text <> "Nama" And cmbFilterField.Text <> "NPWP" And cmbFilterField.Text <> "Nomor BP") Then
            ' The same message is shown when the value is empty and when the field is not one of
            ' the three choices, which Option Compare Text matches in any case.
            MessageBox.Show("Nilai yang dicari belum diisi", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        Dim total_bruto As Int64 = 0
        Dim total_pph As Int64 = 0
        Dim baris As Integer
        baris = 1
        Dim sql As String = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_bruto,jml_pph from dat_1721vii where masa=" & _
                            V_CMASA & " and tahun =" & V_CTAHUN & _
                            " and pembetulan =" & V_CFIX
        If cmbFilterField.Text = "NPWP" Then
            ' Quotes are doubled so a value like O'Neil stays inside the literal; the % on both
            ' sides matches the text anywhere in the column.
            sql = sql & " and npwp like '%" & Replace(txtFilterValue.Text, "'", "''") & "%'"
        End If
        If cmbFilterField.Text = "Nama" Then
            sql = sql & " and nama like '%" & Replace(txtFilterValue.Text, "'", "''") & "%'"
        End If
        If cmbFilterField.Text = "Nomor BP" Then
            sql = sql & " and nomor_bp like '%" & Replace(txtFilterValue.Text, "'", "''") & "%'"
        End If
        dgBp.Rows.Clear()

        OpenCon()
        Dim com As New OleDb.OleDbCommand(sql, V_CONN)
        Dim dr As OleDb.OleDbDataReader
        dr = com.ExecuteReader
        While dr.Read
            dgBp.Rows.Add(0, baris, FORMAT_NPWP(dr.Item(0).ToString), dr.Item(1).ToString, dr.Item(2).ToString, dr.Item(3).ToString, dr.Item(4).ToString, FORMAT_RUPIAH(dr.Item(5).ToString), FORMAT_RUPIAH(dr.Item(6).ToString))
            total_bruto = total_bruto + dr.Item(5).ToString
            total_pph = total_pph + dr.Item(6).ToString
            baris = baris + 1
        End While
        txtTotBruto.Text = FORMAT_RUPIAH(total_bruto)
        txtTotPph.Text = FORMAT_RUPIAH(total_pph)
        dr.Close()
    End Sub

    ''' <summary>
    ''' V_EDITMODE = 0 marks a new entry, unlike edit, which sets 1 and a nomor_bp.
    ''' </summary>
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        V_EDITMODE = 0
        Dim addBp As frmAddBpFinal = New frmAddBpFinal()
        addBp.MdiParent = frmHome
        addBp.Show()
        Me.Close()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        ' With no rows the confirmation is never shown.
        If dgBp.Rows.Count = 0 Then Exit Sub

        Dim s As String
        Dim rec As DialogResult
        rec = MessageBox.Show("Apakah Bukti Potong ini akan dihapus?", "Konfirmasi", _
                              MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        If rec = Windows.Forms.DialogResult.No Then Exit Sub

        OpenCon()
        For Each row As DataGridViewRow In dgBp.Rows
            ' A row never ticked holds 0 from Rows.Add, which compares as False.
            If row.Cells(0).Value = True Then
                s = "delete from dat_1721vii where masa =" & V_CMASA & " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX & " and nomor_bp = ?"
                Dim cmd As New OleDb.OleDbCommand(s, V_CONN)
                ' Cell 4 holds nomor_bp, bound by position to the single ? placeholder.
                cmd.Parameters.AddWithValue("?", row.Cells(4).Value.ToString)
                Try
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show("Tidak dapat menghapus Bukti Potong" & row.Cells(4).Value.ToString, ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    ' Leaving here keeps any deletions already made and skips the reload, so the
                    ' grid still shows those rows.
                    Exit Sub
                End Try
            End If
        Next row
        MessageBox.Show("Proses hapus selesai", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        ' Reloading drops the deleted rows and recomputes the totals and row numbers.
        Call loadbplist()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        If dgBp.Rows.Count = 0 Then Exit Sub
        For Each row As DataGridViewRow In dgBp.Rows
            If row.Cells(0).Value = True Then
                V_EDITMODE = 1
                V_LOADVALUE = row.Cells(4).Value.ToString
                Dim edBp As frmAddBpFinal = New frmAddBpFinal()
                edBp.MdiParent = frmHome
                edBp.Show()
                Me.Close()
                ' Only the first ticked row is edited: closing this form disposes its grid.
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' GLOBALPRINT is set before frmDockAll opens; this list stays open behind it.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        GLOBALPRINT = "1721-III"
        Dim dock As frmDockAll = New frmDockAll()
        dock.MdiParent = frmHome
        dock.Show()
    End Sub

    ''' <summary>
    ''' Ticking or unticking chkAll sets every row's checkbox to match, so delete then acts on all
    ''' rows shown.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        If chkAll.Checked Then
            For Each row As DataGridViewRow In dgBp.Rows
                row.Cells(0).Value = True
            Next
        Else
            For Each row As DataGridViewRow In dgBp.Rows
                row.Cells(0).Value = False
            Next
        End If
    End Sub
End Class
