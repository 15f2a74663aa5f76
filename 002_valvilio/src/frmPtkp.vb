' Maintains the ref_ptkp table, where each PTKP amount and plus amount is tied to a year range
' from awal to akhir, through a grid and four input boxes. The load handler, and each completed
' delete or save, refills the grid through loadPTKPlist. New and Edit lock the list, unlock the
' inputs and set V_EDITMODE to 0 or 1. Save reads that flag to choose between insert and update,
' and Cancel or a finished save swaps the controls back. Rows are keyed by the awal value held in
' grid column 2, and Save rejects year ranges that overlap stored ones.
Option Compare Text

Imports System.Data.OleDb

Public Class frmPtkp

    ''' <summary>
    ''' Puts the form into input mode. New and Edit call it together with disablelist, so the list
    ''' and the input boxes are not active at the same time.
    ''' </summary>
    Sub enableinput()
        txtptkp.Enabled = True
        txtplus.Enabled = True
        txtawal.Enabled = True
        txtakhir.Enabled = True
        btnCancel.Enabled = True
        btnSave.Enabled = True
        txtptkp.Focus()
    End Sub

    ''' <summary>
    ''' Clears the four boxes as well as locking them, so the next New starts from empty input.
    ''' </summary>
    Sub disableinput()
        txtptkp.Enabled = False
        txtplus.Enabled = False
        txtawal.Enabled = False
        txtakhir.Enabled = False
        txtptkp.Text = ""
        txtplus.Text = ""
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

    Sub disablelist()
        btnDel.Enabled = False
        btnEdit.Enabled = False
        btnNew.Enabled = False
        dgptkp.Enabled = False
    End Sub

    Private Sub frmPtkp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadPTKPlist()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch: it clears the rows, then adds one row per record in the
    ''' column order ptkp, plus, awal, akhir. The two amounts go through FORMAT_RUPIAH and the years
    ''' are shown as stored.
    ''' </summary>
    Sub loadPTKPlist()
        Dim T_SQL As String

        T_SQL = "select * from ref_ptkp"
        dgptkp.Rows.Clear()

        OpenCon()

        Dim V_READER As OleDbDataReader
        Dim V_CMD As New OleDbCommand(T_SQL, V_CONN)

        V_READER = V_CMD.ExecuteReader
        While V_READER.Read

            dgptkp.Rows.Add(FORMAT_RUPIAH(V_READER.Item(0).ToString), FORMAT_RUPIAH(V_READER.Item(1).ToString), _
                            V_READER.Item(2).ToString, V_READER.Item(3).ToString)
        End While

        V_READER.Close()

    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        disablelist()
        enableinput()
        V_EDITMODE = 0
    End Sub

    ''' <summary>
    ''' An empty grid has no CurrentRow to read a key from, so the handler returns early.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If dgptkp.Rows.Count = 0 Then
            Exit Sub
        End If

        Dim T_SQL As String

        ' OLE DB binds the ? placeholder by position and ignores the parameter name. The delete
        ' matches on start year alone, so it removes every record with that awal.
        T_SQL = "delete from ref_ptkp where awal = ?"
        OpenCon()

        Dim V_CMD As New OleDbCommand(T_SQL, V_CONN)
        ' Column 2 of the current row holds awal as text; CInt turns it back into the integer key.
        V_CMD.Parameters.AddWithValue("@awal", CInt(dgptkp.CurrentRow.Cells(2).Value.ToString))
        V_CMD.ExecuteNonQuery()
        MessageBox.Show("PTKP sudah dihapus", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

        loadPTKPlist()

    End Sub

    ''' <summary>
    ''' Reloads the selected record from the table by its awal, rather than copying the grid cells,
    ''' and formats the amounts the same way the grid does.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If dgptkp.Rows.Count = 0 Then
            Exit Sub
        End If

        disablelist()
        enableinput()

        Dim T_SQL As String
        T_SQL = "select * from ref_ptkp where awal = ?"

        OpenCon()
        Dim V_CMD As OleDbCommand = New OleDbCommand(T_SQL, V_CONN)
        V_CMD.Parameters.AddWithValue("@awal", CInt(dgptkp.CurrentRow.Cells(2).Value.ToString))
        Dim V_READER As OleDbDataReader
        V_READER = V_CMD.ExecuteReader

        V_READER.Read()
        txtptkp.Text = FORMAT_RUPIAH(V_READER.Item(0).ToString)
        txtplus.Text = FORMAT_RUPIAH(V_READER.Item(1).ToString)
        txtawal.Text = V_READER.Item(2).ToString
        txtakhir.Text = V_READER.Item(3).ToString
        V_READER.Close()

        ' Save checks this flag to issue an UPDATE keyed on the current row's awal.
        V_EDITMODE = 1

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        disableinput()
        enablelist()
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim T_SQL As String
        Dim maxyear As Integer

        ' In add mode, the lower limit is the latest end year of all periods. In edit mode, only
        ' periods ending before the edited row's start count, so the row's own range does not
        ' block itself.
        T_SQL = "select max(akhir) from ref_ptkp"
        If V_EDITMODE = 1 Then
            T_SQL = "select max(akhir) from ref_ptkp where akhir< ?"
        End If

        OpenCon()
        Dim V_CMD As OleDbCommand
        Dim V_READER As OleDbDataReader
        V_CMD = New OleDbCommand(T_SQL, V_CONN)
        If V_EDITMODE = 1 Then
            ' Binds the edited row's start year. For stored 2012–2015, 2016–2020 and 2021–2025,
            ' editing 2016–2020 gives maxyear 2015 here and minyear 2021 below.
            V_CMD.Parameters.AddWithValue("@awal", CInt(dgptkp.CurrentRow.Cells(2).Value.ToString))
        End If
        V_READER = V_CMD.ExecuteReader

        V_READER.Read()
        ' MAX over no matching rows returns NULL, which is mapped to 0 so that any start year
        ' passes.
        If IsDBNull(V_READER.Item(0)) Then
            maxyear = 0
        Else
            maxyear = V_READER.Item(0).ToString             ' ambil akhir periode terakhir
        End If
        V_READER.Close()
        Dim minyear As Integer = 0
        If V_EDITMODE = 1 Then
            ' Only CommandText changes, so the @awal parameter bound above stays and is reused to
            ' find the next period's start. minyear stays 0 when no period follows, which turns
            ' off the upper check below.
            V_CMD.CommandText = "select min(awal) from ref_ptkp where awal> ?"
            V_READER = V_CMD.ExecuteReader
            V_READER.Read()
            If Not IsDBNull(V_READER.Item(0)) Then
                minyear = V_READER.Item(0).ToString
            End If
            V_READER.Close()
        End If

        ' ====================== validasi ada atau tidaknya input ====================================
        If txtptkp.Text = "" Or txtplus.Text = "" Or _
            txtawal.Text = "" Or txtakhir.Text = "" Then
            MessageBox.Show("Isian belum lengkap", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        '==================================         VALIDASI SELEKSI INTERVAL PERIODE =======================================================   
        If CInt(txtawal.Text) > CInt(txtakhir.Text) Then
            ' Equal start and end years pass this check, so a one-year period is accepted.
            MessageBox.Show("Ada kesalahan dalam pengisian masa berlaku PTKP ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' A start year must lie after the limit found above. When adding to stored 2012–2015 and
        ' 2016–2020, the start must be 2021 or later. On an empty table the limit is 0, so any
        ' year passes. An edited row's end year must lie before the next period's start.
        If CInt(txtawal.Text) <= maxyear Or (minyear > 0 And CInt(txtakhir.Text) >= minyear) Then
            MessageBox.Show("Masa berlaku PTKP sudah ada ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        '=================================================================================================================================

        T_SQL = ""
        ' Both statements bind the same four values first. The update adds a fifth, the old start
        ' year, as its key, which lets awal itself be changed.
        If V_EDITMODE = 0 Then      ' tambah
            T_SQL = "insert into ref_ptkp values (?,?,?,?)"

        End If

        If V_EDITMODE = 1 Then      ' edit
            T_SQL = "update ref_ptkp set ptkp=?,plus=?,awal=?,akhir=? where awal =?"
        End If

        Dim V_CMD2 As OleDbCommand
        V_CMD2 = New OleDbCommand(T_SQL, V_CONN)
        ' Dots are stripped before conversion, so "54.000.000" becomes 54000000.
        V_CMD2.Parameters.AddWithValue("@ptkp", CDbl(Replace(txtptkp.Text, ".", "")))
        V_CMD2.Parameters.AddWithValue("@plus", CDbl(Replace(txtplus.Text, ".", "")))
        V_CMD2.Parameters.AddWithValue("@awal", CInt(txtawal.Text))
        V_CMD2.Parameters.AddWithValue("@akhir", CInt(txtakhir.Text))
        If V_EDITMODE = 1 Then
            ' The old key is read again from the grid's current row, the row that was selected
            ' when Edit loaded the inputs.
            V_CMD2.Parameters.AddWithValue("@awallama", CInt(dgptkp.CurrentRow.Cells(2).Value.ToString))
        End If
        V_CMD2.ExecuteNonQuery()

        If V_EDITMODE = 0 Then
            MessageBox.Show("PTKP berhasil ditambahkan", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
        If V_EDITMODE = 1 Then
            MessageBox.Show("PTKP berhasil diubah", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If

        ' Returns to list mode and reloads the grid so that it shows the stored values.
        disableinput()
        enablelist()
        loadPTKPlist()
    End Sub


    ''' <summary>
    ''' Reformats the amount when the box loses focus, so it looks like the grid; Save strips the
    ''' dots again before storing.
    ''' </summary>
    Private Sub txtptkp_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtptkp.Leave
        txtptkp.Text = FORMAT_RUPIAH(txtptkp.Text)
    End Sub

    ''' <summary>
    ''' Removes any character other than digits and dots as the user types. Each offending character
    ''' is removed wherever it occurs, and the caret moves back one place if anything was removed.
    ''' For example, typing "12a3" with the caret after "a" (position 3) leaves "123" with the caret
    ''' at 2. Assigning Text raises this event again, but that second pass finds nothing to remove.
    ''' </summary>
    Private Sub txtptkp_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtptkp.TextChanged
        Dim tS As String
        Dim thisChar As String
        Dim caretPos As Integer
        Dim charAccept As String
        Dim selLength As Integer

        tS = txtptkp.Text()
        caretPos = txtptkp.SelectionStart
        selLength = 0

        charAccept = "1234567890."
        For i As Integer = 0 To txtptkp.Text.Length - 1
            thisChar = txtptkp.Text.Substring(i, 1)
            If Not charAccept.Contains(thisChar) Then
                tS = tS.Replace(thisChar, String.Empty)
                selLength = 1
            End If
        Next
        txtptkp.Text = tS
        txtptkp.Select(caretPos - selLength, 0)
    End Sub

    ''' <summary>
    ''' Same reformatting on focus loss as txtptkp_Leave, applied to the plus amount.
    ''' </summary>
    Private Sub txtplus_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtplus.Leave
        txtplus.Text = FORMAT_RUPIAH(txtplus.Text)
    End Sub

    ''' <summary>
    ''' Same character filter and caret adjustment as txtptkp_TextChanged, applied to the plus box.
    ''' </summary>
    Private Sub txtplus_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtplus.TextChanged

        Dim tS As String
        Dim thisChar As String
        Dim caretPos As Integer
        Dim charAccept As String
        Dim selLength As Integer

        tS = txtplus.Text()
        caretPos = txtplus.SelectionStart
        selLength = 0

        charAccept = "1234567890."
        For i As Integer = 0 To txtplus.Text.Length - 1
            thisChar = txtplus.Text.Substring(i, 1)
            If Not charAccept.Contains(thisChar) Then
                tS = tS.Replace(thisChar, String.Empty)
                selLength = 1
            End If
        Next
        txtplus.Text = tS
        txtplus.Select(caretPos - selLength, 0)
    End Sub
End Class
