' Loads the rate reference table into a grid and saves the edited values back. Each database
' record becomes two grid rows, and saving reads those cells by fixed position, so it relies on
' the layout loadtarif builds.
Imports System.data
Imports System.Data.Odbc
Imports System.Data.OleDb
Public Class frmTarifJab

    Private Sub frmTarifjab_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        loadtarif()
    End Sub
    Sub loadtarif()
        Dim sql_select As String
        sql_select = "select * from ref_tarifjab"
        dgjab.Rows.Clear()
        Call OpenCon()

        Dim cmdSELECT As New OleDbCommand(sql_select, V_CONN)
        Dim odrSELECT As OleDbDataReader

        odrSELECT = cmdSELECT.ExecuteReader()

        ' Each record fills two grid rows: fields 0 and 2 go to the "Biaya Jabatan" row, and
        ' fields 1 and 3 go to the "Biaya Pensiun" row.
        While odrSELECT.Read
            dgjab.Rows.Add("Biaya Jabatan", odrSELECT(0).ToString, odrSELECT(2).ToString)
            dgjab.Rows.Add("Biaya Pensiun", odrSELECT(1).ToString, odrSELECT(3).ToString)

        End While
        odrSELECT.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim sql_update As String
            ' Column 1 holds the rate and column 2 the maximum. If the grid has fewer than two
            ' rows, this throws and the error message is shown.
            Dim tarif As String = dgjab.Item(1, 0).Value.ToString
            Dim tarifpen As String = dgjab.Item(1, 1).Value.ToString
            Dim maxi As String = dgjab.Item(2, 0).Value.ToString
            Dim maxpen As String = dgjab.Item(2, 1).Value.ToString
            ' There is no WHERE clause, so every record is updated. OLE DB binds ? by position, so
            ' the parameters must be added in this order.
            sql_update = "update ref_tarifjab set tarif=?, tarifpen=?, maxi=?, maxpen=?"
            dgjab.Rows.Clear()
            Call OpenCon()



            Dim cmdUPDATE As New OleDbCommand(sql_update, V_CONN)
            cmdUPDATE.Parameters.AddWithValue("@tarif", tarif)
            cmdUPDATE.Parameters.AddWithValue("@tarifpen", tarifpen)
            cmdUPDATE.Parameters.AddWithValue("@maxi", maxi)
            cmdUPDATE.Parameters.AddWithValue("@maxpen", maxpen)
            cmdUPDATE.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Referensi biaya tidak dapat disimpan", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ' The grid was cleared before the update, so it is refilled from the table.
            loadtarif()
            Exit Sub

        End Try
        MessageBox.Show("Referensi biaya berhasil disimpan", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Me.Close()
    End Sub
End Class
