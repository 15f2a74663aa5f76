Option Compare Text
Imports CrystalDecisions.Shared
''' <summary>
''' Shows the dat_1721vii slip whose number frmCetakBp put in FNOMORBP, filled as its direct print
''' fills it.
''' </summary>
Public Class frmDockFinal

    Private Sub frmDockFinal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim nomorBp As String = FNOMORBP
            Dim pv As New ParameterDiscreteValue
            pv.Value = nomorBp.Substring(4, 2)
            rptBpFinal1.ParameterFields("parNomorBp1").CurrentValues.Add(pv)
            pv.Value = nomorBp.Substring(7, 2)
            rptBpFinal1.ParameterFields("parNomorBp2").CurrentValues.Add(pv)
            pv.Value = nomorBp.Substring(10, 7)
            rptBpFinal1.ParameterFields("parNomorBp3").CurrentValues.Add(pv)

            Dim strSql As String = "select * from dat_1721vii where masa =?" + " and tahun =?" + _
                " and pembetulan =?" + " and nomor_bp =?"

            OpenCon()
            Dim cmd As New OleDb.OleDbCommand(strSql, V_CONN)
            cmd.Parameters.AddWithValue("@masa", V_CMASA)
            cmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
            cmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
            cmd.Parameters.AddWithValue("@nomor_bp", nomorBp)
            Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader()
            If dr.Read Then
                pv.Value = dr(4).ToString.Substring(0, 2) + "." + dr(4).ToString.Substring(2, 3) + "." + dr(4).ToString.Substring(5, 3) + "." + dr(4).ToString.Substring(8, 1)
                rptBpFinal1.ParameterFields("parNpwp").CurrentValues.Add(pv)
                pv.Value = dr(4).ToString.Substring(9, 3)
                rptBpFinal1.ParameterFields("parKpp").CurrentValues.Add(pv)
                pv.Value = dr(4).ToString.Substring(12, 3)
                rptBpFinal1.ParameterFields("parCab").CurrentValues.Add(pv)
                pv.Value = dr(5).ToString
                rptBpFinal1.ParameterFields("parNik").CurrentValues.Add(pv)
                pv.Value = dr(6).ToString
                rptBpFinal1.ParameterFields("parNama").CurrentValues.Add(pv)
                pv.Value = dr(7).ToString
                rptBpFinal1.ParameterFields("parAlamat").CurrentValues.Add(pv)
                pv.Value = dr(8).ToString.Substring(0, 2)
                rptBpFinal1.ParameterFields("parKodeObjekPajak1").CurrentValues.Add(pv)
                pv.Value = dr(8).ToString.Substring(3, 3)
                rptBpFinal1.ParameterFields("parKodeObjekPajak2").CurrentValues.Add(pv)
                pv.Value = dr(8).ToString.Substring(7, 2)
                rptBpFinal1.ParameterFields("parKodeObjekPajak3").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(9).ToString)
                rptBpFinal1.ParameterFields("parBruto").CurrentValues.Add(pv)
                pv.Value = dr(10).ToString
                rptBpFinal1.ParameterFields("parTarif").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(11).ToString)
                rptBpFinal1.ParameterFields("parPph").CurrentValues.Add(pv)
                pv.Value = dr(12).ToString.Substring(0, 2) + "." + dr(12).ToString.Substring(2, 3) + "." + dr(12).ToString.Substring(5, 3) + "." + dr(12).ToString.Substring(8, 1)
                rptBpFinal1.ParameterFields("parPotNpwp").CurrentValues.Add(pv)
                pv.Value = dr(12).ToString.Substring(9, 3)
                rptBpFinal1.ParameterFields("parPotKpp").CurrentValues.Add(pv)
                pv.Value = dr(12).ToString.Substring(12, 3)
                rptBpFinal1.ParameterFields("parPotCab").CurrentValues.Add(pv)
                pv.Value = dr(13).ToString
                rptBpFinal1.ParameterFields("parPotNama").CurrentValues.Add(pv)
                pv.Value = dr(14).ToString.Substring(0, 2)
                rptBpFinal1.ParameterFields("parPotDd").CurrentValues.Add(pv)
                pv.Value = dr(14).ToString.Substring(3, 2)
                rptBpFinal1.ParameterFields("parPotMm").CurrentValues.Add(pv)
                pv.Value = dr(14).ToString.Substring(6, 4)
                rptBpFinal1.ParameterFields("parPotYyyy").CurrentValues.Add(pv)
            End If
            dr.Close()
        Catch
        End Try
    End Sub
End Class
