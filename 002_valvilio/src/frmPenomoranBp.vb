Option Compare Text
Imports System.Data.OleDb
Public Class frmPenomoranBp

    ''' <summary>
    ''' Loading fills the grid from the stored numbering before the user edits anything.
    ''' </summary>
    Private Sub frmPenomoranBp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadnomor()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid with one row per ref_nomorbp record, sorted by jenis. The save handler's
    ''' catch block also calls it to undo bad edits.
    ''' </summary>
    Sub loadnomor()
        ' Clearing first stops a reload, such as the one after a failed save, from adding the rows
        ' a second time.
        dgnomor.Rows.Clear()
        Call OpenCon()

        Dim cmdSELECT As New OleDbCommand("select * from ref_nomorbp order by jenis", V_CONN)
        Dim odrSELECT As OleDbDataReader
        odrSELECT = cmdSELECT.ExecuteReader()

        ' Read by position as getNomorBpHead and getNomorBp read them: jenis, prefix, next number.
        While odrSELECT.Read
            dgnomor.Rows.Add(odrSELECT(0).ToString, odrSELECT(1).ToString, odrSELECT(2).ToString)
        End While
        ' The reader is closed so that later commands on the shared V_CONN can run.
        odrSELECT.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' An empty cell's value is Nothing, or gives no prefix or no number, so the catch reloads
            ' the stored values.
            Dim kode(dgnomor.Rows.Count - 1) As String
            Dim nomor(dgnomor.Rows.Count - 1) As Integer
            ' Every row is read and converted before anything is written, so a bad cell stops the
            ' save before any update runs. For example, "0012" is stored as 12.
            For i As Integer = 0 To dgnomor.Rows.Count - 1
                kode(i) = dgnomor.Item(1, i).Value.ToString
                If kode(i) = "" Then Throw New FormatException
                nomor(i) = CInt(dgnomor.Item(2, i).Value.ToString)
            Next
            Call OpenCon()

            For i As Integer = 0 To dgnomor.Rows.Count - 1
                ' OleDb matches parameters to the "?" marks by the order they are added, not by
                ' name. That order must stay kode, nomor, jenis.
                Dim cmdUPDATE As New OleDbCommand("update ref_nomorbp set kode=?, nomor=? where jenis=?", V_CONN)
                cmdUPDATE.Parameters.AddWithValue("@kode", kode(i))
                cmdUPDATE.Parameters.AddWithValue("@nomor", nomor(i))
                cmdUPDATE.Parameters.AddWithValue("@jenis", dgnomor.Item(0, i).Value.ToString)
                cmdUPDATE.ExecuteNonQuery()
            Next
        Catch ex As Exception
            MessageBox.Show("Penomoran BP tidak dapat disimpan", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ' Reloading puts the stored values back into the grid, and the form stays open.
            loadnomor()
            Exit Sub

        End Try
        MessageBox.Show("Penomoran BP berhasil disimpan", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        ' The form closes only after every row has been written.
        Me.Close()
    End Sub
End Class
