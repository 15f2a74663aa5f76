' Edits the ref_kpp table (kode, nama, alamat) through a grid and three text boxes. The grid lists
' every row except kode '000'. New and Edit lock the list, unlock the inputs and set the shared
' V_EDITMODE to 0 or 1. Save reads V_EDITMODE to choose between an insert and an update, then
' relocks the inputs and reloads the grid, while Cancel only relocks. Delete works directly on the
' grid's current row. Option Compare Text makes the `=` string tests below case-insensitive.
Option Compare Text
Imports System.Data.OleDb
Public Class frmKpp

    Private Sub frmKPP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call loadKPPlist()

    End Sub
    ''' <summary>
    ''' Rebuilds the grid from scratch by clearing its rows first, so repeated calls from Load,
    ''' Delete and Save never duplicate rows.
    ''' </summary>
    Sub loadKPPlist()
        Dim V_SQL As String
        V_SQL = "select * from ref_kpp where kode <> '000' order by kode"
        dgkpp.Rows.Clear()
        Call OpenCon()
        Dim Cmd1 As New OleDbCommand(V_SQL, V_CONN)
        Dim reader As OleDbDataReader
        reader = Cmd1.ExecuteReader
        While reader.Read
            ' Reader columns are taken by position, so the grid shows column 0 as kode, 1 as nama
            ' and 2 as alamat, in the table's own column order.
            dgkpp.Rows.Add(New Object() {reader(0).ToString, reader(1).ToString, reader(2).ToString})
        End While
        reader.Close()
    End Sub

    Sub enableinput()

        txtkode.Enabled = True
        txtalamat.Enabled = True
        txtnama.Enabled = True

        btnCancel.Enabled = True
        btnSave.Enabled = True

        txtkode.Focus()

    End Sub
    ''' <summary>
    ''' Besides locking the inputs, this empties them, so the next New starts blank.
    ''' </summary>
    Sub disableinput()

        txtkode.Enabled = False
        txtalamat.Enabled = False
        txtnama.Enabled = False

        txtkode.Text = ""
        txtalamat.Text = ""
        txtnama.Text = ""

        btnCancel.Enabled = False
        btnSave.Enabled = False

    End Sub
    Sub enablelist()

        btnDel.Enabled = True
        btnEdit.Enabled = True
        btnNew.Enabled = True
        dgkpp.Enabled = True

    End Sub
    ''' <summary>
    ''' Disabling the grid keeps its current row fixed while editing, because Save later reads the
    ''' old kode from that row.
    ''' </summary>
    Sub disablelist()

        btnDel.Enabled = False
        btnEdit.Enabled = False
        btnNew.Enabled = False
        dgkpp.Enabled = False

    End Sub
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click

        Call disablelist()
        Call enableinput()
        ' 0 tells btnSave to insert, and btnEdit sets 1 for an update.
        V_EDITMODE = 0

    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click

        If dgkpp.Rows.Count = 0 Then Exit Sub
        Dim V_SQL As String
        V_SQL = "delete from ref_kpp where kode = ?"

        Call OpenCon()

        Dim Cmd1 As New OleDbCommand(V_SQL, V_CONN)
        ' The key comes from column 0 of the highlighted grid row.
        Cmd1.Parameters.AddWithValue("@kode", dgkpp.CurrentRow.Cells(0).Value.ToString)
        Cmd1.ExecuteNonQuery()

        MessageBox.Show("KPP sudah dihapus", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Call loadKPPlist()

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        If dgkpp.Rows.Count = 0 Then Exit Sub
        Call disablelist()
        Call enableinput()
        Dim V_SQL As String
        V_SQL = "select * from ref_kpp where kode = ?"
        Call OpenCon()
        Dim Cmd1 As New OleDbCommand(V_SQL, V_CONN)
        Cmd1.Parameters.AddWithValue("@kode", dgkpp.CurrentRow.Cells(0).Value.ToString)
        Dim reader As OleDbDataReader
        reader = Cmd1.ExecuteReader
        ' Only the first matching row is read; the text boxes are filled in the same column order
        ' the grid uses.
        reader.Read()
        txtkode.Text = reader(0).ToString
        txtnama.Text = reader(1).ToString
        txtalamat.Text = reader(2).ToString
        reader.Close()
        V_EDITMODE = 1

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Call disableinput()
        Call enablelist()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click


        ' All three fields are required before any database call is made.
        If txtalamat.Text = "" Or txtkode.Text = "" Or txtnama.Text = "" Then
            MessageBox.Show("Isian belum lengkap", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

        Else
            ' The kode box accepts only digits, so this caps the code at three digits, for example
            ' "123" passes and "1234" is rejected.
            If txtkode.TextLength > 3 Then
                MessageBox.Show("Kode KPP tidak boleh lebih dari 3 digit", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

            Else
                Dim V_SQL As String = ""

                If V_EDITMODE = 0 Then
                    V_SQL = "insert into ref_kpp values (?,?,?)"

                End If
                If V_EDITMODE = 1 Then
                    V_SQL = "update ref_kpp set kode=?,nama=?,alamat=? where kode =?"

                End If

                Call OpenCon()

                Dim Cmd1 As New OleDbCommand(V_SQL, V_CONN)
                ' OleDb binds `?` markers by position, not by name, so the order of these
                ' AddWithValue calls must match the SQL.
                If V_EDITMODE = 0 Then
                    Cmd1.Parameters.AddWithValue("@kode", txtkode.Text)
                    Cmd1.Parameters.AddWithValue("@nama", txtnama.Text)
                    Cmd1.Parameters.AddWithValue("@alamat", txtalamat.Text)
                End If
                If V_EDITMODE = 1 Then
                    Cmd1.Parameters.AddWithValue("@kode", txtkode.Text)
                    Cmd1.Parameters.AddWithValue("@nama", txtnama.Text)
                    Cmd1.Parameters.AddWithValue("@alamat", txtalamat.Text)
                    ' The fourth parameter fills the WHERE `?` with the kode shown in the grid,
                    ' which lets the update also change the key itself.
                    Cmd1.Parameters.AddWithValue("@kodelama", dgkpp.CurrentRow.Cells(0).Value.ToString)
                End If
                ' Any failure is reported as a duplicate code, and the early Exit Sub leaves the
                ' inputs open so the user can correct the code.
                Try
                    Cmd1.ExecuteNonQuery()

                Catch ex As Exception
                    MessageBox.Show("Kode yang diisi sudah ada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    txtkode.Focus()
                    Exit Sub

                End Try

                If V_EDITMODE = 0 Then

                    MessageBox.Show("KPP berhasil ditambahkan", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                End If

                If V_EDITMODE = 1 Then

                    MessageBox.Show("KPP berhasil diubah", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

                End If

                Call disableinput()
                Call enablelist()
                Call loadKPPlist()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Strips every non-digit character as it is typed. For example, typing "a" after "12" leaves
    ''' the caret at 3, removes "a", sets the text back to "12" and moves the caret to 2.
    ''' </summary>
    Private Sub txtkode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtkode.TextChanged

        Dim b As String
        Dim avalid As String = txtkode.Text
        Dim currentpos As Integer = txtkode.SelectionStart
        Dim skip As Integer
        Dim valid As String = "1234567890"

        For i As Integer = 0 To txtkode.Text.Length - 1
            b = txtkode.Text.Substring(i, 1)
            If valid.Contains(b) = False Then
                avalid = avalid.Replace(b, String.Empty)
                ' skip stays 1 however many characters were removed, so the caret moves back by
                ' only one position.
                skip = 1
            End If
        Next
        ' Setting Text raises this handler again, but that second pass finds only digits and
        ' changes nothing.
        txtkode.Text = avalid
        txtkode.Select(currentpos - skip, 0)

    End Sub
End Class
