' Lists the withholding slips stored for the period held in V_CMASA, V_CTAHUN and V_CFIX. The user
' picks one of four tables, ticks rows, and then either opens a form for each ticked slip or
' prints each one straight to the default printer through a Crystal report. Each of the four load
' buttons fills dgView and records in JenisBp which table the grid came from. btnCetak reads that
' field to choose its branch, so a load button must run before printing does anything. In direct
' mode each slip's full record is read again with select * and pushed into report parameters by
' column position. Option Compare Text makes every = string comparison in this file ignore case,
' including the "Y", "M", "K" and prefix checks.
Option Compare Text
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class frmCetakBp

    ''' <summary>
    ''' Holds the literal written by the last load button ("1721-VI", "1721-VII", "1721-A1" or
    ''' "1721-A2"). It stays Nothing until a load button is clicked, and then none of btnCetak's
    ''' four branches match. btnCetak compares it against exactly these literals, so a literal
    ''' changed in one place must be changed in the other.
    ''' </summary>
    Dim JenisBp As String

    ''' <summary>
    ''' Only builds the period caption; no data is read until a load button is clicked.
    ''' </summary>
    Private Sub frmCetakBp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A V_CFIX of zero is captioned as the normal filing. Any other value is shown as its
        ' number, so a V_CFIX of 2 gives a caption ending "(Pembetulan ke-2)".
        If V_CFIX = 0 Then
            lblMasaPajak.Text = twoDigit(V_CMASA) + " - " + CStr(V_CTAHUN) + " (Normal)"
        Else
            lblMasaPajak.Text = twoDigit(V_CMASA) + " - " + CStr(V_CTAHUN) + " (Pembetulan ke-" + CStr(V_CFIX) + ")"
        End If
    End Sub

    ''' <summary>
    ''' Writes the tick state into the check cell (column 0) of every grid row. The load buttons set
    ''' chkAll.Checked to False, and this handler then runs only if the box was ticked, because
    ''' CheckedChanged is raised only when the value actually changes. In that case every freshly
    ''' loaded row is written False.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        ' One loop variable serves both branches; only the value written differs.
        Dim row As DataGridViewRow
        If chkAll.Checked Then
            For Each row In dgView.Rows
                row.Cells(0).Value = True
            Next
        Else
            For Each row In dgView.Rows
                row.Cells(0).Value = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Loads the dat_1721vi slips for the current period into the grid and marks the grid as
    ''' holding "1721-VI" slips. The other three load buttons follow the same steps and differ only
    ''' in table name and JenisBp literal, so a change to the query, the grid layout or the reset
    ''' steps must be repeated in all four.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim strSql As String
        Dim adoCmd As OleDb.OleDbCommand
        Dim adoRs As OleDb.OleDbDataReader
        Dim iRec As Integer
        ' OleDb uses positional ? placeholders, so the three values must be added in the same
        ' order as masa, tahun and pembetulan appear here.
        strSql = "select nomor_bp,npwp,nama from dat_1721vi " + _
                     "where masa=?" + _
                     " and tahun =?" + _
                     " and pembetulan =?"
        ' Clearing first keeps the grid to one table at a time. Rows left over from another table
        ' would otherwise be read in btnCetak under the new JenisBp.
        dgView.Rows.Clear()
        ' OpenCon is called before every use of the shared V_CONN in this file.
        OpenCon()
        adoCmd = New OleDb.OleDbCommand(strSql, V_CONN)
        ' The "@masa" style names are only labels; OleDb binds these values by order of addition.
        adoCmd.Parameters.AddWithValue("@masa", V_CMASA)
        adoCmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
        adoCmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
        adoRs = adoCmd.ExecuteReader()
        ' iRec serves as both the running row number shown in column 1 and the final count.
        iRec = 0
        While (adoRs.Read)
            iRec += 1
            ' Fills the grid columns in order: the check cell starting at 0 (unticked), the
            ' running number, nomor_bp, the formatted npwp and nama. btnCetak reads the slip
            ' number back from Cells(2), so nomor_bp must stay in the third column.
            dgView.Rows.Add(0, _
                            iRec, _
                            adoRs.Item(0).ToString, _
                            FORMAT_NPWP(adoRs.Item(1).ToString), _
                            adoRs.Item(2).ToString)
        End While
        ' The reader is closed before anything else uses V_CONN, since OleDb allows only one open
        ' reader per connection.
        adoRs.Close()
        ' The Integer count is converted to text implicitly, so an empty period shows 0.
        txtJmlRec.Text = iRec
        ' Set even when no rows came back. A later print click then finds the branch but has
        ' nothing ticked to process.
        JenisBp = "1721-VI"
        ' Unticks the master box so it matches the new rows, which all start unticked.
        chkAll.Checked = False
    End Sub

    ''' <summary>
    ''' Same loading steps as the "1721-VI" button, but reading dat_1721vii and tagging the grid
    ''' "1721-VII".
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim strSql As String
        Dim adoCmd As OleDb.OleDbCommand
        Dim adoRs As OleDb.OleDbDataReader
        Dim iRec As Integer
        ' The placeholders are bound by position in the order masa, tahun, pembetulan below.
        strSql = "select nomor_bp,npwp,nama from dat_1721vii " + _
                     "where masa=?" + _
                     " and tahun =?" + _
                     " and pembetulan =?"
        ' The grid is emptied so only dat_1721vii rows remain for btnCetak.
        dgView.Rows.Clear()
        OpenCon()
        adoCmd = New OleDb.OleDbCommand(strSql, V_CONN)
        adoCmd.Parameters.AddWithValue("@masa", V_CMASA)
        adoCmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
        adoCmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
        adoRs = adoCmd.ExecuteReader()
        ' Row numbers restart at 1 for each load.
        iRec = 0
        While (adoRs.Read)
            iRec += 1
            ' The slip number again goes to Cells(2), where the print path reads it.
            dgView.Rows.Add(0, _
                            iRec, _
                            adoRs.Item(0).ToString, _
                            FORMAT_NPWP(adoRs.Item(1).ToString), _
                            adoRs.Item(2).ToString)
        End While
        ' Closing releases V_CONN for the next command.
        adoRs.Close()
        txtJmlRec.Text = iRec
        ' Selects the branch btnCetak uses for dat_1721vii slips.
        JenisBp = "1721-VII"
        chkAll.Checked = False
    End Sub

    ''' <summary>
    ''' Same loading steps as the other load buttons, reading dat_1721a1 and tagging the grid
    ''' "1721-A1".
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim strSql As String
        Dim adoCmd As OleDb.OleDbCommand
        Dim adoRs As OleDb.OleDbDataReader
        Dim iRec As Integer
        ' The three ? placeholders are matched by position to the values added below.
        strSql = "select nomor_bp,npwp,nama from dat_1721a1 " + _
                     "where masa=?" + _
                     " and tahun =?" + _
                     " and pembetulan =?"
        ' Clearing keeps ticked rows from another table out of this table's print run.
        dgView.Rows.Clear()
        OpenCon()
        adoCmd = New OleDb.OleDbCommand(strSql, V_CONN)
        adoCmd.Parameters.AddWithValue("@masa", V_CMASA)
        adoCmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
        adoCmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
        adoRs = adoCmd.ExecuteReader()
        iRec = 0
        While (adoRs.Read)
            iRec += 1
            ' Column order matches the other load buttons so btnCetak can read every table's grid
            ' the same way.
            dgView.Rows.Add(0, _
                            iRec, _
                            adoRs.Item(0).ToString, _
                            FORMAT_NPWP(adoRs.Item(1).ToString), _
                            adoRs.Item(2).ToString)
        End While
        ' The reader must be closed before the shared connection runs another command.
        adoRs.Close()
        txtJmlRec.Text = iRec
        ' Selects the btnCetak branch that prints through rptBpA1 or opens frmDockA1.
        JenisBp = "1721-A1"
        chkAll.Checked = False
    End Sub

    ''' <summary>
    ''' Same loading steps as the other load buttons, reading dat_1721a2 and tagging the grid
    ''' "1721-A2".
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim strSql As String
        Dim adoCmd As OleDb.OleDbCommand
        Dim adoRs As OleDb.OleDbDataReader
        Dim iRec As Integer
        ' The placeholders are positional; add values in masa, tahun, pembetulan order.
        strSql = "select nomor_bp,npwp,nama from dat_1721a2 " + _
                     "where masa=?" + _
                     " and tahun =?" + _
                     " and pembetulan =?"
        ' Clearing keeps the grid to dat_1721a2 rows only.
        dgView.Rows.Clear()
        OpenCon()
        adoCmd = New OleDb.OleDbCommand(strSql, V_CONN)
        adoCmd.Parameters.AddWithValue("@masa", V_CMASA)
        adoCmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
        adoCmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
        adoRs = adoCmd.ExecuteReader()
        iRec = 0
        While (adoRs.Read)
            iRec += 1
            ' Check cell, running number, nomor_bp, formatted npwp, nama: the same layout as the
            ' other three tables.
            dgView.Rows.Add(0, _
                            iRec, _
                            adoRs.Item(0).ToString, _
                            FORMAT_NPWP(adoRs.Item(1).ToString), _
                            adoRs.Item(2).ToString)
        End While
        ' Closing frees V_CONN for later queries.
        adoRs.Close()
        txtJmlRec.Text = iRec
        ' Selects the btnCetak branch for dat_1721a2 slips.
        JenisBp = "1721-A2"
        chkAll.Checked = False
    End Sub

    ''' <summary>
    ''' Handles every ticked row of the grid according to JenisBp. With chkDirect unticked, each
    ''' ticked slip number is placed in a shared variable and a form is opened for it inside
    ''' frmHome. With chkDirect ticked, each slip is read again from its table, its fields are split
    ''' and formatted into named parameters of a new report, and it goes to the default printer at
    ''' once. Within a branch, rows are handled in grid order, and a row is skipped when its slip
    ''' number does not start with the prefix that branch expects.
    ''' </summary>
    Private Sub btnCetak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCetak.Click
        Dim row As DataGridViewRow
        Dim frmFinal As frmDockFinal
        Dim frmTidakFinal As frmDockTidakFinal
        Dim frmA1 As frmDockA1
        Dim frmA2 As frmDockA2
        Dim adoCmd As OleDb.OleDbCommand
        Dim adoRs As OleDb.OleDbDataReader
        Dim strSql As String
        Dim parValue As ParameterDiscreteValue

        ' Unticked chkDirect means forms are opened instead of printing straight away.
        If Not chkDirect.Checked Then
            ' Only one of the four branches can match, because JenisBp holds a single literal.
            If JenisBp = "1721-VI" Then
                For Each row In dgView.Rows
                    ' Rows are added with 0 in this cell. A row passes only when its cell compares
                    ' equal to True, as set by ticking it or by chkAll.
                    If row.Cells(0).Value = True Then
                        ' The slip number reaches the opened form only through the shared
                        ' TFNOMORBP. Each ticked row overwrites it, so after the loop it holds the
                        ' last ticked row's number.
                        TFNOMORBP = row.Cells(2).Value.ToString
                        ' Slip numbers shorter than three characters make Substring throw. Numbers
                        ' with any other three-character start are passed over without a message.
                        If TFNOMORBP.Substring(0, 3) = "1.3" Then
                            ' A new frmDockTidakFinal is created for each matching row, so ticking
                            ' several rows opens several child windows under frmHome.
                            frmTidakFinal = New frmDockTidakFinal
                            frmTidakFinal.MdiParent = frmHome
                            frmTidakFinal.Show()
                        End If
                    End If
                Next
            End If

            ' Same form-opening pattern for dat_1721vii slips, passing the number through FNOMORBP
            ' and requiring the "1.4" prefix.
            If JenisBp = "1721-VII" Then
                For Each row In dgView.Rows
                    If row.Cells(0).Value = True Then
                        ' Each ticked row overwrites FNOMORBP before its form is created.
                        FNOMORBP = row.Cells(2).Value.ToString
                        If FNOMORBP.Substring(0, 3) = "1.4" Then
                            frmFinal = New frmDockFinal
                            frmFinal.MdiParent = frmHome
                            frmFinal.Show()
                        End If
                    End If
                Next
            End If

            ' Form-opening pattern for dat_1721a1 slips, passing the number through A1NOMORBP and
            ' requiring the "1.1" prefix.
            If JenisBp = "1721-A1" Then
                For Each row In dgView.Rows
                    If row.Cells(0).Value = True Then
                        A1NOMORBP = row.Cells(2).Value.ToString
                        ' Rows whose number does not begin "1.1" get no form.
                        If A1NOMORBP.Substring(0, 3) = "1.1" Then
                            frmA1 = New frmDockA1
                            frmA1.MdiParent = frmHome
                            frmA1.Show()
                    End If
                    End If
                Next
            End If

            ' Form-opening pattern for dat_1721a2 slips, passing the number through A2NOMORBP and
            ' requiring the "1.2" prefix.
            If JenisBp = "1721-A2" Then
                For Each row In dgView.Rows
                    If row.Cells(0).Value = True Then
                        A2NOMORBP = row.Cells(2).Value.ToString
                        ' Only numbers beginning "1.2" open frmDockA2.
                        If A2NOMORBP.Substring(0, 3) = "1.2" Then
                            frmA2 = New frmDockA2
                            frmA2.MdiParent = frmHome
                            frmA2.Show()
                        End If
                    End If
                Next
            End If
        Else
            ' A single ParameterDiscreteValue object serves every parameter in every report below.
            ' Its Value is set immediately before each CurrentValues.Add call, so each assignment
            ' must stay directly in front of the Add it feeds.
            parValue = New ParameterDiscreteValue
            If JenisBp = "1721-VI" Then
                For Each row In dgView.Rows
                    If row.Cells(0).Value = True Then
                        ' A fresh report per row means values added for one slip are never present
                        ' in the next slip's report.
                        Dim rptBpTidakFinal = New rptBpTidakFinal
                        Dim sInfoBp As String
                        sInfoBp = row.Cells(2).Value.ToString
                        If sInfoBp.Substring(0, 3) = "1.3" Then
                            ' Splits the slip number by fixed positions: characters 4–5, 7–8 and
                            ' 10–16, skipping positions 3, 6 and 9. For "1.3-AB-CD-EFGHIJK" this
                            ' gives "AB", "CD" and "EFGHIJK". Any number shorter than 17
                            ' characters makes Substring throw.
                            parValue.Value = sInfoBp.Substring(4, 2)
                            rptBpTidakFinal.ParameterFields("parNomorBp1").CurrentValues.Add(parValue)
                            parValue.Value = sInfoBp.Substring(7, 2)
                            rptBpTidakFinal.ParameterFields("parNomorBp2").CurrentValues.Add(parValue)
                            parValue.Value = sInfoBp.Substring(10, 7)
                            rptBpTidakFinal.ParameterFields("parNomorBp3").CurrentValues.Add(parValue)

                            ' select * means every Item index below depends on the physical column
                            ' order of dat_1721vi. Adding or reordering a column shifts every
                            ' parameter that follows it.
                            strSql = "select * from dat_1721vi where masa =?" + " and tahun =?" + _
                                " and pembetulan =?" + " and nomor_bp =?"

                            OpenCon()
                            adoCmd = New OleDb.OleDbCommand(strSql, V_CONN)
                            adoCmd.Parameters.AddWithValue("@masa", V_CMASA)
                            adoCmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
                            adoCmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
                            ' The fourth positional value narrows the query to this slip. If
                            ' several records share the number, only the first one read is
                            ' printed.
                            adoCmd.Parameters.AddWithValue("@nomor_bp", sInfoBp)
                            adoRs = adoCmd.ExecuteReader()
                            ' When no record matches, only the three number parameters are set,
                            ' and the report is still sent to the printer below.
                            If adoRs.Read Then
                                parValue.Value = adoRs.Item(4).ToString.Substring(0, 2) + "." + adoRs.Item(4).ToString.Substring(2, 3) + "." + adoRs.Item(4).ToString.Substring(5, 3) + "." + adoRs.Item(4).ToString.Substring(8, 1)
                                rptBpTidakFinal.ParameterFields("parNpwp9").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(4).ToString.Substring(9, 3)
                                rptBpTidakFinal.ParameterFields("parNpwpKpp").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(4).ToString.Substring(12, 3)
                                rptBpTidakFinal.ParameterFields("parNpwpCab").CurrentValues.Add(parValue)
                                ' Column 6 feeds parNama and column 5 feeds parNik, so table order
                                ' and parameter order differ here.
                                parValue.Value = adoRs.Item(6).ToString
                                rptBpTidakFinal.ParameterFields("parNama").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(5).ToString
                                rptBpTidakFinal.ParameterFields("parNik").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(7).ToString
                                rptBpTidakFinal.ParameterFields("parAlamat").CurrentValues.Add(parValue)
                                ' A stored "Y" (or "y", since comparisons ignore case) prints as
                                ' an "X" mark; any other value, including empty, leaves the box
                                ' blank.
                                If adoRs.Item(8).ToString = "Y" Then
                                    parValue.Value = "X"
                                Else
                                    parValue.Value = ""
                                End If
                                rptBpTidakFinal.ParameterFields("parWpln").CurrentValues.Add(parValue)
                                ' The country code is passed as stored, without reformatting.
                                parValue.Value = adoRs.Item(9).ToString
                                rptBpTidakFinal.ParameterFields("parKodeNegara").CurrentValues.Add(parValue)
                                ' Column 10 is split by fixed positions 0–1, 3–5 and 7–8.
                                ' "21-100-01" becomes "21", "100" and "01", with the separators
                                ' dropped.
                                parValue.Value = adoRs.Item(10).ToString.Substring(0, 2)
                                rptBpTidakFinal.ParameterFields("parKodeObjek1").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(10).ToString.Substring(3, 3)
                                rptBpTidakFinal.ParameterFields("parKodeObjek2").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(10).ToString.Substring(7, 2)
                                rptBpTidakFinal.ParameterFields("parKodeObjek3").CurrentValues.Add(parValue)
                                ' Amounts are turned into text by FORMAT_RUPIAH before reaching
                                ' the report.
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(11).ToString)
                                rptBpTidakFinal.ParameterFields("parBruto").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(12).ToString)
                                rptBpTidakFinal.ParameterFields("parDpp").CurrentValues.Add(parValue)
                                ' Same Y-to-X mark rule as the earlier flag, applied to column 13.
                                If adoRs.Item(13).ToString = "Y" Then
                                    parValue.Value = "X"
                                Else
                                    parValue.Value = ""
                                End If
                                rptBpTidakFinal.ParameterFields("parNonNpwp").CurrentValues.Add(parValue)
                                ' The rate in column 14 is passed unformatted, unlike the amounts
                                ' around it.
                                parValue.Value = adoRs.Item(14).ToString
                                rptBpTidakFinal.ParameterFields("parTarif").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(15).ToString)
                                rptBpTidakFinal.ParameterFields("parPph").CurrentValues.Add(parValue)
                                ' Column 16 uses the same 15-character split as the column 4
                                ' value, feeding the parPot fields.
                                parValue.Value = adoRs.Item(16).ToString.Substring(0, 2) + "." + adoRs.Item(16).ToString.Substring(2, 3) + "." + adoRs.Item(16).ToString.Substring(5, 3) + "." + adoRs.Item(16).ToString.Substring(8, 1)
                                rptBpTidakFinal.ParameterFields("parPotNpwp").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(16).ToString.Substring(9, 3)
                                rptBpTidakFinal.ParameterFields("parPotKpp").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(16).ToString.Substring(12, 3)
                                rptBpTidakFinal.ParameterFields("parPotCab").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(17).ToString
                                rptBpTidakFinal.ParameterFields("parPotNama").CurrentValues.Add(parValue)
                                ' Column 18 is cut by fixed positions 0–1, 3–4 and 6–9. A stored
                                ' "DD-MM-YYYY" gives "DD", "MM" and "YYYY", so the value must be
                                ' at least ten characters in that layout.
                                parValue.Value = adoRs.Item(18).ToString.Substring(0, 2)
                                rptBpTidakFinal.ParameterFields("parPotDd").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(18).ToString.Substring(3, 2)
                                rptBpTidakFinal.ParameterFields("parPotMm").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(18).ToString.Substring(6, 4)
                                rptBpTidakFinal.ParameterFields("parPotYyyy").CurrentValues.Add(parValue)
                            End If
                            ' Closed here on both paths so the next ticked row's query can use
                            ' V_CONN.
                            adoRs.Close()
                            ' A newly constructed PrinterSettings carries the system default
                            ' printer's name, so every slip goes to the current default printer.
                            Dim objPrinterSetting As New System.Drawing.Printing.PrinterSettings
                            rptBpTidakFinal.PrintOptions.PrinterName = objPrinterSetting.PrinterName
                            ' Prints one uncollated copy; a page range of 0 to 0 asks Crystal for
                            ' all pages. Earlier rows stay printed even if a later row throws.
                            rptBpTidakFinal.PrintToPrinter(1, False, 0, 0)
                        End If
                    End If
                Next
            End If

            ' Direct printing of dat_1721vii slips through rptBpFinal. The steps match the
            ' "1721-VI" branch, but this table's columns sit in different positions and it feeds a
            ' different parameter set.
            If JenisBp = "1721-VII" Then
                For Each row In dgView.Rows
                    If row.Cells(0).Value = True Then
                        ' A new report per row keeps each slip's parameters separate.
                        Dim rptBpFinal = New rptBpFinal
                        Dim sInfoBp As String
                        sInfoBp = row.Cells(2).Value.ToString
                        If sInfoBp.Substring(0, 3) = "1.4" Then
                            ' Same fixed-position split of the slip number as the other branches:
                            ' characters 4–5, 7–8 and 10–16.
                            parValue.Value = sInfoBp.Substring(4, 2)
                            rptBpFinal.ParameterFields("parNomorBp1").CurrentValues.Add(parValue)
                            parValue.Value = sInfoBp.Substring(7, 2)
                            rptBpFinal.ParameterFields("parNomorBp2").CurrentValues.Add(parValue)
                            parValue.Value = sInfoBp.Substring(10, 7)
                            rptBpFinal.ParameterFields("parNomorBp3").CurrentValues.Add(parValue)

                            ' The Item indexes below assume the column order of dat_1721vii
                            ' returned by select *.
                            strSql = "select * from dat_1721vii where masa =?" + " and tahun =?" + _
                                " and pembetulan =?" + " and nomor_bp =?"

                            OpenCon()
                            adoCmd = New OleDb.OleDbCommand(strSql, V_CONN)
                            adoCmd.Parameters.AddWithValue("@masa", V_CMASA)
                            adoCmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
                            adoCmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
                            ' Positional binding: masa, tahun, pembetulan, then the slip number,
                            ' in the order of the placeholders.
                            adoCmd.Parameters.AddWithValue("@nomor_bp", sInfoBp)
                            adoRs = adoCmd.ExecuteReader()
                            ' If no record matches, the report prints with only the slip-number
                            ' parameters filled.
                            If adoRs.Read Then
                                parValue.Value = adoRs.Item(4).ToString.Substring(0, 2) + "." + adoRs.Item(4).ToString.Substring(2, 3) + "." + adoRs.Item(4).ToString.Substring(5, 3) + "." + adoRs.Item(4).ToString.Substring(8, 1)
                                rptBpFinal.ParameterFields("parNpwp").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(4).ToString.Substring(9, 3)
                                rptBpFinal.ParameterFields("parKpp").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(4).ToString.Substring(12, 3)
                                rptBpFinal.ParameterFields("parCab").CurrentValues.Add(parValue)
                                ' In this table column 5 goes to parNik before column 6 goes to
                                ' parNama.
                                parValue.Value = adoRs.Item(5).ToString
                                rptBpFinal.ParameterFields("parNik").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(6).ToString
                                rptBpFinal.ParameterFields("parNama").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(7).ToString
                                rptBpFinal.ParameterFields("parAlamat").CurrentValues.Add(parValue)
                                ' Column 8 is split at positions 0–1, 3–5 and 7–8, turning
                                ' "21-100-01" into "21", "100" and "01".
                                parValue.Value = adoRs.Item(8).ToString.Substring(0, 2)
                                rptBpFinal.ParameterFields("parKodeObjekPajak1").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(8).ToString.Substring(3, 3)
                                rptBpFinal.ParameterFields("parKodeObjekPajak2").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(8).ToString.Substring(7, 2)
                                rptBpFinal.ParameterFields("parKodeObjekPajak3").CurrentValues.Add(parValue)
                                ' Only the two amount columns go through FORMAT_RUPIAH; the rate
                                ' between them is passed as stored.
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(9).ToString)
                                rptBpFinal.ParameterFields("parBruto").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(10).ToString
                                rptBpFinal.ParameterFields("parTarif").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(11).ToString)
                                rptBpFinal.ParameterFields("parPph").CurrentValues.Add(parValue)
                                ' Column 12 is split the same way as column 4 and feeds the parPot
                                ' fields.
                                parValue.Value = adoRs.Item(12).ToString.Substring(0, 2) + "." + adoRs.Item(12).ToString.Substring(2, 3) + "." + adoRs.Item(12).ToString.Substring(5, 3) + "." + adoRs.Item(12).ToString.Substring(8, 1)
                                rptBpFinal.ParameterFields("parPotNpwp").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(12).ToString.Substring(9, 3)
                                rptBpFinal.ParameterFields("parPotKpp").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(12).ToString.Substring(12, 3)
                                rptBpFinal.ParameterFields("parPotCab").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(13).ToString
                                rptBpFinal.ParameterFields("parPotNama").CurrentValues.Add(parValue)
                                ' Column 14 is cut at 0–1, 3–4 and 6–9, so "DD-MM-YYYY" yields
                                ' "DD", "MM" and "YYYY".
                                parValue.Value = adoRs.Item(14).ToString.Substring(0, 2)
                                rptBpFinal.ParameterFields("parPotDd").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(14).ToString.Substring(3, 2)
                                rptBpFinal.ParameterFields("parPotMm").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(14).ToString.Substring(6, 4)
                                rptBpFinal.ParameterFields("parPotYyyy").CurrentValues.Add(parValue)
                            End If
                            ' Closed before the next row reuses V_CONN.
                            adoRs.Close()
                            Dim objPrinterSetting As New System.Drawing.Printing.PrinterSettings
                            rptBpFinal.PrintOptions.PrinterName = objPrinterSetting.PrinterName
                            ' One uncollated copy of all pages goes to the default printer for
                            ' each matching row.
                            rptBpFinal.PrintToPrinter(1, False, 0, 0)
                        End If
                    End If
                Next
            End If

            ' Direct printing of dat_1721a1 slips through rptBpA1. Unlike the "1721-VI" and
            ' "1721-VII" branches, it first reads dat_profile for the parPot fields and then reads
            ' the slip record with the same command object.
            If JenisBp = "1721-A1" Then
                For Each row In dgView.Rows
                    If row.Cells(0).Value = True Then
                        ' A fresh rptBpA1 per row prevents parameters from piling up across slips.
                        Dim rptBpA1 = New rptBpA1
                        Dim sInfoBp As String
                        sInfoBp = row.Cells(2).Value.ToString
                        If sInfoBp.Substring(0, 3) = "1.1" Then
                            ' The slip number is split at characters 4–5, 7–8 and 10–16, as in the
                            ' other branches.
                            parValue.Value = sInfoBp.Substring(4, 2)
                            rptBpA1.ParameterFields("parNomorBp1").CurrentValues.Add(parValue)
                            parValue.Value = sInfoBp.Substring(7, 2)
                            rptBpA1.ParameterFields("parNomorBp2").CurrentValues.Add(parValue)
                            parValue.Value = sInfoBp.Substring(10, 7)
                            rptBpA1.ParameterFields("parNomorBp3").CurrentValues.Add(parValue)

                            OpenCon()
                            ' Each slip reads dat_profile again, so changes to the profile between
                            ' rows would show in later slips.
                            strSql = "select * from dat_profile"
                            adoCmd = New OleDb.OleDbCommand(strSql, V_CONN)
                            adoRs = adoCmd.ExecuteReader()
                            ' The result of Read is not checked, so dat_profile must hold at least
                            ' one row; only the first row read is used. Its first four columns are
                            ' passed as stored, without the splitting applied to slip-record
                            ' values.
                            adoRs.Read()
                            parValue.Value = adoRs.Item(0).ToString
                            rptBpA1.ParameterFields("parPotNpwp").CurrentValues.Add(parValue)
                            parValue.Value = adoRs.Item(1).ToString
                            rptBpA1.ParameterFields("parPotKpp").CurrentValues.Add(parValue)
                            parValue.Value = adoRs.Item(2).ToString
                            rptBpA1.ParameterFields("parPotCab").CurrentValues.Add(parValue)
                            parValue.Value = adoRs.Item(3).ToString
                            rptBpA1.ParameterFields("parPotNama").CurrentValues.Add(parValue)
                            ' The profile reader must be closed before the same command and
                            ' connection run the slip query.
                            adoRs.Close()

                            strSql = "select * from dat_1721a1 where masa =?" + " and tahun =?" + _
                                " and pembetulan =?" + " and nomor_bp =?"
                            ' The command from the profile query is reused with new text. It had
                            ' no parameters, so the four added here are its only ones, in
                            ' placeholder order.
                            adoCmd.CommandText = strSql
                            adoCmd.Parameters.AddWithValue("@masa", V_CMASA)
                            adoCmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
                            adoCmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
                            adoCmd.Parameters.AddWithValue("@nomor_bp", sInfoBp)
                            adoRs = adoCmd.ExecuteReader()
                            If adoRs.Read Then
                                ' Columns 4 and 5 fill parMasa1 and parMasa2 after passing through
                                ' twoDigit.
                                parValue.Value = twoDigit(adoRs.Item(4).ToString)
                                rptBpA1.ParameterFields("parMasa1").CurrentValues.Add(parValue)
                                parValue.Value = twoDigit(adoRs.Item(5).ToString)
                                rptBpA1.ParameterFields("parMasa2").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(6).ToString.Substring(0, 2) + "." + adoRs.Item(6).ToString.Substring(2, 3) + "." + adoRs.Item(6).ToString.Substring(5, 3) + "." + adoRs.Item(6).ToString.Substring(8, 1)
                                rptBpA1.ParameterFields("parNpwp").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(6).ToString.Substring(9, 3)
                                rptBpA1.ParameterFields("parKpp").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(6).ToString.Substring(12, 3)
                                rptBpA1.ParameterFields("parCab").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(7).ToString
                                rptBpA1.ParameterFields("parNik").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(8).ToString
                                rptBpA1.ParameterFields("parNama").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(9).ToString
                                rptBpA1.ParameterFields("parAlamat").CurrentValues.Add(parValue)
                                ' Column 10 drives two boxes: "M" marks parPria and "F" marks
                                ' parWanita. Any other value leaves both blank, and case is
                                ' ignored.
                                If adoRs.Item(10).ToString = "M" Then
                                    parValue.Value = "X"
                                Else
                                    parValue.Value = ""
                                End If
                                rptBpA1.ParameterFields("parPria").CurrentValues.Add(parValue)
                                If adoRs.Item(10).ToString = "F" Then
                                    parValue.Value = "X"
                                Else
                                    parValue.Value = ""
                                End If
                                rptBpA1.ParameterFields("parWanita").CurrentValues.Add(parValue)
                                ' Column 11 selects which of parKawin, parTidakKawin or parHb
                                ' receives the column 12 value. The other two get empty text, and
                                ' an unknown code leaves all three empty.
                                If adoRs.Item(11).ToString = "K" Then
                                    parValue.Value = adoRs.Item(12).ToString
                                Else
                                    parValue.Value = ""
                                End If
                                rptBpA1.ParameterFields("parKawin").CurrentValues.Add(parValue)
                                If adoRs.Item(11).ToString = "TK" Then
                                    parValue.Value = adoRs.Item(12).ToString
                                Else
                                    parValue.Value = ""
                                End If
                                rptBpA1.ParameterFields("parTidakKawin").CurrentValues.Add(parValue)
                                If adoRs.Item(11).ToString = "HB" Then
                                    parValue.Value = adoRs.Item(12).ToString
                                Else
                                    parValue.Value = ""
                                End If
                                rptBpA1.ParameterFields("parHb").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(13).ToString
                                rptBpA1.ParameterFields("parJabatan").CurrentValues.Add(parValue)
                                ' "Y" in column 14 prints an "X" in parAsing; anything else prints
                                ' blank.
                                If adoRs.Item(14).ToString = "Y" Then
                                    parValue.Value = "X"
                                Else
                                    parValue.Value = ""
                                End If
                                rptBpA1.ParameterFields("parAsing").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(15).ToString
                                rptBpA1.ParameterFields("parKodeNegara").CurrentValues.Add(parValue)
                                ' Column 16 marks parKodePajak1 or parKodePajak2 only on an exact
                                ' (case-insensitive) match with one of the two literals; any other
                                ' code marks neither.
                                If adoRs.Item(16).ToString = "21-100-01" Then
                                    parValue.Value = "X"
                                Else
                                    parValue.Value = ""
                                End If
                                rptBpA1.ParameterFields("parKodePajak1").CurrentValues.Add(parValue)
                                If adoRs.Item(16).ToString = "21-100-02" Then
                                    parValue.Value = "X"
                                Else
                                    parValue.Value = ""
                                End If
                                rptBpA1.ParameterFields("parKodePajak2").CurrentValues.Add(parValue)
                                ' Columns 17 through 36 map one-for-one to parB1 through parB20,
                                ' each formatted with FORMAT_RUPIAH. Inserting a column in that
                                ' range shifts every later amount.
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(17).ToString)
                                rptBpA1.ParameterFields("parB1").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(18).ToString)
                                rptBpA1.ParameterFields("parB2").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(19).ToString)
                                rptBpA1.ParameterFields("parB3").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(20).ToString)
                                rptBpA1.ParameterFields("parB4").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(21).ToString)
                                rptBpA1.ParameterFields("parB5").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(22).ToString)
                                rptBpA1.ParameterFields("parB6").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(23).ToString)
                                rptBpA1.ParameterFields("parB7").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(24).ToString)
                                rptBpA1.ParameterFields("parB8").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(25).ToString)
                                rptBpA1.ParameterFields("parB9").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(26).ToString)
                                rptBpA1.ParameterFields("parB10").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(27).ToString)
                                rptBpA1.ParameterFields("parB11").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(28).ToString)
                                rptBpA1.ParameterFields("parB12").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(29).ToString)
                                rptBpA1.ParameterFields("parB13").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(30).ToString)
                                rptBpA1.ParameterFields("parB14").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(31).ToString)
                                rptBpA1.ParameterFields("parB15").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(32).ToString)
                                rptBpA1.ParameterFields("parB16").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(33).ToString)
                                rptBpA1.ParameterFields("parB17").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(34).ToString)
                                rptBpA1.ParameterFields("parB18").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(35).ToString)
                                rptBpA1.ParameterFields("parB19").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(36).ToString)
                                rptBpA1.ParameterFields("parB20").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(38).ToString.Substring(0, 2) + "." + adoRs.Item(38).ToString.Substring(2, 3) + "." + adoRs.Item(38).ToString.Substring(5, 3) + "." + adoRs.Item(38).ToString.Substring(8, 1)
                                rptBpA1.ParameterFields("parTtdNpwp").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(38).ToString.Substring(9, 3)
                                rptBpA1.ParameterFields("parTtdKpp").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(38).ToString.Substring(12, 3)
                                rptBpA1.ParameterFields("parTtdCab").CurrentValues.Add(parValue)
                                ' Column 39 is passed unformatted as the signer's name.
                                parValue.Value = adoRs.Item(39).ToString
                                rptBpA1.ParameterFields("parTtdNama").CurrentValues.Add(parValue)
                                ' Column 40 is cut at 0–1, 3–4 and 6–9, turning "DD-MM-YYYY" into
                                ' the three date parameters.
                                parValue.Value = adoRs.Item(40).ToString.Substring(0, 2)
                                rptBpA1.ParameterFields("parDd").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(40).ToString.Substring(3, 2)
                                rptBpA1.ParameterFields("parMm").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(40).ToString.Substring(6, 4)
                                rptBpA1.ParameterFields("parYyyy").CurrentValues.Add(parValue)
                            End If
                            ' The slip reader is closed even when no record matched, before the
                            ' report is printed.
                            adoRs.Close()
                            Dim objPrinterSetting As New System.Drawing.Printing.PrinterSettings
                            rptBpA1.PrintOptions.PrinterName = objPrinterSetting.PrinterName
                            ' Prints to the default printer; with no slip record found, only the
                            ' number and profile parameters carry values.
                            rptBpA1.PrintToPrinter(1, False, 0, 0)
                        End If
                    End If
                Next
            End If

            ' Direct printing of dat_1721a2 slips through rptBpA2. It follows the "1721-A1" branch
            ' (profile first, then slip record on the reused command) with a longer column layout
            ' and extra parameters.
            If JenisBp = "1721-A2" Then
                For Each row In dgView.Rows
                    If row.Cells(0).Value = True Then
                        ' A new rptBpA2 per row keeps one slip's values out of the next.
                        Dim rptBpA2 = New rptBpA2
                        Dim sInfoBp As String
                        sInfoBp = row.Cells(2).Value.ToString
                        If sInfoBp.Substring(0, 3) = "1.2" Then
                            ' Same fixed-position split of the slip number into three parameters.
                            parValue.Value = sInfoBp.Substring(4, 2)
                            rptBpA2.ParameterFields("parNomorBp1").CurrentValues.Add(parValue)
                            parValue.Value = sInfoBp.Substring(7, 2)
                            rptBpA2.ParameterFields("parNomorBp2").CurrentValues.Add(parValue)
                            parValue.Value = sInfoBp.Substring(10, 7)
                            rptBpA2.ParameterFields("parNomorBp3").CurrentValues.Add(parValue)

                            OpenCon()
                            ' The profile is read again for every ticked slip; its first row
                            ' supplies the parPot fields.
                            strSql = "select * from dat_profile"
                            adoCmd = New OleDb.OleDbCommand(strSql, V_CONN)
                            adoRs = adoCmd.ExecuteReader()
                            ' Read is not checked here either, so an empty dat_profile makes the
                            ' Item calls below throw.
                            adoRs.Read()
                            parValue.Value = adoRs.Item(0).ToString
                            rptBpA2.ParameterFields("parPotNpwp").CurrentValues.Add(parValue)
                            parValue.Value = adoRs.Item(1).ToString
                            rptBpA2.ParameterFields("parPotKpp").CurrentValues.Add(parValue)
                            parValue.Value = adoRs.Item(2).ToString
                            rptBpA2.ParameterFields("parPotCab").CurrentValues.Add(parValue)
                            parValue.Value = adoRs.Item(3).ToString
                            rptBpA2.ParameterFields("parPotNama").CurrentValues.Add(parValue)
                            ' Must close before the same command runs the slip query.
                            adoRs.Close()

                            strSql = "select * from dat_1721a2 where masa =?" + " and tahun =?" + _
                                " and pembetulan =?" + " and nomor_bp =?"
                            ' Reusing the command avoids a second object; it carries no parameters
                            ' yet, so the four below bind positionally to the four placeholders.
                            adoCmd.CommandText = strSql
                            adoCmd.Parameters.AddWithValue("@masa", V_CMASA)
                            adoCmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
                            adoCmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
                            adoCmd.Parameters.AddWithValue("@nomor_bp", sInfoBp)
                            adoRs = adoCmd.ExecuteReader()
                            If adoRs.Read Then
                                ' Columns 4 and 5 again supply the two parMasa values through
                                ' twoDigit.
                                parValue.Value = twoDigit(adoRs.Item(4).ToString)
                                rptBpA2.ParameterFields("parMasa1").CurrentValues.Add(parValue)
                                parValue.Value = twoDigit(adoRs.Item(5).ToString)
                                rptBpA2.ParameterFields("parMasa2").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(6).ToString.Substring(0, 2) + "." + adoRs.Item(6).ToString.Substring(2, 3) + "." + adoRs.Item(6).ToString.Substring(5, 3) + "." + adoRs.Item(6).ToString.Substring(8, 1)
                                rptBpA2.ParameterFields("parNpwp").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(6).ToString.Substring(9, 3)
                                rptBpA2.ParameterFields("parKpp").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(6).ToString.Substring(12, 3)
                                rptBpA2.ParameterFields("parCab").CurrentValues.Add(parValue)
                                ' In this table column 7 feeds parNip, while parNik comes later
                                ' from column 13.
                                parValue.Value = adoRs.Item(7).ToString
                                rptBpA2.ParameterFields("parNip").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(8).ToString
                                rptBpA2.ParameterFields("parNama").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(9).ToString
                                rptBpA2.ParameterFields("parPangkat").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(10).ToString
                                rptBpA2.ParameterFields("parGol").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(11).ToString
                                rptBpA2.ParameterFields("parAlamat").CurrentValues.Add(parValue)
                                ' Column 12 holds the gender code here; "M" and "F" each mark
                                ' their own box.
                                If adoRs.Item(12).ToString = "M" Then
                                    parValue.Value = "X"
                                Else
                                    parValue.Value = ""
                                End If
                                rptBpA2.ParameterFields("parPria").CurrentValues.Add(parValue)
                                If adoRs.Item(12).ToString = "F" Then
                                    parValue.Value = "X"
                                Else
                                    parValue.Value = ""
                                End If
                                rptBpA2.ParameterFields("parWanita").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(13).ToString
                                rptBpA2.ParameterFields("parNik").CurrentValues.Add(parValue)
                                ' Column 14 chooses which marital field receives column 15; the
                                ' other two are set to empty text.
                                If adoRs.Item(14).ToString = "K" Then
                                    parValue.Value = adoRs.Item(15).ToString
                                Else
                                    parValue.Value = ""
                                End If
                                rptBpA2.ParameterFields("parKawin").CurrentValues.Add(parValue)
                                If adoRs.Item(14).ToString = "TK" Then
                                    parValue.Value = adoRs.Item(15).ToString
                                Else
                                    parValue.Value = ""
                                End If
                                rptBpA2.ParameterFields("parTidakKawin").CurrentValues.Add(parValue)
                                If adoRs.Item(14).ToString = "HB" Then
                                    parValue.Value = adoRs.Item(15).ToString
                                Else
                                    parValue.Value = ""
                                End If
                                rptBpA2.ParameterFields("parHb").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(16).ToString
                                rptBpA2.ParameterFields("parJabatan").CurrentValues.Add(parValue)
                                ' Column 17 holds the code checked against the two literals for
                                ' parKodePajak1 and parKodePajak2.
                                If adoRs.Item(17).ToString = "21-100-01" Then
                                    parValue.Value = "X"
                                Else
                                    parValue.Value = ""
                                End If
                                rptBpA2.ParameterFields("parKodePajak1").CurrentValues.Add(parValue)
                                If adoRs.Item(17).ToString = "21-100-02" Then
                                    parValue.Value = "X"
                                Else
                                    parValue.Value = ""
                                End If
                                rptBpA2.ParameterFields("parKodePajak2").CurrentValues.Add(parValue)
                                ' Columns 18 through 42 feed parB1 to parB23 and then parB23a and
                                ' parB23b, all through FORMAT_RUPIAH, so the amount block is 25
                                ' columns long.
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(18).ToString)
                                rptBpA2.ParameterFields("parB1").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(19).ToString)
                                rptBpA2.ParameterFields("parB2").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(20).ToString)
                                rptBpA2.ParameterFields("parB3").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(21).ToString)
                                rptBpA2.ParameterFields("parB4").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(22).ToString)
                                rptBpA2.ParameterFields("parB5").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(23).ToString)
                                rptBpA2.ParameterFields("parB6").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(24).ToString)
                                rptBpA2.ParameterFields("parB7").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(25).ToString)
                                rptBpA2.ParameterFields("parB8").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(26).ToString)
                                rptBpA2.ParameterFields("parB9").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(27).ToString)
                                rptBpA2.ParameterFields("parB10").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(28).ToString)
                                rptBpA2.ParameterFields("parB11").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(29).ToString)
                                rptBpA2.ParameterFields("parB12").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(30).ToString)
                                rptBpA2.ParameterFields("parB13").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(31).ToString)
                                rptBpA2.ParameterFields("parB14").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(32).ToString)
                                rptBpA2.ParameterFields("parB15").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(33).ToString)
                                rptBpA2.ParameterFields("parB16").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(34).ToString)
                                rptBpA2.ParameterFields("parB17").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(35).ToString)
                                rptBpA2.ParameterFields("parB18").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(36).ToString)
                                rptBpA2.ParameterFields("parB19").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(37).ToString)
                                rptBpA2.ParameterFields("parB20").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(38).ToString)
                                rptBpA2.ParameterFields("parB21").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(39).ToString)
                                rptBpA2.ParameterFields("parB22").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(40).ToString)
                                rptBpA2.ParameterFields("parB23").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(41).ToString)
                                rptBpA2.ParameterFields("parB23a").CurrentValues.Add(parValue)
                                parValue.Value = FORMAT_RUPIAH(adoRs.Item(42).ToString)
                                rptBpA2.ParameterFields("parB23b").CurrentValues.Add(parValue)
                                ' Column 43 is compared with four literal status texts, and only
                                ' an exact (case-insensitive) match marks the corresponding C box.
                                ' Any other text leaves all four blank.
                                If adoRs.Item(43).ToString = "Pegawai Dipindahkan" Then
                                    parValue.Value = "X"
                                Else
                                    parValue.Value = ""
                                End If
                                rptBpA2.ParameterFields("parC1").CurrentValues.Add(parValue)
                                If adoRs.Item(43).ToString = "Pegawai Pindahan" Then
                                    parValue.Value = "X"
                                Else
                                    parValue.Value = ""
                                End If
                                rptBpA2.ParameterFields("parC2").CurrentValues.Add(parValue)
                                If adoRs.Item(43).ToString = "Pegawai Baru" Then
                                    parValue.Value = "X"
                                Else
                                    parValue.Value = ""
                                End If
                                rptBpA2.ParameterFields("parC3").CurrentValues.Add(parValue)
                                If adoRs.Item(43).ToString = "Pegawai Pensiun" Then
                                    parValue.Value = "X"
                                Else
                                    parValue.Value = ""
                                End If
                                rptBpA2.ParameterFields("parC4").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(44).ToString.Substring(0, 2) + "." + adoRs.Item(44).ToString.Substring(2, 3) + "." + adoRs.Item(44).ToString.Substring(5, 3) + "." + adoRs.Item(44).ToString.Substring(8, 1)
                                rptBpA2.ParameterFields("parTtdNpwp").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(44).ToString.Substring(9, 3)
                                rptBpA2.ParameterFields("parTtdKpp").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(44).ToString.Substring(12, 3)
                                rptBpA2.ParameterFields("parTtdCab").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(45).ToString
                                rptBpA2.ParameterFields("parTtdNama").CurrentValues.Add(parValue)
                                ' Column 48 is read before columns 46 and 47. Each value goes to
                                ' its own named parameter, so the order of these blocks does not
                                ' matter to the report.
                                parValue.Value = adoRs.Item(48).ToString
                                rptBpA2.ParameterFields("parTtdNip").CurrentValues.Add(parValue)
                                ' Column 46 is cut at 0–1, 3–4 and 6–9; "DD-MM-YYYY" gives "DD",
                                ' "MM" and "YYYY".
                                parValue.Value = adoRs.Item(46).ToString.Substring(0, 2)
                                rptBpA2.ParameterFields("parDd").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(46).ToString.Substring(3, 2)
                                rptBpA2.ParameterFields("parMm").CurrentValues.Add(parValue)
                                parValue.Value = adoRs.Item(46).ToString.Substring(6, 4)
                                rptBpA2.ParameterFields("parYyyy").CurrentValues.Add(parValue)
                                ' Column 47 is passed unformatted into parPotBadan.
                                parValue.Value = adoRs.Item(47).ToString
                                rptBpA2.ParameterFields("parPotBadan").CurrentValues.Add(parValue)
                            End If
                            ' Closing here lets the next ticked row open its profile reader on
                            ' V_CONN.
                            adoRs.Close()

                            ' The report goes to the system default printer, one uncollated copy
                            ' of all pages, before the loop moves to the next row.
                            Dim objPrinterSetting As New System.Drawing.Printing.PrinterSettings
                            rptBpA2.PrintOptions.PrinterName = objPrinterSetting.PrinterName
                            rptBpA2.PrintToPrinter(1, False, 0, 0)
                        End If

                    End If
                Next
            End If
        End If
    End Sub

End Class
