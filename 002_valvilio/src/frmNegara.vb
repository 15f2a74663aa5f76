' Maintains the ref_kodeneg table, whose rows hold a code, a country name and a Y/N P3B flag,
' through a grid and an input panel. Loading fills the grid. New or Edit locks the grid and list
' buttons, unlocks the inputs and sets the shared V_EDITMODE to 0 or 1. Save then inserts or
' updates according to that mode. Cancel or a successful save clears and locks the inputs, and a
' save also reloads the grid. Option Compare Text makes the string comparisons below
' case-insensitive.
Option Compare Text
Imports System.Data.OleDb
Public Class frmNegara

    Private Sub frmKodeNegara_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call loadnegaralist()
    End Sub

    ''' <summary>
    ''' Clears the grid, then adds one grid row per table row, taking columns 0 to 2 by position, so
    ''' the grid follows the table's column order.
    ''' </summary>
    Public Sub loadnegaralist()
        Dim strsql As String
        strsql = "select * from ref_kodeneg"
        dgcountry.Rows.Clear()
        OpenCon()
        Dim cmd As OleDbCommand = New OleDbCommand(strsql, V_CONN)
        Dim datareader As OleDbDataReader
        datareader = cmd.ExecuteReader()
        While datareader.Read()
            dgcountry.Rows.Add(datareader(0).ToString, datareader(1).ToString, datareader(2).ToString)
        End While
        datareader.Close()
    End Sub

    Public Sub enableinput()
        txtkode.Enabled = True
        txtnegara.Enabled = True
        chkP3b.Enabled = True
        btnCancel.Enabled = True
        btnSave.Enabled = True
        txtkode.Focus()
    End Sub

    ''' <summary>
    ''' Besides locking, this empties the fields and unchecks the flag, so the next New starts from
    ''' a blank panel.
    ''' </summary>
    Public Sub disableinput()
        txtkode.Enabled = False
        txtnegara.Enabled = False
        txtkode.Text = ""
        txtnegara.Text = ""
        chkP3b.Enabled = False
        chkP3b.Checked = False
        btnCancel.Enabled = False
        btnSave.Enabled = False
    End Sub

    Public Sub enablelist()
        btnDel.Enabled = True
        btnEdit.Enabled = True
        btnNew.Enabled = True
        dgcountry.Enabled = True
    End Sub

    Public Sub disablelist()
        btnDel.Enabled = False
        btnEdit.Enabled = False
        btnNew.Enabled = False
        dgcountry.Enabled = False
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        disablelist()
        enableinput()
        ' Mode 0 makes btnSave build an INSERT.
        V_EDITMODE = 0
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim strsql As String

        ' With no rows there is no CurrentRow to read the code from.
        If dgcountry.Rows.Count = 0 Then
            Exit Sub
        End If
        strsql = "delete from ref_kodeneg where kode = ?"
        OpenCon()
        Dim cmd As OleDbCommand = New OleDbCommand(strsql, V_CONN)
        ' OleDb binds ? placeholders by position, not by name, so the single value here fills the
        ' only placeholder.
        cmd.Parameters.AddWithValue("@kode", dgcountry.CurrentRow.Cells(0).Value.ToString())
        cmd.ExecuteNonQuery()
        MessageBox.Show("Negara sudah dihapus", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Call loadnegaralist()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Dim strsql As String
        Dim datareader As OleDbDataReader
        If dgcountry.Rows.Count = 0 Then
            Exit Sub
        End If
        Call disablelist()
        Call enableinput()
        strsql = "select * from ref_kodeneg where kode = ?"
        OpenCon()
        Dim cmd As OleDbCommand = New OleDbCommand(strsql, V_CONN)
        cmd.Parameters.AddWithValue("@kode", dgcountry.CurrentRow.Cells(0).Value.ToString())
        datareader = cmd.ExecuteReader()
        datareader.Read()
        txtkode.Text = datareader(0).ToString
        txtnegara.Text = datareader(1).ToString
        ' Because of Option Compare Text, a stored "y" also checks the box.
        If datareader(2).ToString = "Y" Then
            chkP3b.Checked = True
        Else
            chkP3b.Checked = False
        End If
        datareader.Close()
        ' Mode 1 makes btnSave build an UPDATE keyed on the selected grid row.
        V_EDITMODE = 1
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        disableinput()
        enablelist()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim strsql, p3b As String

        If txtnegara.Text = "" Or txtkode.Text = "" Then
            MessageBox.Show("Isian belum lengkap", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

            Exit Sub
        End If
        If chkP3b.Checked = True Then
            p3b = "Y"
        Else
            p3b = "N"
        End If
        strsql = ""
        If V_EDITMODE = 0 Then
            strsql = "insert into ref_kodeneg values (?,?,?)"
        End If
        If V_EDITMODE = 1 Then
            ' Parameters fill the placeholders in order: new code, name, flag, then the old code.
            ' Editing row "ID" to "IDN" runs set kode='IDN' ... where kode='ID'.
            strsql = "update ref_kodeneg set kode=?,negara=?,p3b=? where kode =?"
        End If

        OpenCon()
        Dim cmd As OleDbCommand = New OleDbCommand(strsql, V_CONN)
        cmd.Parameters.AddWithValue("@kode", txtkode.Text)
        cmd.Parameters.AddWithValue("@negara", txtnegara.Text)
        cmd.Parameters.AddWithValue("@p3b", p3b)
        If V_EDITMODE = 1 Then
            ' The grid was disabled at Edit, so CurrentRow is still the row that was loaded into
            ' the inputs.
            cmd.Parameters.AddWithValue("@oldkode", dgcountry.CurrentRow.Cells(0).Value.ToString())
        End If
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Kode yang diisi sudah ada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            txtkode.Focus()
            Exit Sub
        End Try

        If V_EDITMODE = 0 Then
            MessageBox.Show("Negara berhasil ditambahkan", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
        If V_EDITMODE = 1 Then
            MessageBox.Show("Negara berhasil diubah", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
        disableinput()
        enablelist()
        Call loadnegaralist()
    End Sub
End Class
