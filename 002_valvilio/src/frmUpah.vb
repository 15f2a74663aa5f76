' Maintains the rows of table ref_lapisUpah, each an ID, three amounts and a start and end year,
' through a grid and five input boxes on one form. The form switches between list mode (grid and
' New/Edit/Delete buttons) and input mode (text boxes and Save/Cancel) through the enable and
' disable helpers. New and Edit set the shared V_EDITMODE flag, and Save reads it to choose
' between insert and update. Only the row with the highest ID may be edited, and a new row's start
' year must be later than that row's end year. Every query runs on the shared V_CONN after
' openCon.
Option Compare Text
Imports System.Data.OleDb

Public Class frmUpah

    ''' <summary>
    ''' Puts the form into input mode. Callers pair it with disablelist so that only one mode is
    ''' active at a time.
    ''' </summary>
    Sub enableinput()
        txtLapis1.Enabled = True
        txtLapis2.Enabled = True
        txtLapis3.Enabled = True
        txtawal.Enabled = True
        txtakhir.Enabled = True
        btnCancel.Enabled = True
        btnSave.Enabled = True
        txtLapis1.Focus()
    End Sub

    ''' <summary>
    ''' Clears the boxes as well as locking them, so the next New starts empty. Cancel and Save both
    ''' rely on this.
    ''' </summary>
    Sub disableinput()
        txtLapis1.Enabled = False
        txtLapis2.Enabled = False
        txtLapis3.Enabled = False
        txtawal.Enabled = False
        txtakhir.Enabled = False
        txtLapis1.Text = ""
        txtLapis2.Text = ""
        txtLapis3.Text = ""
        txtawal.Text = ""
        txtakhir.Text = ""
        btnCancel.Enabled = False
        btnSave.Enabled = False
    End Sub

    Sub enablelist()
        btnDel.Enabled = True
        btnEdit.Enabled = True
        btnNew.Enabled = True
        dgptkp.Enabled = True
    End Sub

    ''' <summary>
    ''' Locking the grid keeps CurrentRow fixed while editing, because Save's update takes its ID
    ''' from CurrentRow.
    ''' </summary>
    Sub disablelist()
        btnDel.Enabled = False
        btnEdit.Enabled = False
        btnNew.Enabled = False
        dgptkp.Enabled = False
    End Sub

    Private Sub frmUpah_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        call loadUpahlist()
    End Sub

    ''' <summary>
    ''' Reads columns by position: ID, three amounts, start year, end year. Edit copies grid cells 1
    ''' to 5 back into the boxes in the same order. Only the amounts go through FORMAT_RUPIAH; the
    ''' years are shown raw.
    ''' </summary>
    Sub loadUpahlist()
        Dim SQL As String = "select * from ref_lapisUpah order by ID"
        dgptkp.Rows.Clear()
        openCon()
        Dim cmd As New OleDbCommand(SQL, V_CONN)
        Dim dtra As OleDbDataReader = cmd.ExecuteReader

        While dtra.Read()
            dgptkp.Rows.Add(dtra(0).ToString, FORMAT_RUPIAH(dtra(1).ToString), FORMAT_RUPIAH(dtra(2).ToString), FORMAT_RUPIAH(dtra(3).ToString), dtra(4).ToString, dtra(5).ToString)
        End While
        dtra.Close()
    End Sub

    ''' <summary>
    ''' Mode 0 makes Save insert a new row.
    ''' </summary>
    Private Sub btnNew_Click(sender As System.Object, e As System.EventArgs) Handles btnNew.Click
        Call disablelist()
        Call enableinput()
        V_EDITMODE = 0
    End Sub

    ''' <summary>
    ''' Deletes the row whose ID is in cell 0 of the selected grid row, then reloads the grid.
    ''' Unlike Edit, it is not limited to the last row.
    ''' </summary>
    Private Sub btnDel_Click(sender As System.Object, e As System.EventArgs) Handles btnDel.Click

        If dgptkp.Rows.Count = 0 Then Exit Sub
        Dim SQL As String = "delete from ref_lapisUpah where ID =?"
        call openCon()
        Dim cmd As New OleDbCommand(SQL, V_CONN)
        cmd.Parameters.AddWithValue("?", CInt(dgptkp.CurrentRow.Cells(0).Value.ToString))
        cmd.ExecuteNonQuery()
        MessageBox.Show("Lapis Upah sudah dihapus", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Call loadUpahlist()

    End Sub

    ''' <summary>
    ''' Only the row with the highest ID may be edited. With IDs 1, 2 and 3 stored, selecting ID 2
    ''' shows the error message and selecting ID 3 fills the boxes.
    ''' </summary>
    Private Sub btnEdit_Click(sender As System.Object, e As System.EventArgs) Handles btnEdit.Click
        If dgptkp.Rows.Count = 0 Then Exit Sub
        Dim SQL As String = "select max(ID) from ref_lapisUpah"
        Call openCon()
        Dim cmd As New OleDbCommand(SQL, V_CONN)
        Dim dtra As OleDbDataReader = cmd.ExecuteReader()
        dtra.Read()

        Dim maxid As Integer = CInt(dtra(0).ToString)
        dtra.Close()
        If CInt(dgptkp.CurrentRow.Cells(0).Value.ToString) = maxid Then
            Call disablelist()
            Call enableinput()
            txtLapis1.Text = dgptkp.CurrentRow.Cells(1).Value.ToString
            txtLapis2.Text = dgptkp.CurrentRow.Cells(2).Value.ToString
            txtLapis3.Text = dgptkp.CurrentRow.Cells(3).Value.ToString
            txtawal.Text = dgptkp.CurrentRow.Cells(4).Value.ToString
            txtakhir.Text = dgptkp.CurrentRow.Cells(5).Value.ToString
            ' Mode 1 makes Save update the row whose ID is in the current grid row's first cell.
            V_EDITMODE = 1
        Else
            MessageBox.Show("Untuk menjaga konsistensi data Anda Hanya Boleh mengedit Record Terakhir", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End If

    End Sub

    ''' <summary>
    ''' V_EDITMODE is left as it is here, because the next New or Edit sets it again.
    ''' </summary>
    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click

        Call disableinput()
        Call enablelist()

    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click

        ' All five boxes must hold text. Only then are the CInt and CDec conversions below
        ' attempted.
        If txtLapis1.Text = "" Or txtLapis2.Text = "" Or txtLapis3.Text = "" Or txtawal.Text = "" Or txtakhir.Text = "" Then
            MessageBox.Show("Isian belum lengkap", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' Equal years are allowed. For example, a start of 2020 and an end of 2020 passes, while a
        ' start of 2021 and an end of 2020 is rejected.
        If CInt(txtawal.Text) > CInt(txtakhir.Text) Then
            MessageBox.Show("Tahun Awal Berlaku tidak boleh lebih besar dari Tahun Akhir berlaku", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' The last stored entry is the one with the highest ID. Its end year is the lower limit
        ' for a new entry; with no entry stored there is no limit.
        Dim SQL As String = "select tahun_akhir from ref_lapisUpah where ID=(select max(ID) from ref_lapisUpah)"
        Call openCon()
        Dim cmd As New OleDbCommand(SQL, V_CONN)
        Dim dtra As OleDbDataReader = cmd.ExecuteReader
        Dim SQLsimpan As String = ""
        ' Stays 0 when the table has no rows, so any positive start year passes. The lookup runs
        ' in edit mode too, but its result is only checked for inserts.
        Dim akhirterdaftar As Integer
        If dtra.Read() Then
            akhirterdaftar = CInt(dtra(0).ToString)
        End If
        dtra.Close()

        If V_EDITMODE = 0 Then

            ' The comparison is strict. If the stored end year is 2020, a start of 2021 inserts
            ' and a start of 2020 is rejected.
            If CInt(txtawal.Text) > akhirterdaftar Then
                SQLsimpan = "insert into ref_lapisUpah(lapis1,lapis2,lapis3,tahun_awal,tahun_akhir) values (?,?,?,?,?)"
                Dim cmdinsert As New OleDbCommand(SQLsimpan, V_CONN)
                ' Removes the dot separators that formatting adds, so "1.500.000" becomes 1500000
                ' before CDec.
                cmdinsert.Parameters.AddWithValue("?", CDec(Replace(txtLapis1.Text, ".", "")))
                cmdinsert.Parameters.AddWithValue("?", CDec(Replace(txtLapis2.Text, ".", "")))
                cmdinsert.Parameters.AddWithValue("?", CDec(Replace(txtLapis3.Text, ".", "")))
                cmdinsert.Parameters.AddWithValue("?", CInt(txtawal.Text))
                cmdinsert.Parameters.AddWithValue("?", CInt(txtakhir.Text))
                cmdinsert.ExecuteNonQuery()

                MessageBox.Show("Lapis Tarif Upah berhasil ditambahkan", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            Else
                MessageBox.Show("Tahun Awal harus lebih besar dari tahun akhir tersimpan", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            End If

        Else
            ' OleDb binds "?" parameters by position, so the order of the AddWithValue calls must
            ' match the order of the placeholders. Edits skip the start-year check that inserts
            ' use.
            SQLsimpan = "update ref_lapisUpah set lapis1=?,lapis2=?,lapis3=?,tahun_awal=?,tahun_akhir=? where ID =?"
            Dim cmdupdate As New OleDbCommand(SQLsimpan, V_CONN)
            cmdupdate.Parameters.AddWithValue("?", CDec(Replace(txtLapis1.Text, ".", "")))
            cmdupdate.Parameters.AddWithValue("?", CDec(Replace(txtLapis2.Text, ".", "")))
            cmdupdate.Parameters.AddWithValue("?", CDec(Replace(txtLapis3.Text, ".", "")))
            cmdupdate.Parameters.AddWithValue("?", CInt(txtawal.Text))
            cmdupdate.Parameters.AddWithValue("?", CInt(txtakhir.Text))
            cmdupdate.Parameters.AddWithValue("?", CInt(dgptkp.CurrentRow.Cells(0).Value.ToString))
            cmdupdate.ExecuteNonQuery()

            MessageBox.Show("Lapis Tarif Upah berhasil diubah", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

        End If

        ' Also runs after the rejected-insert message, so a rejected entry clears the boxes and
        ' returns the form to list mode.
        Call disableinput()
        Call enablelist()
        Call loadUpahlist()
    End Sub

    ''' <summary>
    ''' Formats the amount when focus leaves the box. Save strips the dots again before storing the
    ''' value.
    ''' </summary>
    Private Sub txtLapis1_Leave(sender As Object, e As System.EventArgs) Handles txtLapis1.Leave
        txtLapis1.Text = FORMAT_RUPIAH(txtLapis1.Text)
    End Sub

    ''' <summary>
    ''' Removes every character that is not a digit or a dot. String.Replace drops all copies of a
    ''' bad character at once. selDiff is 1 whenever anything was removed, so the caret moves back
    ''' one place. For example, typing "a" after "12" leaves selStart 3, the text becomes "12" and
    ''' the caret goes to 2. Assigning Text fires this handler again, and that pass finds nothing to
    ''' remove.
    ''' </summary>
    Private Sub txtLapis1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLapis1.TextChanged
        Dim ST As String = txtLapis1.Text
        Dim ch As String

        Dim selStart As Integer = txtLapis1.SelectionStart
        Dim selDiff As Integer

        Dim rupiah As String = "1234567890."

        For i As Integer = 0 To txtLapis1.Text.Length - 1
            ch = txtLapis1.Text.Substring(i, 1)

            If Not rupiah.Contains(ch) Then
                ST = ST.Replace(ch, String.Empty)
                selDiff = 1
            End If
        Next

        txtLapis1.Text = ST
        txtLapis1.Select(selStart - selDiff, 0)

    End Sub

    ''' <summary>
    ''' Same formatting on leave as txtLapis1.
    ''' </summary>
    Private Sub txtLapis3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLapis3.Leave
        txtLapis3.Text = FORMAT_RUPIAH(txtLapis3.Text)
    End Sub

    ''' <summary>
    ''' Same character filter and caret adjustment as txtLapis1_TextChanged, applied to txtLapis3.
    ''' </summary>
    Private Sub txtLapis3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLapis3.TextChanged
        Dim ST As String = txtLapis3.Text
        Dim ch As String

        Dim selStart As Integer = txtLapis3.SelectionStart
        Dim selDiff As Integer

        Dim rupiah As String = "1234567890."

        For i As Integer = 0 To txtLapis3.Text.Length - 1
            ch = txtLapis3.Text.Substring(i, 1)

            If Not rupiah.Contains(ch) Then
                ST = ST.Replace(ch, String.Empty)
                selDiff = 1
            End If
        Next

        txtLapis3.Text = ST
        txtLapis3.Select(selStart - selDiff, 0)
    End Sub

    ''' <summary>
    ''' Same formatting on leave as txtLapis1.
    ''' </summary>
    Private Sub txtLapis2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLapis2.Leave
        txtLapis2.Text = FORMAT_RUPIAH(txtLapis2.Text)
    End Sub

    ''' <summary>
    ''' Same character filter and caret adjustment as txtLapis1_TextChanged, applied to txtLapis2.
    ''' </summary>
    Private Sub txtLapis2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLapis2.TextChanged
        Dim ST As String = txtLapis2.Text
        Dim ch As String

        Dim selStart As Integer = txtLapis2.SelectionStart
        Dim selDiff As Integer

        Dim rupiah As String = "1234567890."

        For i As Integer = 0 To txtLapis2.Text.Length - 1
            ch = txtLapis2.Text.Substring(i, 1)

            If Not rupiah.Contains(ch) Then
                ST = ST.Replace(ch, String.Empty)
                selDiff = 1
            End If
        Next

        txtLapis2.Text = ST
        txtLapis2.Select(selStart - selDiff, 0)

    End Sub

End Class
