' Lists the records of table dat_1721vi for the period held in V_CMASA, V_CTAHUN and V_CFIX, with
' running totals of the two amount columns. Loading, clearing the filter and deleting all rebuild
' the grid through loadbplist, while the filter button runs the same query narrowed by one LIKE
' condition. Insert and edit do not write here: they set V_EDITMODE, and V_LOADVALUE for edit,
' then open frmAddBpTidakFinal and close this form. Option Compare Text makes the string
' comparisons on the filter field case-insensitive.
Option Compare Text

Imports System.Data.OleDb

Public Class frmListBpTidakFinal

    Private Sub frmListBpTidakFinal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When V_EDIT is 0 the form is view-only, so the three buttons that change data are
        ' disabled before the list loads.
        If V_EDIT = 0 Then
            btnInsert.Enabled = False
            btnDelete.Enabled = False
            btnEdit.Enabled = False
        End If

        ' A V_CFIX of 0 is labelled Normal, and any other value is shown as the correction number,
        ' so V_CFIX 2 ends the label with "(Pembetulan ke-2)".
        If V_CFIX = 0 Then
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Normal)"
        Else
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Pembetulan ke-" & V_CFIX & ")"
        End If
        lblNpwp.Text = FORMAT_NPWP(V_CNPWP)
        loadbplist()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from every record of the current period and recomputes both totals. It
    ''' also empties the filter box, so the screen never shows a filter value that does not match
    ''' the rows.
    ''' </summary>
    Sub loadbplist()
        Dim baris As Integer
        Dim TOT_BRUTO As Int64
        Dim TOT_PPH As Int64
        Dim strsql As String

        TOT_BRUTO = 0
        TOT_PPH = 0
        baris = 1
        txtFilterValue.Text = ""
        ' The period values are joined into the SQL text as numbers, and the same three conditions
        ' reappear in the filter and delete queries, so a change to one should be mirrored in the
        ' others.
        strsql = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_bruto,jml_pph,kode_negara from dat_1721vi where masa=" & V_CMASA & _
                    " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX

        ' The grid is cleared first so that each reload replaces the rows rather than appending
        ' duplicates.
        dgBp.Rows.Clear()
        OpenCon()
        Dim cmdCariList As New OleDbCommand(strsql, V_CONN)
        Dim readCariList As OleDbDataReader = cmdCariList.ExecuteReader()
        While readCariList.Read
            ' The leading 0 leaves the checkbox unticked and baris numbers rows from 1. Cell 4 holds
            ' the slip number, which delete and edit read back as the key.
            dgBp.Rows.Add(0, baris, FORMAT_NPWP(readCariList.Item(0).ToString), _
                          readCariList.Item(1).ToString(), _
                          readCariList.Item(2).ToString(), _
                          readCariList.Item(3).ToString(), _
                          readCariList.Item(4).ToString(), _
                          FORMAT_RUPIAH(readCariList.Item(5).ToString()), _
                          FORMAT_RUPIAH(readCariList.Item(6).ToString()), _
                          readCariList.Item(7).ToString())
            ' Totals are summed from the raw column values, not from the FORMAT_RUPIAH text shown
            ' in the grid, so formatting never has to be parsed back.
            TOT_BRUTO = TOT_BRUTO + readCariList.Item(5).ToString
            TOT_PPH = TOT_PPH + readCariList.Item(6).ToString
            baris = baris + 1
        End While
        txtTotBruto.Text = FORMAT_RUPIAH(TOT_BRUTO)
        txtTotPph.Text = FORMAT_RUPIAH(TOT_PPH)
        readCariList.Close()
    End Sub

    Private Sub btnClearFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearFilter.Click
        loadbplist()
    End Sub

    Private Sub btnExecuteFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExecuteFilter.Click
        Dim strsql As String
        Dim baris As Integer
        Dim TOT_BRUTO As Int64
        Dim TOT_PPH As Int64


        ' The search runs only with a non-empty value and one of the three known field names,
        ' compared case-insensitively, so "nama" passes as well. The same message is shown for an
        ' empty value or an unknown field.
        If txtFilterValue.Text = "" Or (cmbFilterField.Text <> "Nama" And _
                                        cmbFilterField.Text <> "NPWP" And _
                                        cmbFilterField.Text <> "Nomor BP") Then
            MessageBox.Show("Nilai yang dicari belum diisi", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        TOT_BRUTO = 0
        TOT_PPH = 0
        baris = 1
        strsql = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_bruto,jml_pph,kode_negara from dat_1721vi where masa=" & V_CMASA & _
                    " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX

        ' Exactly one of these branches adds a condition, and it always has a single placeholder.
        ' OleDb binds parameters by position, so the "@nilai" name below does not matter.
        If cmbFilterField.Text = "NPWP" Then
            strsql = strsql & " and npwp like ?"
        End If
        If cmbFilterField.Text = "Nama" Then
            strsql = strsql & " and nama like ?"
        End If
        If cmbFilterField.Text = "Nomor BP" Then
            strsql = strsql & " and nomor_bp like ?"
        End If
        dgBp.Rows.Clear()
        OpenCon()
        Dim cmdCariList As New OleDbCommand(strsql, V_CONN)
        ' Wrapping the value in % turns the search into a substring match, so "ani" finds
        ' "Ariani". NPWP is matched against the stored column, not the formatted text in the grid.
        cmdCariList.Parameters.AddWithValue("@nilai", "%" & txtFilterValue.Text & "%")
        Dim readCariList As OleDbDataReader = cmdCariList.ExecuteReader()
        While readCariList.Read
            dgBp.Rows.Add(0, baris, FORMAT_NPWP(readCariList.Item(0).ToString), _
                          readCariList.Item(1).ToString(), _
                          readCariList.Item(2).ToString(), _
                          readCariList.Item(3).ToString(), _
                          readCariList.Item(4).ToString(), _
                          FORMAT_RUPIAH(readCariList.Item(5).ToString()), _
                          FORMAT_RUPIAH(readCariList.Item(6).ToString()), _
                          readCariList.Item(7).ToString())
            TOT_BRUTO = TOT_BRUTO + readCariList.Item(5).ToString
            TOT_PPH = TOT_PPH + readCariList.Item(6).ToString
            baris = baris + 1
        End While
        txtTotBruto.Text = FORMAT_RUPIAH(TOT_BRUTO)
        txtTotPph.Text = FORMAT_RUPIAH(TOT_PPH)
        readCariList.Close()
    End Sub

    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        ' V_EDITMODE 0 tells the add form to start a new record. This list closes, so it reloads
        ' only when it is opened again.
        V_EDITMODE = 0
        Dim F1 As New frmAddBpTidakFinal()
        F1.MdiParent = frmHome
        F1.Show()
        Me.Close()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim pesan As DialogResult
        Dim strsql As String
        ' With no rows there is nothing to tick, so the confirmation is skipped.
        If dgBp.Rows.Count = 0 Then
            Exit Sub
        End If
        pesan = MessageBox.Show("Apakah Bukti Potong ini akan dihapus?", "Konfirmasi", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        If pesan = Windows.Forms.DialogResult.No Then
            Exit Sub
        Else
            OpenCon()
            For Each row As DataGridViewRow In dgBp.Rows
                ' Each ticked row is deleted by its slip number within the current period, one
                ' command per row.
                If row.Cells(0).Value = True Then
                    strsql = "delete from dat_1721vi where masa =" & V_CMASA & " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX & _
                        " and nomor_bp = ?"
                    Dim cmdHapus As New OleDbCommand(strsql, V_CONN)
                    cmdHapus.Parameters.AddWithValue("@nomor_bp", row.Cells(4).Value.ToString)
                    Try
                        cmdHapus.ExecuteNonQuery()
                    Catch ex As Exception
                        MessageBox.Show("Tidak dapat menghapus Bukti Potong" & row.Cells(4).Value.ToString, ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                        ' A failure stops the loop. Rows deleted before it stay deleted, and the
                        ' grid is not reloaded, so it may still show them.
                        Exit Sub
                    End Try
                End If
            Next

            MessageBox.Show("Proses hapus selesai", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            ' Reloading also clears the filter, so after a delete the full list is shown again.
            loadbplist()
        End If

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If dgBp.Rows.Count = 0 Then
            Exit Sub
        Else
            For Each row As DataGridViewRow In dgBp.Rows
                If row.Cells(0).Value = True Then
                    ' V_EDITMODE 1 and the slip number in V_LOADVALUE hand the chosen record to
                    ' the add form.
                    V_EDITMODE = 1
                    V_LOADVALUE = row.Cells(4).Value.ToString
                    Dim F1 As New frmAddBpTidakFinal()
                    F1.MdiParent = frmHome
                    F1.Show()
                    Me.Close()
                    ' Only the first ticked row is edited: closing this form disposes its grid.
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' GLOBALPRINT must be set before frmDockAll opens. This list stays open behind it.
        GLOBALPRINT = "1721-II"
        Dim F1 As New frmDockAll()
        F1.MdiParent = frmHome
        F1.Show()
    End Sub

    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        ' Ticks or unticks every row currently in the grid, which is the filtered set when a
        ' filter is active.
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
