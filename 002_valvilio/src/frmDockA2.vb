' When the form loads, it fills the parameters of the embedded Crystal report from three sources:
' fixed slices of the shared number A2NOMORBP, the first row of dat_profile, and the dat_1721a2
' row that matches the shared period, year and correction values plus that number. One
' ParameterDiscreteValue is given a new value before each Add. One command object runs both
' queries. Option Compare Text makes every string equality test below case-insensitive, so "m"
' matches "M".
Option Compare Text
Imports CrystalDecisions.Shared
Public Class frmDockA2

    ''' <summary>
    ''' Everything runs inside one Try. A failure at any step, such as a short string, a missing
    ''' column or a database error, stops the filling at that point. Parameters already added keep
    ''' their values and the rest stay unset, and the error is shown in a message box.
    ''' </summary>
    Private Sub frmDockA2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The three slices need at least 17 characters. They take positions 4-5, 7-8 and
            ' 10-16, and the characters at 0-3, 6 and 9 are skipped. A shorter string throws
            ' ArgumentOutOfRangeException, which is caught below.
            Dim nomorBp As String = A2NOMORBP
            Dim pv As New ParameterDiscreteValue
            pv.Value = nomorBp.Substring(4, 2)
            rptBpA21.ParameterFields("parNomorBp1").CurrentValues.Add(pv)
            pv.Value = nomorBp.Substring(7, 2)
            rptBpA21.ParameterFields("parNomorBp2").CurrentValues.Add(pv)
            pv.Value = nomorBp.Substring(10, 7)
            rptBpA21.ParameterFields("parNomorBp3").CurrentValues.Add(pv)
            ' OpenCon is called before the command is built on V_CONN.
            OpenCon()
            Dim strSql As String = "select * from dat_profile"
            Dim cmd As New OleDb.OleDbCommand(strSql, V_CONN)
            Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader
            ' Only the first profile row is used. The result of Read is not checked, so an empty
            ' table makes dr(0) throw, and the catch block handles it.
            dr.Read()
            pv.Value = dr(0).ToString
            rptBpA21.ParameterFields("parPotNpwp").CurrentValues.Add(pv)
            pv.Value = dr(1).ToString
            rptBpA21.ParameterFields("parPotKpp").CurrentValues.Add(pv)
            pv.Value = dr(2).ToString
            rptBpA21.ParameterFields("parPotCab").CurrentValues.Add(pv)
            pv.Value = dr(3).ToString
            rptBpA21.ParameterFields("parPotNama").CurrentValues.Add(pv)
            ' The reader must be closed before the same command runs again, because an OleDb
            ' connection serves one open reader at a time.
            dr.Close()
            ' OleDb uses positional "?" placeholders, so the four AddWithValue calls must stay in
            ' the same order as the columns in the WHERE clause.
            strSql = "select * from dat_1721a2 where masa =? and tahun =? and pembetulan =? and nomor_bp =?"
            cmd.CommandText = strSql
            cmd.Parameters.AddWithValue("?", V_CMASA)
            cmd.Parameters.AddWithValue("?", V_CTAHUN)
            cmd.Parameters.AddWithValue("?", V_CFIX)
            cmd.Parameters.AddWithValue("?", nomorBp)
            dr = cmd.ExecuteReader
            ' If no row matches, every parameter from here on is left unset and no error is
            ' raised.
            If dr.Read Then
                pv.Value = twoDigit(dr(4).ToString)
                rptBpA21.ParameterFields("parMasa1").CurrentValues.Add(pv)
                pv.Value = twoDigit(dr(5).ToString)
                rptBpA21.ParameterFields("parMasa2").CurrentValues.Add(pv)
                pv.Value = dr(6).ToString.Substring(0, 2) & "." & dr(6).ToString.Substring(2, 3) & "." & dr(6).ToString.Substring(5, 3) & "." & dr(6).ToString.Substring(8, 1)
                rptBpA21.ParameterFields("parNpwp").CurrentValues.Add(pv)
                pv.Value = dr(6).ToString.Substring(9, 3)
                rptBpA21.ParameterFields("parKpp").CurrentValues.Add(pv)
                pv.Value = dr(6).ToString.Substring(12, 3)
                rptBpA21.ParameterFields("parCab").CurrentValues.Add(pv)
                pv.Value = dr(7).ToString
                rptBpA21.ParameterFields("parNip").CurrentValues.Add(pv)
                pv.Value = dr(8).ToString
                rptBpA21.ParameterFields("parNama").CurrentValues.Add(pv)
                pv.Value = dr(9).ToString
                rptBpA21.ParameterFields("parPangkat").CurrentValues.Add(pv)
                pv.Value = dr(10).ToString
                rptBpA21.ParameterFields("parGol").CurrentValues.Add(pv)
                pv.Value = dr(11).ToString
                rptBpA21.ParameterFields("parAlamat").CurrentValues.Add(pv)
                ' Column 12 drives two checkbox parameters. "M" marks the first and "F" marks the
                ' second. Any other value leaves both blank.
                If dr(12).ToString = "M" Then
                    pv.Value = "X"
                Else
                    pv.Value = ""
                End If
                rptBpA21.ParameterFields("parPria").CurrentValues.Add(pv)
                If dr(12).ToString = "F" Then
                    pv.Value = "X"
                Else
                    pv.Value = ""
                End If
                rptBpA21.ParameterFields("parWanita").CurrentValues.Add(pv)
                pv.Value = dr(13).ToString
                rptBpA21.ParameterFields("parNik").CurrentValues.Add(pv)
                ' Column 14 decides which of three parameters gets the text of column 15. The
                ' values are "K", "TK" and "HB", and the other two parameters are set to blank. An
                ' unmatched value blanks all three.
                If dr(14).ToString = "K" Then
                    pv.Value = dr(15).ToString
                Else
                    pv.Value = ""
                End If
                rptBpA21.ParameterFields("parKawin").CurrentValues.Add(pv)
                If dr(14).ToString = "TK" Then
                    pv.Value = dr(15).ToString
                Else
                    pv.Value = ""
                End If
                rptBpA21.ParameterFields("parTidakKawin").CurrentValues.Add(pv)
                If dr(14).ToString = "HB" Then
                    pv.Value = dr(15).ToString
                Else
                    pv.Value = ""
                End If
                rptBpA21.ParameterFields("parHb").CurrentValues.Add(pv)
                pv.Value = dr(16).ToString
                rptBpA21.ParameterFields("parJabatan").CurrentValues.Add(pv)
                ' Only the two exact codes mark a box. Any other code in column 17 leaves both
                ' boxes empty.
                If dr(17).ToString = "21-100-01" Then
                    pv.Value = "X"
                Else
                    pv.Value = ""
                End If
                rptBpA21.ParameterFields("parKodePajak1").CurrentValues.Add(pv)
                If dr(17).ToString = "21-100-02" Then
                    pv.Value = "X"
                Else
                    pv.Value = ""
                End If
                rptBpA21.ParameterFields("parKodePajak2").CurrentValues.Add(pv)
                ' Columns 18 through 42 map in order to parB1 through parB23, then parB23a and
                ' parB23b. Each value passes through FORMAT_RUPIAH as text. Inserting a column
                ' would shift every later mapping.
                pv.Value = FORMAT_RUPIAH(dr(18).ToString)
                rptBpA21.ParameterFields("parB1").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(19).ToString)
                rptBpA21.ParameterFields("parB2").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(20).ToString)
                rptBpA21.ParameterFields("parB3").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(21).ToString)
                rptBpA21.ParameterFields("parB4").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(22).ToString)
                rptBpA21.ParameterFields("parB5").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(23).ToString)
                rptBpA21.ParameterFields("parB6").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(24).ToString)
                rptBpA21.ParameterFields("parB7").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(25).ToString)
                rptBpA21.ParameterFields("parB8").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(26).ToString)
                rptBpA21.ParameterFields("parB9").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(27).ToString)
                rptBpA21.ParameterFields("parB10").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(28).ToString)
                rptBpA21.ParameterFields("parB11").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(29).ToString)
                rptBpA21.ParameterFields("parB12").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(30).ToString)
                rptBpA21.ParameterFields("parB13").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(31).ToString)
                rptBpA21.ParameterFields("parB14").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(32).ToString)
                rptBpA21.ParameterFields("parB15").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(33).ToString)
                rptBpA21.ParameterFields("parB16").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(34).ToString)
                rptBpA21.ParameterFields("parB17").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(35).ToString)
                rptBpA21.ParameterFields("parB18").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(36).ToString)
                rptBpA21.ParameterFields("parB19").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(37).ToString)
                rptBpA21.ParameterFields("parB20").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(38).ToString)
                rptBpA21.ParameterFields("parB21").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(39).ToString)
                rptBpA21.ParameterFields("parB22").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(40).ToString)
                rptBpA21.ParameterFields("parB23").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(41).ToString)
                rptBpA21.ParameterFields("parB23a").CurrentValues.Add(pv)
                pv.Value = FORMAT_RUPIAH(dr(42).ToString)
                rptBpA21.ParameterFields("parB23b").CurrentValues.Add(pv)
                ' Column 43 is compared with four fixed phrases, so at most one of parC1 to parC4
                ' is marked. Any other text leaves all four blank.
                If dr(43).ToString = "Pegawai Dipindahkan" Then
                    pv.Value = "X"
                Else
                    pv.Value = ""
                End If
                rptBpA21.ParameterFields("parC1").CurrentValues.Add(pv)
                If dr(43).ToString = "Pegawai Pindahan" Then
                    pv.Value = "X"
                Else
                    pv.Value = ""
                End If
                rptBpA21.ParameterFields("parC2").CurrentValues.Add(pv)
                If dr(43).ToString = "Pegawai Baru" Then
                    pv.Value = "X"
                Else
                    pv.Value = ""
                End If
                rptBpA21.ParameterFields("parC3").CurrentValues.Add(pv)
                If dr(43).ToString = "Pegawai Pensiun" Then
                    pv.Value = "X"
                Else
                    pv.Value = ""
                End If
                rptBpA21.ParameterFields("parC4").CurrentValues.Add(pv)
                ' The signer's number in column 44 is sliced exactly like column 6 and needs at
                ' least 15 characters.
                pv.Value = dr(44).ToString.Substring(0, 2) & "." & dr(44).ToString.Substring(2, 3) & "." & dr(44).ToString.Substring(5, 3) & "." & dr(44).ToString.Substring(8, 1)
                rptBpA21.ParameterFields("parTtdNpwp").CurrentValues.Add(pv)
                pv.Value = dr(44).ToString.Substring(9, 3)
                rptBpA21.ParameterFields("parTtdKpp").CurrentValues.Add(pv)
                pv.Value = dr(44).ToString.Substring(12, 3)
                rptBpA21.ParameterFields("parTtdCab").CurrentValues.Add(pv)
                pv.Value = dr(45).ToString
                rptBpA21.ParameterFields("parTtdNama").CurrentValues.Add(pv)
                ' The signer's NIP comes from column 48, while columns 46 and 47 fill the
                ' parameters after it. The column order here is deliberately out of sequence.
                pv.Value = dr(48).ToString
                rptBpA21.ParameterFields("parTtdNip").CurrentValues.Add(pv)
                ' The text of column 46 is read by position. Day comes from 0-1, month from 3-4
                ' and year from 6-9, so any text shorter than 10 characters or in a different
                ' layout breaks or shifts these parts.
                pv.Value = dr(46).ToString.Substring(0, 2)
                rptBpA21.ParameterFields("parDd").CurrentValues.Add(pv)
                pv.Value = dr(46).ToString.Substring(3, 2)
                rptBpA21.ParameterFields("parMm").CurrentValues.Add(pv)
                pv.Value = dr(46).ToString.Substring(6, 4)
                rptBpA21.ParameterFields("parYyyy").CurrentValues.Add(pv)
                pv.Value = dr(47).ToString
                rptBpA21.ParameterFields("parPotBadan").CurrentValues.Add(pv)
            End If
            ' Only the reader is closed here, and V_CONN is left as OpenCon set it.
            dr.Close()
        Catch ex As Exception
            ' The message text is in Indonesian and says the report data is incomplete. The
            ' exception text is added after it.
            MessageBox.Show("Data laporan tidak lengkap. " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
End Class
