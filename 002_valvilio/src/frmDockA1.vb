' Prepares one withholding slip for printing by filling the named parameters of the Crystal
' Reports document rptBpA11. The load handler first cuts the slip number in A1NOMORBP into three
' parts. It then reads the withholder fields from the first row of dat_profile. Last, it looks up
' the dat_1721a1 row for the current period, year, correction and slip number and maps its
' columns, by position, onto the report parameters. Option Compare Text makes every string "="
' test below case-insensitive.
Option Compare Text
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class frmDockA1
    ''' <summary>
    ''' Fills every report parameter from the withholder profile and one stored slip. Any exception
    ''' ends the load with a message. Parameters set before the failure keep their values, and the
    ''' rest stay unset.
    ''' </summary>
    Private Sub frmDockA1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            Dim varBpA1 As String = A1NOMORBP
            ' One ParameterDiscreteValue object serves every parameter, and its Value is
            ' reassigned just before each Add, so each assignment must stay directly above the Add
            ' it feeds.
            Dim parValue As New CrystalDecisions.Shared.ParameterDiscreteValue()

            ' The slip number must be at least 17 characters long. It is cut at indexes 4–5, 7–8
            ' and 10–16, skipping indexes 0–3, 6 and 9. A shorter value throws
            ' ArgumentOutOfRangeException before any parameter is set.
            parValue.Value = varBpA1.Substring(4, 2)
            rptBpA11.ParameterFields("parNomorBp1").CurrentValues.Add(parValue)
            parValue.Value = varBpA1.Substring(7, 2)
            rptBpA11.ParameterFields("parNomorBp2").CurrentValues.Add(parValue)
            parValue.Value = varBpA1.Substring(10, 7)
            rptBpA11.ParameterFields("parNomorBp3").CurrentValues.Add(parValue)

            ' Both queries run on V_CONN, so it must be open and usable once OpenCon returns.
            Call OpenCon()
            Dim varSqlStr As String
            varSqlStr = "select * from dat_profile"
            Dim varCommand As New OleDb.OleDbCommand(varSqlStr, V_CONN)
            Dim varReader As OleDb.OleDbDataReader
            varReader = varCommand.ExecuteReader
            ' The result of Read is ignored, and only the first profile row is used. If
            ' dat_profile is empty, reading column 0 throws and the handler ends in the Catch.
            ' Columns are taken by position from "select *", so the table's column order decides
            ' which value lands in which parameter.
            varReader.Read()

            parValue.Value = varReader(0).ToString
            rptBpA11.ParameterFields("parPotNpwp").CurrentValues.Add(parValue)
            parValue.Value = varReader(1).ToString
            rptBpA11.ParameterFields("parPotKpp").CurrentValues.Add(parValue)
            parValue.Value = varReader(2).ToString
            rptBpA11.ParameterFields("parPotCab").CurrentValues.Add(parValue)
            parValue.Value = varReader(3).ToString
            rptBpA11.ParameterFields("parPotNama").CurrentValues.Add(parValue)

            ' The reader must be closed before the same command runs again, because OleDb allows
            ' only one open data reader per connection.
            varReader.Close()

            ' OleDb binds "?" placeholders by position, not by name. The four AddWithValue calls
            ' must therefore stay in the order masa, tahun, pembetulan, nomor_bp. The collection
            ' is empty at this point because the profile query added no parameters.
            varSqlStr = "select * from dat_1721a1 where masa =? and tahun =? and pembetulan =? and nomor_bp =?"
            varCommand.CommandText = varSqlStr
            varCommand.Parameters.AddWithValue("?", V_CMASA)
            varCommand.Parameters.AddWithValue("?", V_CTAHUN)
            varCommand.Parameters.AddWithValue("?", V_CFIX)
            varCommand.Parameters.AddWithValue("?", varBpA1)
            varReader = varCommand.ExecuteReader
            ' If no slip matches, every slip parameter stays unset and no message is shown.
            If varReader.Read Then
                parValue.Value = twoDigit(varReader(4).ToString)
                rptBpA11.ParameterFields("parMasa1").CurrentValues.Add(parValue)
                parValue.Value = twoDigit(varReader(5).ToString)
                rptBpA11.ParameterFields("parMasa2").CurrentValues.Add(parValue)
                parValue.Value = varReader(6).ToString.Substring(0, 2) & "." & _
                                varReader(6).ToString.Substring(2, 3) & "." & _
                                varReader(6).ToString.Substring(5, 3) & "." & _
                                varReader(6).ToString.Substring(8, 1)
                rptBpA11.ParameterFields("parNpwp").CurrentValues.Add(parValue)
                parValue.Value = varReader(6).ToString.Substring(9, 3)
                rptBpA11.ParameterFields("parKpp").CurrentValues.Add(parValue)
                parValue.Value = varReader(6).ToString.Substring(12, 3)
                rptBpA11.ParameterFields("parCab").CurrentValues.Add(parValue)
                parValue.Value = varReader(7).ToString
                rptBpA11.ParameterFields("parNik").CurrentValues.Add(parValue)
                parValue.Value = varReader(8).ToString
                rptBpA11.ParameterFields("parNama").CurrentValues.Add(parValue)
                parValue.Value = varReader(9).ToString
                rptBpA11.ParameterFields("parAlamat").CurrentValues.Add(parValue)
                ' Column 10 ticks at most one of two boxes. Because comparison is
                ' case-insensitive, "m" also matches. Any value other than M or F leaves both
                ' boxes blank.
                If (varReader(10).ToString = "M") Then
                    parValue.Value = "X"
                Else
                    parValue.Value = ""
                End If
                rptBpA11.ParameterFields("parPria").CurrentValues.Add(parValue)

                If (varReader(10).ToString = "F") Then
                    parValue.Value = "X"
                Else
                    parValue.Value = ""
                End If
                rptBpA11.ParameterFields("parWanita").CurrentValues.Add(parValue)
                ' Column 11 chooses which one of parKawin, parTidakKawin and parHb receives column
                ' 12, and the other two get "". A code outside K, TK and HB blanks all three.
                If (varReader(11).ToString = "K") Then
                    parValue.Value = varReader(12).ToString
                Else
                    parValue.Value = ""
                End If
                rptBpA11.ParameterFields("parKawin").CurrentValues.Add(parValue)
                If (varReader(11).ToString = "TK") Then
                    parValue.Value = varReader(12).ToString
                Else
                    parValue.Value = ""
                End If
                rptBpA11.ParameterFields("parTidakKawin").CurrentValues.Add(parValue)
                If (varReader(11).ToString = "HB") Then
                    parValue.Value = varReader(12).ToString
                Else
                    parValue.Value = ""
                End If
                rptBpA11.ParameterFields("parHb").CurrentValues.Add(parValue)
                parValue.Value = varReader(13).ToString
                rptBpA11.ParameterFields("parJabatan").CurrentValues.Add(parValue)
                ' Only "Y", in either case, marks the box. Any other value, including an empty
                ' column, leaves it blank.
                If (varReader(14).ToString = "Y") Then
                    parValue.Value = "X"
                Else
                    parValue.Value = ""
                End If
                rptBpA11.ParameterFields("parAsing").CurrentValues.Add(parValue)
                parValue.Value = varReader(15).ToString
                rptBpA11.ParameterFields("parKodeNegara").CurrentValues.Add(parValue)
                ' Column 16 is compared with two exact code strings. A match ticks the matching
                ' box, and anything else leaves both boxes blank.
                If (varReader(16).ToString = "21-100-01") Then
                    parValue.Value = "X"
                Else
                    parValue.Value = ""
                End If
                rptBpA11.ParameterFields("parKodePajak1").CurrentValues.Add(parValue)
                If (varReader(16).ToString = "21-100-02") Then
                    parValue.Value = "X"
                Else
                    parValue.Value = ""
                End If
                rptBpA11.ParameterFields("parKodePajak2").CurrentValues.Add(parValue)
                ' Columns 17 through 36 feed parB1 through parB20 in order, each passed through
                ' FORMAT_RUPIAH. Index 37 is not read, and the signer block starts at 38.
                parValue.Value = FORMAT_RUPIAH(varReader(17).ToString)
                rptBpA11.ParameterFields("parB1").CurrentValues.Add(parValue)
                parValue.Value = FORMAT_RUPIAH(varReader(18).ToString)
                rptBpA11.ParameterFields("parB2").CurrentValues.Add(parValue)
                parValue.Value = FORMAT_RUPIAH(varReader(19).ToString)
                rptBpA11.ParameterFields("parB3").CurrentValues.Add(parValue)
                parValue.Value = FORMAT_RUPIAH(varReader(20).ToString)
                rptBpA11.ParameterFields("parB4").CurrentValues.Add(parValue)
                parValue.Value = FORMAT_RUPIAH(varReader(21).ToString)
                rptBpA11.ParameterFields("parB5").CurrentValues.Add(parValue)
                parValue.Value = FORMAT_RUPIAH(varReader(22).ToString)
                rptBpA11.ParameterFields("parB6").CurrentValues.Add(parValue)
                parValue.Value = FORMAT_RUPIAH(varReader(23).ToString)
                rptBpA11.ParameterFields("parB7").CurrentValues.Add(parValue)
                parValue.Value = FORMAT_RUPIAH(varReader(24).ToString)
                rptBpA11.ParameterFields("parB8").CurrentValues.Add(parValue)
                parValue.Value = FORMAT_RUPIAH(varReader(25).ToString)
                rptBpA11.ParameterFields("parB9").CurrentValues.Add(parValue)
                parValue.Value = FORMAT_RUPIAH(varReader(26).ToString)
                rptBpA11.ParameterFields("parB10").CurrentValues.Add(parValue)
                parValue.Value = FORMAT_RUPIAH(varReader(27).ToString)
                rptBpA11.ParameterFields("parB11").CurrentValues.Add(parValue)
                parValue.Value = FORMAT_RUPIAH(varReader(28).ToString)
                rptBpA11.ParameterFields("parB12").CurrentValues.Add(parValue)
                parValue.Value = FORMAT_RUPIAH(varReader(29).ToString)
                rptBpA11.ParameterFields("parB13").CurrentValues.Add(parValue)
                parValue.Value = FORMAT_RUPIAH(varReader(30).ToString)
                rptBpA11.ParameterFields("parB14").CurrentValues.Add(parValue)
                parValue.Value = FORMAT_RUPIAH(varReader(31).ToString)
                rptBpA11.ParameterFields("parB15").CurrentValues.Add(parValue)
                parValue.Value = FORMAT_RUPIAH(varReader(32).ToString)
                rptBpA11.ParameterFields("parB16").CurrentValues.Add(parValue)
                parValue.Value = FORMAT_RUPIAH(varReader(33).ToString)
                rptBpA11.ParameterFields("parB17").CurrentValues.Add(parValue)
                parValue.Value = FORMAT_RUPIAH(varReader(34).ToString)
                rptBpA11.ParameterFields("parB18").CurrentValues.Add(parValue)
                parValue.Value = FORMAT_RUPIAH(varReader(35).ToString)
                rptBpA11.ParameterFields("parB19").CurrentValues.Add(parValue)
                parValue.Value = FORMAT_RUPIAH(varReader(36).ToString)
                rptBpA11.ParameterFields("parB20").CurrentValues.Add(parValue)
                ' The signer's number in column 38 is split the same way as column 6, so it too
                ' needs at least 15 characters.
                parValue.Value = varReader(38).ToString.Substring(0, 2) & "." & _
                                varReader(38).ToString.Substring(2, 3) & "." & _
                                varReader(38).ToString.Substring(5, 3) & "." & _
                                varReader(38).ToString.Substring(8, 1)
                rptBpA11.ParameterFields("parTtdNpwp").CurrentValues.Add(parValue)
                parValue.Value = varReader(38).ToString.Substring(9, 3)
                rptBpA11.ParameterFields("parTtdKpp").CurrentValues.Add(parValue)
                parValue.Value = varReader(38).ToString.Substring(12, 3)
                rptBpA11.ParameterFields("parTtdCab").CurrentValues.Add(parValue)
                parValue.Value = varReader(39).ToString
                rptBpA11.ParameterFields("parTtdNama").CurrentValues.Add(parValue)
                ' The text form of column 40, whatever its stored type, must put day, month and
                ' year at indexes 0–1, 3–4 and 6–9. A shorter text throws after the earlier
                ' parameters are already set.
                parValue.Value = varReader(40).ToString.Substring(0, 2)
                rptBpA11.ParameterFields("parDd").CurrentValues.Add(parValue)
                parValue.Value = varReader(40).ToString.Substring(3, 2)
                rptBpA11.ParameterFields("parMm").CurrentValues.Add(parValue)
                parValue.Value = varReader(40).ToString.Substring(6, 4)
                rptBpA11.ParameterFields("parYyyy").CurrentValues.Add(parValue)
            End If
            varReader.Close()
        Catch ex As Exception
            ' The message joins a fixed prefix with the exception text. The form still opens with
            ' whatever parameters were set before the failure.
            MessageBox.Show("Data laporan tidak lengkap. " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
End Class
