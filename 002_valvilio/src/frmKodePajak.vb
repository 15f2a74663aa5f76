Option Compare Text
Imports System.Data.OleDb
''' <summary>
''' Keeps the list of Kode Objek Pajak in ref_kodeobj, each code with its jenis. It switches between
''' list mode and entry mode as the other code lists do, checks the code shape before saving, and
''' filters what can be typed into the code box.
''' </summary>
Public Class frmKodePajak

    Private Sub frmKodePajak_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call loadKodelist()

    End Sub
    ''' <summary>
    ''' Clears the grid, then refills it with kode and jenis sorted by kode, so a reload never
    ''' doubles the rows.
    ''' </summary>
    Sub loadKodelist()
        Dim V_SQL As String
        V_SQL = "select kode,jenis from ref_kodeobj order by kode"
        dgkode.Rows.Clear()
        Call OpenCon()
        Dim Cmd1 As New OleDbCommand(V_SQL, V_CONN)
        Dim reader As OleDbDataReader
        reader = Cmd1.ExecuteReader
        While reader.Read
            dgkode.Rows.Add(New Object() {reader(0).ToString, reader(1).ToString})
        End While
        reader.Close()
    End Sub

    ''' <summary>
    ''' Entry mode is always paired with disablelist, so the grid row that gives the old code stays
    ''' put during an edit.
    ''' </summary>
    Sub enableinput()

        txtkode.Enabled = True
        txtjenis.Enabled = True

        btnCancel.Enabled = True
        btnSave.Enabled = True

        txtkode.Focus()

    End Sub
    ''' <summary>
    ''' Empties both boxes, so the next Tambah starts blank.
    ''' </summary>
    Sub disableinput()

        txtkode.Enabled = False
        txtjenis.Enabled = False

        txtkode.Text = ""
        txtjenis.Text = ""

        btnCancel.Enabled = False
        btnSave.Enabled = False

    End Sub
    Sub enablelist()

        btnDel.Enabled = True
        btnEdit.Enabled = True
        btnNew.Enabled = True
        dgkode.Enabled = True

    End Sub
    Sub disablelist()

        btnDel.Enabled = False
        btnEdit.Enabled = False
        btnNew.Enabled = False
        dgkode.Enabled = False

    End Sub
    ''' <summary>
    ''' V_EDITMODE 0 makes the next Save an insert.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click

        Call disablelist()
        Call enableinput()
        V_EDITMODE = 0

    End Sub

    ''' <summary>
    ''' With no rows there is no current row to take the code from, so the click does nothing.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click

        If dgkode.Rows.Count = 0 Then Exit Sub
        Dim V_SQL As String
        V_SQL = "delete from ref_kodeobj where kode = ?"

        Call OpenCon()

        Dim Cmd1 As New OleDbCommand(V_SQL, V_CONN)
        Cmd1.Parameters.AddWithValue("@kode", dgkode.CurrentRow.Cells(0).Value.ToString)
        Cmd1.ExecuteNonQuery()

        MessageBox.Show("Kode Objek Pajak sudah dihapus", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Call loadKodelist()

    End Sub

    ''' <summary>
    ''' Reads the row again by the code in the grid, then sets V_EDITMODE to 1 so that Save runs the
    ''' update.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        If dgkode.Rows.Count = 0 Then Exit Sub
        Call disablelist()
        Call enableinput()
        Dim V_SQL As String
        V_SQL = "select kode,jenis from ref_kodeobj where kode = ?"
        Call OpenCon()
        Dim Cmd1 As New OleDbCommand(V_SQL, V_CONN)
        Cmd1.Parameters.AddWithValue("@kode", dgkode.CurrentRow.Cells(0).Value.ToString)
        Dim reader As OleDbDataReader
        reader = Cmd1.ExecuteReader
        reader.Read()
        txtkode.Text = reader(0).ToString
        txtjenis.Text = reader(1).ToString
        reader.Close()
        V_EDITMODE = 1

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Call disableinput()
        Call enablelist()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click


        ' Two nested checks come first: both boxes must be filled, then the code must have its
        ' shape. Nothing is written unless both checks pass.
        If txtkode.Text = "" Or txtjenis.Text = "" Then
            MessageBox.Show("Isian belum lengkap", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

        Else
            ' The reports cut the code at 0-1, 3-5 and 7-8, so it is kept in the shape NN-NNN-NN.
            If txtkode.TextLength <> 9 Or Mid(txtkode.Text, 3, 1) <> "-" Or Mid(txtkode.Text, 7, 1) <> "-" Or txtkode.Text.Replace("-", "").Length <> 7 Then
                ' Worked cases: "21-100-01" passes all four tests. "21-10-001" has a digit at
                ' position 7 and fails. "21-100--1" passes the length and dash tests, but without
                ' dashes it has 6 characters, so only the last test rejects it.
                MessageBox.Show("Kode Objek Pajak harus berformat NN-NNN-NN", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

            Else
                Dim V_SQL As String = ""

                If V_EDITMODE = 0 Then
                    V_SQL = "insert into ref_kodeobj (kode,jenis) values (?,?)"

                End If
                If V_EDITMODE = 1 Then
                    V_SQL = "update ref_kodeobj set kode=?,jenis=? where kode =?"

                End If

                Call OpenCon()

                ' The ? markers bind by position, so the values go in the order kode and jenis,
                ' with the old code last for an update.
                Dim Cmd1 As New OleDbCommand(V_SQL, V_CONN)
                Cmd1.Parameters.AddWithValue("@kode", txtkode.Text)
                Cmd1.Parameters.AddWithValue("@jenis", txtjenis.Text)
                If V_EDITMODE = 1 Then
                    ' The old code comes from the grid's current row, which stays disabled while
                    ' editing.
                    Cmd1.Parameters.AddWithValue("@kodelama", dgkode.CurrentRow.Cells(0).Value.ToString)
                End If
                ' Any failure is shown as a duplicate code, and the form stays in entry mode so
                ' the code can be corrected and saved again.
                Try
                    Cmd1.ExecuteNonQuery()

                Catch ex As Exception
                    MessageBox.Show("Kode yang diisi sudah ada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    txtkode.Focus()
                    Exit Sub

                End Try

                If V_EDITMODE = 0 Then

                    MessageBox.Show("Kode Objek Pajak berhasil ditambahkan", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                End If

                If V_EDITMODE = 1 Then

                    MessageBox.Show("Kode Objek Pajak berhasil diubah", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                End If

                ' Only after a successful write does the form leave entry mode and reload the
                ' list.
                Call disableinput()
                Call enablelist()
                Call loadKodelist()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs on every change, including text set by code. Writing Text back fires the handler again,
    ''' and that second pass finds nothing to remove.
    ''' </summary>
    Private Sub txtkode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtkode.TextChanged

        Dim b As String
        Dim avalid As String = txtkode.Text
        Dim currentpos As Integer = txtkode.SelectionStart
        Dim skip As Integer
        ' Digits and the dashes of NN-NNN-NN.
        Dim valid As String = "1234567890-"

        For i As Integer = 0 To txtkode.Text.Length - 1
            b = txtkode.Text.Substring(i, 1)
            If valid.Contains(b) = False Then
                avalid = avalid.Replace(b, String.Empty)
                skip = 1
            End If
        Next
        txtkode.Text = avalid
        ' The caret moves back by skip, which is at most 1. Typing "a" after "21" gives
        ' SelectionStart 3 and skip 1, so the caret returns to 2. When text is set by code, the
        ' caret sits at 0, giving 0 - 1 = -1, so the caret is left where it is.
        If currentpos - skip > -1 Then
            txtkode.Select(currentpos - skip, 0)
        End If

    End Sub
End Class
