' Lists the dat_1721a1 records that match the current V_CMASA, V_CTAHUN and V_CFIX values in the
' dgBp grid, with totals of jml_8 and jml_20. Users can filter the list, tick rows, delete them or
' pass them to frmAddBpA1. loadbplist and the filter handler build the same query and fill the
' grid the same way; the filter only adds one LIKE condition. Rows are picked through the checkbox
' in column 0, and delete and edit use column 4, which holds nomor_bp, as the key. Option Compare
' Text makes the string comparisons below case-insensitive.
Option Compare Text
Imports System.Data.OleDb

Public Class frmListBpA1

    Private Sub frmListBpA1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When V_EDIT is 0 the form is read-only: insert, delete and edit stay disabled, and only
        ' listing and filtering remain.
        If V_EDIT = 0 Then
            btnInsert.Enabled = False
            btnDelete.Enabled = False
            btnEdit.Enabled = False
        End If

        ' A V_CFIX of 0 is labelled Normal; any other value is shown as its correction number.
        If V_CFIX = 0 Then
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Normal)"
        Else
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Pembetulan ke-" & V_CFIX & ")"
        End If
        lblNpwp.Text = FORMAT_NPWP(V_CNPWP)

        Call loadbplist()
    End Sub

    ''' <summary>
    ''' Reloads the grid with every record for the current V_CMASA, V_CTAHUN and V_CFIX, numbers the
    ''' rows from 1 and recomputes both totals from the rows read.
    ''' </summary>
    Sub loadbplist()
        Dim strSQLs As String
        Dim nCount As Integer
        Dim jmlbruto As Long = 0
        Dim jmlpph As Long = 0
        nCount = 1

        ' Emptying the filter box keeps it in step with an unfiltered list, which is how the
        ' clear-filter button resets the view.
        txtFilterValue.Text = ""

        strSQLs = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_8,jml_20,masa_perolehan1,masa_perolehan2,kode_negara from dat_1721a1" & _
                  " where masa=" & V_CMASA & " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX


        ' Rows are cleared first so that repeated loads replace the list instead of appending to
        ' it.
        dgBp.Rows.Clear()
        OpenCon()

        Dim SqlCmd As New OleDb.OleDbCommand(strSQLs, V_CONN)
        Dim DataReader As OleDb.OleDbDataReader
        DataReader = SqlCmd.ExecuteReader()
        Do While DataReader.Read()
            ' Grid column order is checkbox (unticked), row number, formatted NPWP, nama,
            ' nomor_bp, tanggal_bp, kode_pajak, jml_8, jml_20, the two masa_perolehan values
            ' joined into one cell, then kode_negara.
            dgBp.Rows.Add(0, nCount, FORMAT_NPWP(DataReader(0).ToString()), DataReader(1).ToString(), DataReader(2).ToString(), DataReader(3).ToString(), DataReader(4).ToString(), FORMAT_RUPIAH(DataReader(5).ToString()), FORMAT_RUPIAH(DataReader(6).ToString()), twoDigit(DataReader(7).ToString()) + twoDigit(DataReader(8).ToString()), DataReader(9).ToString())
            ' The column text is converted implicitly to Long before it is added, so the totals
            ' sum the raw values, not the formatted ones.
            jmlbruto += (DataReader(5).ToString())
            jmlpph += (DataReader(6).ToString())
            nCount = nCount + 1
        Loop

        txtJmlBruto.Text = FORMAT_RUPIAH(jmlbruto)
        txtJmlPph.Text = FORMAT_RUPIAH(jmlpph)

        DataReader.Close()
    End Sub

    Private Sub btnClearFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearFilter.Click
        Call loadbplist()
    End Sub

    Private Sub btnExecuteFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExecuteFilter.Click

        Dim strSQLs As String
        Dim nCount As Integer
        Dim jmlbruto As Long = 0
        Dim jmlpph As Long = 0

        ' Because of Option Compare Text, typing "npwp" or "nama" in the combo also passes this
        ' check; any other field text stops the search here.
        If txtFilterValue.Text = "" Or (cmbFilterField.Text <> "Nama" And cmbFilterField.Text <> "NPWP" And cmbFilterField.Text <> "Nomor BP") Then
            MessageBox.Show("Nilai yang dicari belum diisi", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        nCount = 1

        strSQLs = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_8,jml_20,masa_perolehan1,masa_perolehan2,kode_negara from dat_1721a1" & _
                  " where masa=" & V_CMASA & " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX
        If (cmbFilterField.Text = "NPWP") Then
            strSQLs += " and npwp like ?"
        End If
        If (cmbFilterField.Text = "Nama") Then
            strSQLs += " and nama like ?"
        End If
        If (cmbFilterField.Text = "Nomor BP") Then
            strSQLs += " and nomor_bp like ?"
        End If
        dgBp.Rows.Clear()
        OpenCon()

        Dim SqlCmd As New OleDb.OleDbCommand(strSQLs, V_CONN)
        ' OleDb binds parameters by position, so the name is not used. Exactly one placeholder
        ' exists, because the check above guarantees one of the three fields. A value of 123
        ' becomes %123%, a substring match.
        SqlCmd.Parameters.AddWithValue("@nilai", "%" & txtFilterValue.Text & "%")
        Dim DataReader As OleDb.OleDbDataReader
        DataReader = SqlCmd.ExecuteReader()
        Do While DataReader.Read()
            dgBp.Rows.Add(0, nCount, FORMAT_NPWP(DataReader(0).ToString()), DataReader(1).ToString(), DataReader(2).ToString(), DataReader(3).ToString(), DataReader(4).ToString(), FORMAT_RUPIAH(DataReader(5).ToString()), FORMAT_RUPIAH(DataReader(6).ToString()), twoDigit(DataReader(7).ToString()) + twoDigit(DataReader(8).ToString()), DataReader(9).ToString())
            jmlbruto += (DataReader(5).ToString())
            jmlpph += (DataReader(6).ToString())
            nCount = nCount + 1
        Loop
        txtJmlBruto.Text = FORMAT_RUPIAH(jmlbruto)
        txtJmlPph.Text = FORMAT_RUPIAH(jmlpph)

        DataReader.Close()
    End Sub

    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        ' Edit mode 0 is set before frmAddBpA1 is created and shown, and then this list closes
        ' itself.
        V_EDITMODE = 0
        Dim nForm As New frmAddBpA1()
        nForm.MdiParent = frmHome
        nForm.Show()
        Me.Close()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If dgBp.Rows.Count = 0 Then
            Exit Sub
        End If


        Dim vHapus As DialogResult = MessageBox.Show("Apakah Bukti Potong ini akan dihapus?", "Konfirmasi", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        If vHapus = Windows.Forms.DialogResult.No Then Exit Sub

        Dim strSQLs As String

        OpenCon()
        ' Each ticked row is deleted by its nomor_bp, within the current V_CMASA, V_CTAHUN and
        ' V_CFIX.
        For Each row As DataGridViewRow In dgBp.Rows
            If row.Cells(0).Value = True Then
                strSQLs = "delete from dat_1721a1 where masa =" & V_CMASA & " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX & " and nomor_bp = ?"
                Dim SqlCmd As New OleDb.OleDbCommand(strSQLs, V_CONN)
                SqlCmd.Parameters.AddWithValue("@nomor_bp", row.Cells(4).Value.ToString)
                Try
                    SqlCmd.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show("Tidak dapat menghapus Bukti Potong" & row.Cells(4).Value.ToString, ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    ' Rows deleted before the failing row stay deleted, and the grid is not
                    ' reloaded on this path.
                    Exit Sub
                End Try
            End If
        Next

        MessageBox.Show("Proses hapus selesai", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        ' Reloading removes the deleted rows from the grid and recomputes the totals.
        Call loadbplist()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If dgBp.Rows.Count = 0 Then
            Exit Sub
        End If
        For Each row As DataGridViewRow In dgBp.Rows
            If row.Cells(0).Value = True Then
                ' V_EDITMODE 1 and the row's nomor_bp in V_LOADVALUE are both set before
                ' frmAddBpA1 is created.
                V_EDITMODE = 1
                V_LOADVALUE = row.Cells(4).Value.ToString

                Dim nForm As New frmAddBpA1()
                nForm.MdiParent = frmHome
                nForm.Show()
                Me.Close()
                ' Only the first ticked row is edited: closing this form disposes its grid.
                Exit For
            End If
        Next
    End Sub

    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        ' Ticks or unticks the column 0 checkbox of every row to match chkAll.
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
