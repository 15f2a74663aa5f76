' Fills the Crystal report rptBpTidakFinal1 for one 1721-VI slip. The slip number in TFNOMORBP is
' cut into three parameters. The dat_1721vi row of the open SPT with that number is then read, and
' each of its columns is cut, formatted or turned into a mark and added to its report parameter.
' One ParameterDiscreteValue is reused, with its Value set before each Add. Any exception ends the
' load with no message.
Option Compare Text
Imports CrystalDecisions.Shared
''' <summary>
''' Shows the dat_1721vi slip whose number frmCetakBp put in TFNOMORBP, filled as its direct print
''' fills it.
''' </summary>
Public Class frmDockTidakFinal

    Private Sub frmDockTidakFinal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The number needs at least 17 characters; with fewer, Substring throws and the empty
            ' Catch ends the load before the table is read.
            Dim nomorBp As String = TFNOMORBP
            Dim pv As New ParameterDiscreteValue
            ' The parts are taken by 0-based position: characters 4–5, 7–8 and 10–16. Characters
            ' 0–3, 6 and 9 are not passed.
            pv.Value = nomorBp.Substring(4, 2)
            rptBpTidakFinal1.ParameterFields("parNomorBp1").CurrentValues.Add(pv)
            pv.Value = nomorBp.Substring(7, 2)
            rptBpTidakFinal1.ParameterFields("parNomorBp2").CurrentValues.Add(pv)
            pv.Value = nomorBp.Substring(10, 7)
            rptBpTidakFinal1.ParameterFields("parNomorBp3").CurrentValues.Add(pv)

            ' OleDb binds ? placeholders by order, not by name, so the four AddWithValue calls
            ' must stay in the order masa, tahun, pembetulan, nomor_bp.
            Dim strSql As String = "select * from dat_1721vi where masa =?" + " and tahun =?" + _
                " and pembetulan =?" + " and nomor_bp =?"

            OpenCon()
            Dim cmd As New OleDb.OleDbCommand(strSql, V_CONN)
            cmd.Parameters.AddWithValue("@masa", V_CMASA)
            cmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
            cmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
            cmd.Parameters.AddWithValue("@nomor_bp", nomorBp)
            Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader()
            ' Only the first matching row is used; with no row, only the three slip number
            ' parameters have values.
            If dr.Read Then
                pv.Value = dr(4).ToString.Substring(0, 2) + "." + dr(4).ToString.Substring(2, 3) + "." + dr(4).ToString.Substring(5, 3) + "." + dr(4).ToString.Substring(8, 1)
                rptBpTidakFinal1.ParameterFields("parNpwp9").CurrentValues.Add(pv)
                pv.Value = dr(4).ToString.Substring(9, 3)
                rptBpTidakFinal1.ParameterFields("parNpwpKpp").CurrentValues.Add(pv)
                pv.Value = dr(4).ToString.Substring(12, 3)
                rptBpTidakFinal1.ParameterFields("parNpwpCab").CurrentValues.Add(pv)
                pv.Value = dr(6).ToString
                rptBpTidakFinal1.ParameterFields("parNama").CurrentValues.Add(pv)
                pv.Value = dr(5).ToString
                rptBpTidakFinal1.ParameterFields("parNik").CurrentValues.Add(pv)
                pv.Value = dr(7).ToString
                rptBpTidakFinal1.ParameterFields("parAlamat").CurrentValues.Add(pv)
                ' Y becomes an X mark and any other value leaves the box blank; under Option
                ' Compare Text a lowercase y matches too.
                If dr(8).ToString = "Y" Then
                    pv.Value = "X"
                Else
                    pv.Value = ""
                End If
                rptBpTidakFinal1.ParameterFields("parWpln").CurrentValues.Add(pv)
                pv.Value = dr(9).ToString
                rptBpTidakFinal1.ParameterFields("parKodeNegara").CurrentValues.Add(pv)
                ' The tax code is read in the 21-100-01 layout, giving 21, 100 and 01 and skipping
                ' the dashes at positions 2 and 6.
                pv.Value = dr(10).ToString.Substring(0, 2)
                rptBpTidakFinal1.ParameterFields("parKodeObjek1").CurrentValues.Add(pv)
                pv.Value = dr(10).ToString.Substring(3, 3)
                rptBpTidakFinal1.ParameterFields("parKodeObjek2").CurrentValues.Add(pv)
                pv.Value = dr(10).ToString.Substring(7, 2)
                rptBpTidakFinal1.ParameterFields("parKodeObjek3").CurrentValues.Add(pv)
                ' Only bruto, DPP and PPh go through FORMAT_RUPIAH; the other columns are passed
                ' as their raw text.
                pv.Value = FORMAT_RUPIAH(dr(11).ToString)
                rptBpTidakFinal1.ParameterFields("parBruto").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(12).ToString)
                rptBpTidakFinal1.ParameterFields("parDpp").CurrentValues.Add(pv)
                If dr(13).ToString = "Y" Then
                    pv.Value = "X"
                Else
                    pv.Value = ""
                End If
                rptBpTidakFinal1.ParameterFields("parNonNpwp").CurrentValues.Add(pv)
                pv.Value = dr(14).ToString
                rptBpTidakFinal1.ParameterFields("parTarif").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(15).ToString)
                rptBpTidakFinal1.ParameterFields("parPph").CurrentValues.Add(pv)
                pv.Value = dr(16).ToString.Substring(0, 2) + "." + dr(16).ToString.Substring(2, 3) + "." + dr(16).ToString.Substring(5, 3) + "." + dr(16).ToString.Substring(8, 1)
                rptBpTidakFinal1.ParameterFields("parPotNpwp").CurrentValues.Add(pv)
                pv.Value = dr(16).ToString.Substring(9, 3)
                rptBpTidakFinal1.ParameterFields("parPotKpp").CurrentValues.Add(pv)
                pv.Value = dr(16).ToString.Substring(12, 3)
                rptBpTidakFinal1.ParameterFields("parPotCab").CurrentValues.Add(pv)
                pv.Value = dr(17).ToString
                rptBpTidakFinal1.ParameterFields("parPotNama").CurrentValues.Add(pv)
                ' Column 18 is read as dd?MM?yyyy text: characters 0–1, 3–4 and 6–9 give day,
                ' month and year, whatever the separators are.
                pv.Value = dr(18).ToString.Substring(0, 2)
                rptBpTidakFinal1.ParameterFields("parPotDd").CurrentValues.Add(pv)
                pv.Value = dr(18).ToString.Substring(3, 2)
                rptBpTidakFinal1.ParameterFields("parPotMm").CurrentValues.Add(pv)
                pv.Value = dr(18).ToString.Substring(6, 4)
                rptBpTidakFinal1.ParameterFields("parPotYyyy").CurrentValues.Add(pv)
            End If
            dr.Close()
        Catch
        End Try
    End Sub
End Class
