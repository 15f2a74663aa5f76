' Lists the dat_1721a2 records for the period in V_CMASA, V_CTAHUN and V_CFIX in grid dgBp, with
' totals of jml_11 and jml_23. loadbplist fills the grid when the form loads, after a delete and
' when the filter is cleared. The filter button runs the same query narrowed by one LIKE
' condition. Rows are picked with the check box in cell 0 and identified by nomor_bp in cell 4,
' which delete sends to the database and edit passes on through V_LOADVALUE. Insert and edit set
' V_EDITMODE, open frmAddBpA2 as an MDI child of frmHome and close this form.
Option Compare Text
Imports System.Data.OleDb
Public Class frmListBpA2

    Private Sub frmListBpA2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' When V_EDIT is 0 the list is read-only, so the three buttons that change data or lead to
        ' the entry form are disabled.
        If V_EDIT = 0 Then
            btnInsert.Enabled = False
            btnDelete.Enabled = False
            btnEdit.Enabled = False

        End If
        ' A V_CFIX of 0 marks the normal return, and any other value is shown as the correction
        ' number.
        If V_CFIX = 0 Then
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Normal)"
        Else
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Pembetulan ke-" & V_CFIX & ")"
        End If


        lblNpwp.Text = FORMAT_NPWP(V_CNPWP)

        Call loadbplist()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from every record of the current period and recomputes both totals. It
    ''' also empties the filter box so the box matches the unfiltered list.
    ''' </summary>
    Sub loadbplist()
        Dim baris As Integer
        Dim sqlStr As String
        Dim bruto As Long = 0
        Dim pph As Long = 0
        baris = 1
        txtFilterValue.Text = ""
        sqlStr = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_11,jml_23,masa_perolehan1,masa_perolehan2 from dat_1721a2 where masa=" & V_CMASA & " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX
        ' The grid is cleared before the read so that repeated calls don't append duplicate rows.
        dgBp.Rows.Clear()
        OpenCon()
        Dim cmd As OleDbCommand = New OleDbCommand(sqlStr, V_CONN)
        Dim drTmp As OleDbDataReader = cmd.ExecuteReader
        Do While drTmp.Read
            ' The leading 0 leaves the check box unchecked and baris numbers the rows from 1. Cell 4
            ' holds nomor_bp, which delete and edit use as the key. Masa perolehan joins two
            ' two-digit parts, e.g. 1 and 12 give "0112".
            dgBp.Rows.Add(0, baris, FORMAT_NPWP(drTmp(0).ToString()), drTmp(1).ToString(), drTmp(2).ToString(), drTmp(3).ToString(), drTmp(4).ToString(), FORMAT_RUPIAH(drTmp(5).ToString()), FORMAT_RUPIAH(drTmp(6).ToString()), twoDigit(drTmp(7).ToString()) & twoDigit(drTmp(8).ToString))
            ' Adding the column text to a Long makes VB convert it to a number, so 500000 and
            ' 250000 in two rows give a total of 750000.
            bruto = bruto + drTmp(5).ToString()
            pph = pph + drTmp(6).ToString()
            baris = baris + 1
        Loop
        txtJmlBruto.Text = FORMAT_RUPIAH(bruto)
        txtJmlPph.Text = FORMAT_RUPIAH(pph)
        ' Only the reader is closed here, and V_CONN is not closed by this method.
        drTmp.Close()
    End Sub

    ''' <summary>
    ''' Clearing the filter is just a full reload, which also blanks txtFilterValue.
    ''' </summary>
    Private Sub btnClearFilter_Click(sender As System.Object, e As System.EventArgs) Handles btnClearFilter.Click
        Call loadbplist()
    End Sub
    
    Private Sub btnExecuteFilter_Click(sender As System.Object, e As System.EventArgs) Handles btnExecuteFilter.Click
        Dim baris As Integer
        Dim sqlStr As String
        Dim bruto As Long = 0
        Dim pph As Long = 0
        ' And binds tighter than Or, so the message also appears when the field is none of the
        ' three choices, even if a value is filled in. Option Compare Text lets "nama" match
        ' "Nama".
        If txtFilterValue.Text = "" Or Not cmbFilterField.Text = "Nama" And Not cmbFilterField.Text = "NPWP" And Not cmbFilterField.Text = "Nomor BP" Then
            MessageBox.Show("Nilai yang dicari belum diisi", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Else

            baris = 1
            sqlStr = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_11,jml_23,masa_perolehan1,masa_perolehan2 from dat_1721a2 where masa=" & V_CMASA & " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX
            ' Exactly one placeholder is appended, because the check above guarantees that one of
            ' these three fields is chosen.
            If cmbFilterField.Text = "NPWP" Then
                sqlStr = sqlStr & " and npwp like ?"
            End If
            If cmbFilterField.Text = "Nama" Then
                sqlStr = sqlStr & " and nama like ?"
            End If
            If cmbFilterField.Text = "Nomor BP" Then
                sqlStr = sqlStr & " and nomor_bp like ?"
            End If

            dgBp.Rows.Clear()
            OpenCon()
            Dim cmd As OleDbCommand = New OleDbCommand(sqlStr, V_CONN)
            ' OleDb binds parameters by position, so the name is not used. The % on both sides
            ' makes this a substring match, e.g. "123" finds any value containing 123.
            cmd.Parameters.AddWithValue("@filter", "%" & txtFilterValue.Text & "%")
            Dim drTmp As OleDbDataReader = cmd.ExecuteReader
            Do While drTmp.Read
                ' The row layout and totals are the same as in loadbplist, but txtFilterValue
                ' keeps the search text.
                dgBp.Rows.Add(0, baris, FORMAT_NPWP(drTmp(0).ToString()), drTmp(1).ToString(), drTmp(2).ToString(), drTmp(3).ToString(), drTmp(4).ToString(), FORMAT_RUPIAH(drTmp(5).ToString()), FORMAT_RUPIAH(drTmp(6).ToString()), twoDigit(drTmp(7).ToString()) & twoDigit(drTmp(8).ToString))
                bruto = bruto + drTmp(5).ToString()
                pph = pph + drTmp(6).ToString()
                baris = baris + 1
            Loop
            txtJmlBruto.Text = FORMAT_RUPIAH(bruto)
            txtJmlPph.Text = FORMAT_RUPIAH(pph)
            drTmp.Close()
        End If
    End Sub

    Private Sub btnInsert_Click(sender As System.Object, e As System.EventArgs) Handles btnInsert.Click
        ' Add mode sets V_EDITMODE to 0 before frmAddBpA2 is created, whereas edit sets 1 together
        ' with V_LOADVALUE.
        V_EDITMODE = 0
        Dim frmInstance As New frmAddBpA2
        frmInstance.MdiParent = frmHome
        frmInstance.Show()
        ' This list is closed once the entry form is shown and is not kept behind it.
        Me.Close()
    End Sub


    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        Dim sqlStr As String
        Dim result As DialogResult
        ' With an empty grid nothing is asked, and shown but unticked rows are skipped below.
        If dgBp.Rows.Count = 0 Then Exit Sub
        result = MessageBox.Show("Apakah Bukti Potong ini akan dihapus?", "Konfirmasi", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        If result = Windows.Forms.DialogResult.No Then Exit Sub

        OpenCon()
        For Each row As DataGridViewRow In dgBp.Rows
            ' Cells added with 0 compare unequal to True, so only ticked rows are deleted, each by
            ' its own statement limited to the current period.
            If row.Cells(0).Value = True Then
                sqlStr = "delete from dat_1721a2 where masa =" & V_CMASA & " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX & " and nomor_bp = ?"
                Dim cmdSql As OleDbCommand = New OleDbCommand(sqlStr, V_CONN)
                cmdSql.Parameters.AddWithValue("@nomor_bp", row.Cells(4).Value.ToString())
                Try
                    cmdSql.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show("Tidak dapat menghapus Bukti Potong" & row.Cells(4).Value.ToString(), ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    ' A failure stops the loop: rows deleted before it stay deleted and the grid
                    ' is not reloaded.
                    Exit Sub
                End Try
            End If
        Next
        MessageBox.Show("Proses hapus selesai", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        ' Reloading shows the remaining rows and the new totals, and it clears the filter.
        Call loadbplist()
    End Sub

    Private Sub btnEdit_Click(sender As System.Object, e As System.EventArgs) Handles btnEdit.Click
        If dgBp.Rows.Count = 0 Then Exit Sub
        For Each row As DataGridViewRow In dgBp.Rows
            ' If no row is ticked, the loop ends and nothing happens.
            If row.Cells(0).Value = True Then
                V_EDITMODE = 1
                V_LOADVALUE = row.Cells(4).Value.ToString()
                Dim frmInstance As New frmAddBpA2
                frmInstance.MdiParent = frmHome
                frmInstance.Show()
                Me.Close()
                ' Only the first ticked row is edited: closing this form disposes its grid.
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets the check cell of every loaded row to match chkAll. Rows loaded later start unticked
    ''' whatever chkAll shows.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkAll.CheckedChanged
        If chkAll.Checked = True Then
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
