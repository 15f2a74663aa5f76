Option Compare Text
Imports System.Data.OleDb
Public Class frmTarif17

    Private Sub frmTarif17_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadtarif()
    End Sub

    Sub loadtarif()
        dgtarif.Rows.Clear()
        Call OpenCon()

        ' The bounds are read by position as calculatePs17 reads them: positions 1-4 are the upper
        ' bounds of brackets 1-4, position 0 is not used.
        Dim cmdSELECT As New OleDbCommand("select * from ref_lapisps17", V_CONN)
        Dim odrSELECT As OleDbDataReader
        odrSELECT = cmdSELECT.ExecuteReader()
        odrSELECT.Read()
        For i As Integer = 1 To 4
            dgtarif.Rows.Add(i.ToString, FORMAT_RUPIAH(odrSELECT(i).ToString), "")
        Next
        ' Bracket 5 has no upper bound.
        dgtarif.Rows.Add("5", "-", "")
        dgtarif.Rows(4).Cells(1).ReadOnly = True
        odrSELECT.Close()

        cmdSELECT.CommandText = "select lapis, tarif from ref_tarifpph where pasal='17' order by lapis"
        odrSELECT = cmdSELECT.ExecuteReader()
        While odrSELECT.Read
            dgtarif.Item(2, CInt(odrSELECT(0)) - 1).Value = odrSELECT(1).ToString
        End While
        odrSELECT.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' An empty cell's value is Nothing, or converts to no number, so the catch reloads the
            ' stored values.
            Dim batas(3) As Double
            Dim tarif(4) As Integer
            For i As Integer = 0 To 3
                batas(i) = CDbl(dgtarif.Item(1, i).Value.ToString.Replace(".", ""))
            Next
            For i As Integer = 0 To 4
                tarif(i) = CInt(dgtarif.Item(2, i).Value.ToString)
            Next
            Call OpenCon()

            ' With no WHERE clause, every table row is updated; column l0 is left as it is.
            Dim cmdUPDATE As New OleDbCommand("update ref_lapisps17 set l1=?, l2=?, l3=?, l4=?", V_CONN)
            For i As Integer = 0 To 3
                cmdUPDATE.Parameters.AddWithValue("@l" & (i + 1), batas(i))
            Next
            cmdUPDATE.ExecuteNonQuery()

            For i As Integer = 0 To 4
                cmdUPDATE = New OleDbCommand("update ref_tarifpph set tarif=? where pasal='17' and lapis=?", V_CONN)
                cmdUPDATE.Parameters.AddWithValue("@tarif", tarif(i))
                cmdUPDATE.Parameters.AddWithValue("@lapis", i + 1)
                cmdUPDATE.ExecuteNonQuery()
            Next
        Catch ex As Exception
            MessageBox.Show("Tarif tidak dapat disimpan", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            loadtarif()
            Exit Sub

        End Try
        MessageBox.Show("Tarif berhasil disimpan", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Me.Close()
    End Sub
End Class
