' Lists the withholding detail rows and Part B header figures for the period chosen in the shared
' globals V_CMASA, V_CTAHUN and V_CFIX, and lets the user filter, delete, edit, add and print
' them. Every query filters on those three globals as masa, tahun and pembetulan, so each action
' works on the same period. loadbplist fills the grid and totals, and the delete and save handlers
' call it again to refresh. Insert and edit pass their choice through shared globals to
' frmAddDaftarPotong and then close this form. Option Compare Text makes the string equality tests
' here, such as the filter field names, case-insensitive.
Option Compare Text

Imports System.Data.OleDb
Imports System.Math

Public Class frmDaftarPotong

    Private Sub frmDaftarPotong_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When V_EDIT is 0 the form is view-only: the buttons that change data and the two
        ' editable header boxes are disabled.
        If (V_EDIT = 0) Then
            Me.btnInsert.Enabled = False
            Me.btnDelete.Enabled = False
            Me.btnEdit.Enabled = False
            Me.btnSave.Enabled = False

            Me.txtJmlBruto2.Enabled = False
            Me.txtJmlPeg.Enabled = False
        End If

        ' A pembetulan of 0 is labelled Normal; any other value is shown as a correction number,
        ' so 2 gives the suffix (Pembetulan ke-2).
        If (V_CFIX = 0) Then
            Me.lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Normal)"
        Else
            Me.lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Pembetulan ke-" & V_CFIX & ")"
        End If

        Me.lblNpwp.Text = FORMAT_NPWP(V_CNPWP)

        loadbplist()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the detail table, totals gross and tax across those rows, then loads
    ''' the header figures and the grand totals. Any active filter is dropped because the filter
    ''' text is cleared first.
    ''' </summary>
    Public Sub loadbplist()
        Dim i As Integer
        Dim xBruto As Long = 0
        Dim xPPH As Long = 0

        i = 1

        Me.txtFilterValue.Text = ""

        Dim xquery As String = "select npwp,nama,kode_pajak,jml_bruto,jml_pph,kode_negara from dat_1721i_detail" _
                        & " where masa=" & V_CMASA & " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX

        Me.dgBp.Rows.Clear()

        OpenCon()

        Dim xcmd As New OleDbCommand(xquery, V_CONN)
        Dim xrd As OleDbDataReader
        xrd = xcmd.ExecuteReader

        While xrd.Read
            ' Column 0 is the tick box, added unticked, and column 1 is a running row number that
            ' starts at 1. Delete and edit later read the NPWP and name from columns 2 and 3.
            Me.dgBp.Rows.Add(0, i, FORMAT_NPWP(xrd(0).ToString), xrd(1).ToString, xrd(2).ToString, FORMAT_RUPIAH(xrd(3).ToString), FORMAT_RUPIAH(xrd(4).ToString), xrd(5).ToString)
            ' The column text is converted to a number implicitly before it is added to the Long
            ' total.
            xBruto = xBruto + xrd(3).ToString()
            xPPH = xPPH + xrd(4).ToString()
            i = i + 1
        End While
        Me.txtJmlBruto.Text = FORMAT_RUPIAH(xBruto)
        Me.txtJmlPph.Text = FORMAT_RUPIAH(xPPH)

        ' The first reader must be closed before the same command is run again for the header
        ' query.
        xrd.Close()

        xquery = "select jumlah_b, bruto_b, pen_jumlah_b, pen_bruto_b from dat_1721i_header" _
                 & " where masa=" & V_CMASA & " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX

        xcmd.CommandText = xquery
        xrd = xcmd.ExecuteReader

        If xrd.Read Then
            Me.txtJmlPeg.Text = FORMAT_RUPIAH(xrd(0).ToString())
            Me.txtJmlBruto2.Text = FORMAT_RUPIAH(xrd(1).ToString())
            Me.txtJmlPen.Text = FORMAT_RUPIAH(xrd(2).ToString())
            Me.txtJmlBrutoPen.Text = FORMAT_RUPIAH(xrd(3).ToString())

            ' Long plus String is numeric addition in VB, so a detail gross of 1000 with bruto_b
            ' 500 and pen_bruto_b 200 gives 1700. The tax total comes from the detail rows only.
            Me.txtTotBruto.Text = FORMAT_RUPIAH(xBruto + xrd(1).ToString() + xrd(3).ToString())
            Me.txtTotPph.Text = FORMAT_RUPIAH(xPPH)
        Else
            Me.txtJmlPeg.Text = "0"
            Me.txtJmlBruto2.Text = "0"
            Me.txtJmlPen.Text = "0"
            Me.txtJmlBrutoPen.Text = "0"

            Me.txtTotBruto.Text = "0"
            Me.txtTotPph.Text = "0"

        End If

        xrd.Close()

        Me.txtJmlPeg.Focus()
    End Sub


    Private Sub btnClearFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearFilter.Click
        loadbplist()
    End Sub

    Private Sub btnExecuteFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExecuteFilter.Click

        ' Runs only when a value is entered and the field is Nama or NPWP. Any other field name
        ' gets the same missing-value message.
        If Me.txtFilterValue.Text = "" Or (Not Me.cmbFilterField.Text = "Nama" And Not Me.cmbFilterField.Text = "NPWP") Then
            MessageBox.Show("Nilai yang dicari belum diisi", "Error", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error, _
                            MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        Dim i As Integer
        Dim xBruto As Long = 0
        Dim xPPH As Long = 0

        i = 1

        Dim xquery As String = "select npwp,nama,kode_pajak,jml_bruto,jml_pph,kode_negara from dat_1721i_detail" _
                        & " where masa=" & V_CMASA & " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX
        If Me.cmbFilterField.Text = "NPWP" Then
            ' Single quotes are doubled so the value stays inside the SQL literal. The % on both
            ' sides matches the value anywhere in the column.
            xquery = xquery & " and npwp like '%" & Replace(Me.txtFilterValue.Text, "'", "''") & "%'"
        End If
        If Me.cmbFilterField.Text = "Nama" Then
            xquery = xquery & " and nama like '%" & Replace(Me.txtFilterValue.Text, "'", "''") & "%'"
        End If

        ' Only the grid and the detail totals change; the header and grand-total boxes keep the
        ' values from the last full load.
        Me.dgBp.Rows.Clear()

        OpenCon()

        Dim xcmd As New OleDbCommand(xquery, V_CONN)
        Dim xrd As OleDbDataReader
        xrd = xcmd.ExecuteReader

        While xrd.Read
            Me.dgBp.Rows.Add(0, i, FORMAT_NPWP(xrd(0).ToString), xrd(1).ToString, xrd(2).ToString, FORMAT_RUPIAH(xrd(3).ToString), FORMAT_RUPIAH(xrd(4).ToString), xrd(5).ToString)
            xBruto = xBruto + xrd(3).ToString()
            xPPH = xPPH + xrd(4).ToString()
            i = i + 1
        End While
        Me.txtJmlBruto.Text = FORMAT_RUPIAH(xBruto)
        Me.txtJmlPph.Text = FORMAT_RUPIAH(xPPH)

        xrd.Close()
    End Sub

    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        V_EDITMODE = 0
        Dim newfrm As New frmAddDaftarPotong
        newfrm.MdiParent = frmHome
        newfrm.Show()
        Me.Close()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If Me.dgBp.Rows.Count = 0 Then Exit Sub

        Dim result As Integer = MessageBox.Show("Apakah Pemotongan ini akan dihapus?", "Konfirmasi", _
                                                MessageBoxButtons.YesNo, MessageBoxIcon.Information, _
                                                MessageBoxDefaultButton.Button1)
        If result = DialogResult.No Then
            Exit Sub
        End If

        OpenCon()

        Dim xquery As String

        ' Each ticked row is deleted by period plus NPWP and name. Dots and dashes are stripped
        ' from the displayed NPWP so it matches the unformatted value stored in the table.
        For Each xrow As DataGridViewRow In Me.dgBp.Rows
            If xrow.Cells(0).Value = True Then
                xquery = "delete from dat_1721i_detail" _
                & " where masa =" & V_CMASA & " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX _
                & " and npwp =? and nama=?"

                Dim cmd As New OleDbCommand(xquery, V_CONN)
                cmd.Parameters.AddWithValue("@npwp", xrow.Cells(2).Value.ToString().Replace(".", "").Replace("-", ""))
                cmd.Parameters.AddWithValue("@nama", xrow.Cells(3).Value.ToString())

                Try
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show("Tidak dapat menghapus Pemotongan" & xrow.Cells(2).Value.ToString(), ex.Message, _
                                MessageBoxButtons.OK, MessageBoxIcon.Error, _
                                MessageBoxDefaultButton.Button1)
                    ' On a failure the loop stops and the list is not reloaded. Rows deleted
                    ' before the failure stay deleted.
                    Exit Sub
                End Try
            End If
        Next

        MessageBox.Show("Proses hapus selesai", "Konfirmasi", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information, _
                            MessageBoxDefaultButton.Button1)
        loadbplist()

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If Me.dgBp.Rows.Count = 0 Then Exit Sub

        For Each xrow As DataGridViewRow In Me.dgBp.Rows
            If xrow.Cells(0).Value = True Then
                ' V_EDITMODE 1 together with V_LOADVALUE (bare NPWP) and V_LOADVALUE2 (name) tells
                ' the new form which record to load. btnInsert sets mode 0 instead.
                V_EDITMODE = 1
                V_LOADVALUE = xrow.Cells(2).Value.ToString().Replace(".", "").Replace("-", "")
                V_LOADVALUE2 = xrow.Cells(3).Value.ToString()

                Dim newfrm As New frmAddDaftarPotong
                newfrm.MdiParent = frmHome
                newfrm.Show()
                Me.Close()
                ' Only the first ticked row is edited: closing this form disposes its grid.
                Exit For
            End If
        Next
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' Saving stops only when all four boxes are empty. Any single empty box is saved as 0.
        If Me.txtJmlPeg.Text = "" And Me.txtJmlBruto2.Text = "" And Me.txtJmlPen.Text = "" And Me.txtJmlBrutoPen.Text = "" Then Exit Sub

        Dim xPeg As Long = 0
        Dim xBruto2 As Long = 0
        Dim xPensiun As Long = 0
        Dim xBrutoPen As Long = 0

        ' Dots are stripped before the implicit conversion to Long, so "1.250.000" becomes
        ' 1250000.
        If Me.txtJmlPeg.Text <> "" Then xPeg = Replace(Me.txtJmlPeg.Text, ".", "")
        If Me.txtJmlBruto2.Text <> "" Then xBruto2 = Replace(Me.txtJmlBruto2.Text, ".", "")
        If Me.txtJmlPen.Text <> "" Then xPensiun = Replace(Me.txtJmlPen.Text, ".", "")
        If Me.txtJmlBrutoPen.Text <> "" Then xBrutoPen = Replace(Me.txtJmlBrutoPen.Text, ".", "")

        Dim xquery As String

        xquery = "select jumlah_b, bruto_b from dat_1721i_header" _
                 & " where masa=" & V_CMASA & " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX

        OpenCon()

        Dim xcmd As New OleDbCommand(xquery, V_CONN)
        Dim xrd As OleDbDataReader
        xrd = xcmd.ExecuteReader

        ' An existing header row for the period is updated; otherwise a new row is inserted.
        If xrd.Read Then
            xquery = "update dat_1721i_header set jumlah_b =" & xPeg & ",bruto_b=" & xBruto2 & ",pen_jumlah_b=" & xPensiun & ",pen_bruto_b=" & xBrutoPen _
                    & " where masa=" & V_CMASA & " and tahun =" & V_CTAHUN & " and pembetulan =" & V_CFIX
        Else
            ' The insert lists no columns, so values go in table column order: period keys first,
            ' then the four Part B figures.
            xquery = "insert into dat_1721i_header values (" & V_CMASA & "," & V_CTAHUN & "," & V_CFIX _
            & "," & xPeg & "," & xBruto2 & "," & xPensiun & "," & xBrutoPen & ")"
        End If
        xrd.Close()

        xcmd.CommandText = xquery

        Try
            xcmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Tidak dapat menyimpan Bagian B", ex.Message, _
                        MessageBoxButtons.OK, MessageBoxIcon.Error, _
                        MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try

        MessageBox.Show("Bagian B berhasil disimpan", "Konfirmasi", _
                        MessageBoxButtons.OK, MessageBoxIcon.Information, _
                        MessageBoxDefaultButton.Button1)

        loadbplist()
    End Sub

    ''' <summary>
    ''' Strips every character that is not a digit or a dot. Setting Text raises this event again,
    ''' but the second pass finds nothing to remove. When anything was removed, the caret moves back
    ''' one place, so typing "12a" with the caret at 3 leaves "12" with the caret at 2.
    ''' </summary>
    Private Sub txtJmlPeg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtJmlPeg.TextChanged
        Dim s As String = Me.txtJmlPeg.Text
        Dim x As String
        Dim SelectionStart As Integer = Me.txtJmlPeg.SelectionStart
        Dim isDeleted As Integer
        'valid text
        Dim ValidText As String = "1234567890."
        For i As Integer = 0 To Me.txtJmlPeg.Text.Length - 1
            x = Me.txtJmlPeg.Text.Substring(i, 1)
            If ValidText.Contains(x) = False Then
                s = s.Replace(x, String.Empty)
                isDeleted = 1
            End If
        Next

        Me.txtJmlPeg.Text = s
        Me.txtJmlPeg.Select(SelectionStart - isDeleted, 0)
    End Sub
    ''' <summary>
    ''' Same digit-and-dot filter as txtJmlPeg, applied to the Part B gross box.
    ''' </summary>
    Private Sub txtJmlBruto2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtJmlBruto2.TextChanged
        Dim s As String = Me.txtJmlBruto2.Text
        Dim x As String
        Dim SelectionStart As Integer = Me.txtJmlBruto2.SelectionStart
        Dim isDeleted As Integer
        'valid text
        Dim ValidText As String = "1234567890."
        For i As Integer = 0 To Me.txtJmlBruto2.Text.Length - 1
            x = Me.txtJmlBruto2.Text.Substring(i, 1)
            If ValidText.Contains(x) = False Then
                s = s.Replace(x, String.Empty)
                isDeleted = 1
            End If
        Next

        Me.txtJmlBruto2.Text = s
        Me.txtJmlBruto2.Select(SelectionStart - isDeleted, 0)
    End Sub

    ''' <summary>
    ''' Reformats the typed number when focus leaves the box. btnSave strips the dots again before
    ''' saving.
    ''' </summary>
    Private Sub txtJmlPeg_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtJmlPeg.Leave
        Me.txtJmlPeg.Text = FORMAT_RUPIAH(Me.txtJmlPeg.Text)
    End Sub
    Private Sub txtJmlBruto2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtJmlBruto2.Leave
        Me.txtJmlBruto2.Text = FORMAT_RUPIAH(Me.txtJmlBruto2.Text)
    End Sub

    Private Sub btnCetak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCetak.Click
        ' GLOBALPRINT is set before frmDockAll is created, so the print form is opened with the
        ' "1721-I" value already in place.
        GLOBALPRINT = "1721-I"
        Dim xForm1 As New frmDockAll
        xForm1.MdiParent = frmHome
        xForm1.Show()
    End Sub


    ''' <summary>
    ''' Ticks or clears column 0 on every row currently in the grid, including rows shown by a
    ''' filter. Delete and edit act on those ticks.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkAll.CheckedChanged
        If Me.chkAll.Checked Then
            For Each row As DataGridViewRow In Me.dgBp.Rows
                row.Cells(0).Value = True
            Next
        Else
            For Each row As DataGridViewRow In Me.dgBp.Rows
                row.Cells(0).Value = False
            Next
        End If
    End Sub
End Class
