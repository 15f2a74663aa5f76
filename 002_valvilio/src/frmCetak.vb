' Prints the monthly and yearly 1721 tax attachments for one period: the masa, tahun and
' pembetulan held in V_CMASA, V_CTAHUN and V_CFIX, which every query filters on. Each print button
' follows the same path when chkDirect is checked. It opens the shared V_CONN through OpenCon,
' reads the company row from dat_profile into the report header, fills a typed DataSet table from
' the period's detail rows, pads it with blank rows, writes totals into report text objects, and
' sends the report straight to the default printer. When chkDirect is unchecked, the handler only
' sets the GLOBALPRINT key and opens frmDockAll inside frmHome. The 1721 button differs: it checks
' that the main SPT has been saved before opening frmDock1721.
Option Compare Text

Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.OleDb

Public Class frmCetak
    ''' <summary>
    ''' Runs once when the form opens, so the caption and the enabled state of the December-only
    ''' buttons reflect the period current at that moment; changing V_CMASA later does not update
    ''' either.
    ''' </summary>
    Private Sub frmCetak_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A V_CFIX of 0 marks the original return; any other value is shown as the correction
        ' number, e.g. masa 3, tahun 2020 and V_CFIX 2 give the caption "03 - 2020 (Pembetulan
        ' ke-2)" if twoDigit pads 3 to "03".
        If V_CFIX = 0 Then
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Normal)"
        Else
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Pembetulan ke-" & V_CFIX & ")"
        End If
        ' The yearly 1721-I list and the 1721-V cost form are for the December SPT only. Nothing
        ' in this form enables them again, so the masa at load time decides.
        If Not V_CMASA = 12 Then
            btn1721iy.Enabled = False
            btn1721v.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Binds the current period to a command whose SQL ends with "masa = ? and tahun = ? and
    ''' pembetulan = ?". OLE DB binds "?" placeholders by position, not by name, so the three
    ''' AddWithValue calls must stay in this order: masa, tahun, pembetulan.
    ''' </summary>
    Private Sub SetPeriodParameters(ByVal vCmd As OleDbCommand)
        ' Each handler reuses one OleDbCommand for several queries in turn. Without this Clear,
        ' every call would append another three values and the command would carry more parameters
        ' than the SQL has placeholders.
        vCmd.Parameters.Clear()
        vCmd.Parameters.AddWithValue("@masa", V_CMASA)
        vCmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
        vCmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
    End Sub

    ''' <summary>
    ''' Gatekeeper for the 1721 detail entry form: it reads the period's dat_spt row and opens
    ''' frmDock1721 only if that row's e5 column holds a value.
    ''' </summary>
    Private Sub btn1721_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1721.Click
        Dim vCmd As OleDbCommand
        Dim vReader As OleDbDataReader
        Dim sql As String

        OpenCon()

        ' The check depends on a dat_spt row existing for the exact masa, tahun and pembetulan;
        ' the query reads only the first row returned.
        sql = "SELECT e5 FROM dat_spt where masa = ? and tahun = ? and pembetulan = ?"
        vCmd = New OleDbCommand(sql, V_CONN)
        SetPeriodParameters(vCmd)

        vReader = vCmd.ExecuteReader
        vReader.Read()

        ' A DBNull e5 also converts to an empty string here, so both a NULL and an empty value
        ' count as "main SPT not yet saved" and block the form.
        If vReader.Item(0).ToString = "" Then
            MessageBox.Show("SPT Induk harus disimpan terlebih dahulu", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Else
            ' The detail form is an MDI child of frmHome, so it opens inside the main window
            ' rather than as a separate top-level form.
            Dim vForm As New frmDock1721
            vForm.MdiParent = frmHome
            vForm.Show()
        End If
        ' The reader is closed on both branches so V_CONN has no open reader when the next query
        ' runs on it.
        vReader.Close()
    End Sub

    ''' <summary>
    ''' Prints the monthly 1721-I list. Section A lists rows from dat_1721i_detail; section B takes
    ''' employee counts and gross amounts from dat_1721i_header. Both are printed on
    ''' Crystal_Report11721i.
    ''' </summary>
    Private Sub btn1721im_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1721im.Click

        ' chkDirect decides between printing immediately without a preview and handing off to
        ' frmDockAll; nothing else in the handler differs between the two modes.
        If chkDirect.Checked = True Then
            Dim cryRpt As New Crystal_Report11721i

            ' Header fields sit in Section2 and total fields in Section5 of the report. The names
            ' passed to ReportObjects must match the report layout exactly, and each object must
            ' be a TextObject or DirectCast throws.
            Dim Masa As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtMm"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim Tahun As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtYyyy"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim Npwp As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtNpwp9"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim Kpp As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtKpp"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim Cab As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtCab"), CrystalDecisions.CrystalReports.Engine.TextObject)

            Dim x1M As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txt1M"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim x1Y As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txt1Y"), CrystalDecisions.CrystalReports.Engine.TextObject)

            Dim JmlBrutoA As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section5.ReportObjects("txtJmlBrutoA"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim JmlPphA As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section5.ReportObjects("txtJmlPphA"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim JmlBrutoB As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section5.ReportObjects("txtJmlBrutoB"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim JmlPegB As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section5.ReportObjects("txtJmlPegB"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim JmlBruto As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section5.ReportObjects("txtJmlBruto"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim JmlPph As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section5.ReportObjects("txtJmlPph"), CrystalDecisions.CrystalReports.Engine.TextObject)

            Dim vCmd As OleDbCommand
            Dim vReader As OleDbDataReader
            Dim sql As String

            ' All queries in this handler run on the shared V_CONN that OpenCon prepares; the
            ' profile reader must be closed before the next ExecuteReader on the same connection.
            OpenCon()

            ' select * makes the code depend on the column order of dat_profile: column 0 is read
            ' as the NPWP, 1 as the KPP and 2 as the branch. Only the first row is used.
            sql = "select * from dat_profile"
            vCmd = New OleDbCommand(sql, V_CONN)
            vReader = vCmd.ExecuteReader
            vReader.Read()

            Npwp.Text = vReader.Item(0).ToString.Substring(0, 2) + "." + vReader.Item(0).ToString.Substring(2, 3) + "." + vReader.Item(0).ToString.Substring(5, 3) + "." + vReader.Item(0).ToString.Substring(8, 1)
            Kpp.Text = vReader.Item(1).ToString
            Cab.Text = vReader.Item(2).ToString

            vReader.Close()

            Masa.Text = twoDigit(V_CMASA)
            Tahun.Text = V_CTAHUN

            ' The "x" marks the monthly box and clears the yearly box; the yearly handler sets the
            ' opposite pair on the same report.
            x1M.Text = "x"
            x1Y.Text = ""

            ' ds1721i is a typed DataSet whose tbl1721i table the report is bound to. Columns are
            ' filled by index, so their order must match that table's definition.
            Dim cryDs As New ds1721i
            Dim cryTbl As DataTable = cryDs.Tables("tbl1721i")
            Dim cryRow As DataRow
            Dim i As Integer = 0

            ' Totals are kept as Int64 and summed from the raw column values, not from the
            ' formatted strings put into the rows.
            Dim sumBruto As Int64 = 0
            Dim sumBrutoB As Int64 = 0
            Dim sumPph As Int64 = 0

            ' Section A rows for the period; the query result order is whatever the database
            ' returns, since there is no ORDER BY.
            sql = "select npwp,nama,kode_pajak,jml_bruto,jml_pph,kode_negara from dat_1721i_detail where masa = ? and tahun = ? and pembetulan = ?"
            ' Reusing vCmd keeps it on V_CONN; only the text and, through SetPeriodParameters, the
            ' parameters change.
            vCmd.CommandText = sql
            SetPeriodParameters(vCmd)
            vReader = vCmd.ExecuteReader

            ' i numbers the printed rows from 1 and, after the loop, holds the count of real rows
            ' for the padding step.
            While vReader.Read
                i = i + 1
                cryRow = cryTbl.NewRow
                cryRow.Item(0) = i
                cryRow.Item(1) = FORMAT_NPWP(vReader.Item(0).ToString)
                cryRow.Item(2) = vReader.Item(1).ToString
                ' Columns 3, 4 and 8 of tbl1721i hold values that the yearly list fills; this
                ' monthly list leaves them blank.
                cryRow.Item(3) = ""
                cryRow.Item(4) = ""
                cryRow.Item(5) = vReader.Item(2).ToString
                cryRow.Item(6) = FORMAT_RUPIAH(vReader.Item(3).ToString)
                cryRow.Item(7) = FORMAT_RUPIAH(vReader.Item(4).ToString)
                cryRow.Item(8) = ""
                cryRow.Item(9) = vReader.Item(5).ToString
                ' Convert.ToInt64 needs a whole-number string, so an empty (NULL) or decimal
                ' jml_bruto or jml_pph throws a FormatException and stops the print.
                sumBruto = sumBruto + Convert.ToInt64(vReader.Item(3).ToString)
                sumPph = sumPph + Convert.ToInt64(vReader.Item(4).ToString)
                cryTbl.Rows.Add(cryRow)
            End While
            vReader.Close()

            ' Pads the table with numbered blank rows until the count is a non-zero multiple of
            ' 20, which fills the last printed block. For example, 23 rows get 17 blanks, ending
            ' at 40; 20 rows get none; 0 rows get 20 blanks, because the i = 0 test keeps the loop
            ' going past zero.
            While Not i Mod 20 = 0 Or i = 0
                i = i + 1
                cryRow = cryTbl.NewRow
                cryRow.Item(0) = i
                cryRow.Item(1) = ""
                cryRow.Item(2) = ""
                cryRow.Item(3) = ""
                cryRow.Item(4) = ""
                cryRow.Item(5) = ""
                cryRow.Item(6) = ""
                cryRow.Item(7) = ""
                cryRow.Item(8) = ""
                cryRow.Item(9) = ""
                cryTbl.Rows.Add(cryRow)
            End While

            ' The section A totals cover only the real rows; padding rows add nothing.
            JmlBrutoA.Text = FORMAT_RUPIAH(sumBruto)
            JmlPphA.Text = FORMAT_RUPIAH(sumPph)

            ' Section B comes from one header row per period, and only the first row is read.
            ' jumlah_b and pen_jumlah_b are added together, and so are bruto_b and pen_bruto_b.
            sql = "select jumlah_b, bruto_b, pen_jumlah_b, pen_bruto_b from dat_1721i_header where masa = ? and tahun = ? and pembetulan = ?"
            vCmd.CommandText = sql
            SetPeriodParameters(vCmd)
            vReader = vCmd.ExecuteReader

            vReader.Read()
            ' The employee count is the sum of the two count columns, e.g. 4 and 1 give 5, passed
            ' through FORMAT_RUPIAH like the money fields.
            JmlPegB.Text = FORMAT_RUPIAH(Convert.ToInt64(vReader.Item(0).ToString) + Convert.ToInt64(vReader.Item(2).ToString))
            ' The section B gross is kept in sumBrutoB because it is needed again for the grand
            ' total.
            sumBrutoB = Convert.ToInt64(vReader.Item(1).ToString) + Convert.ToInt64(vReader.Item(3).ToString)
            JmlBrutoB.Text = FORMAT_RUPIAH(sumBrutoB)
            vReader.Close()

            ' The grand gross adds sections A and B, e.g. 5,000,000 from the rows plus 2,000,000 +
            ' 1,000,000 from the header gives 8,000,000. The PPh total is section A's only,
            ' because section B supplies no tax amount.
            JmlBruto.Text = FORMAT_RUPIAH(sumBruto + sumBrutoB)
            JmlPph.Text = FORMAT_RUPIAH(sumPph)

            ' The data source is set after all rows, including the padding, are added, so the
            ' report sees the complete table.
            cryRpt.SetDataSource(cryDs.Tables("tbl1721i"))
            ' A new PrinterSettings instance carries the system default printer name, so the
            ' report goes to whatever printer is the default at print time.
            Dim ps As New System.Drawing.Printing.PrinterSettings
            cryRpt.PrintOptions.PrinterName = ps.PrinterName
            ' Prints one copy, uncollated; a start and end page of 0 print the whole report.
            cryRpt.PrintToPrinter(1, False, 0, 0)

        Else
            ' The preview path passes only this key; each handler in the form uses a different
            ' value, so frmDockAll can tell which report was requested.
            GLOBALPRINT = "1721-I"
            Dim vForm As New frmDockAll
            vForm.MdiParent = frmHome
            vForm.Show()
        End If


    End Sub

    ''' <summary>
    ''' Yearly 1721-I list, available only when the period is December (see the load handler). It
    ''' uses the same report as the monthly list but takes section A rows from two tables and
    ''' section B from dat_1721i_year.
    ''' </summary>
    Private Sub btn1721iy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1721iy.Click
        If chkDirect.Checked = True Then
            Dim cryRpt As New Crystal_Report11721i

            Dim Masa As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtMm"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim Tahun As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtYyyy"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim Npwp As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtNpwp9"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim Kpp As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtKpp"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim Cab As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtCab"), CrystalDecisions.CrystalReports.Engine.TextObject)

            Dim x1M As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txt1M"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim x1Y As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txt1Y"), CrystalDecisions.CrystalReports.Engine.TextObject)

            Dim JmlBrutoA As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section5.ReportObjects("txtJmlBrutoA"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim JmlPphA As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section5.ReportObjects("txtJmlPphA"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim JmlBrutoB As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section5.ReportObjects("txtJmlBrutoB"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim JmlPegB As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section5.ReportObjects("txtJmlPegB"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim JmlBruto As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section5.ReportObjects("txtJmlBruto"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim JmlPph As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section5.ReportObjects("txtJmlPph"), CrystalDecisions.CrystalReports.Engine.TextObject)

            Dim vCmd As OleDbCommand
            Dim vReader As OleDbDataReader
            Dim sql As String

            OpenCon()

            sql = "select * from dat_profile"
            vCmd = New OleDbCommand(sql, V_CONN)
            vReader = vCmd.ExecuteReader
            vReader.Read()

            Npwp.Text = vReader.Item(0).ToString.Substring(0, 2) + "." + vReader.Item(0).ToString.Substring(2, 3) + "." + vReader.Item(0).ToString.Substring(5, 3) + "." + vReader.Item(0).ToString.Substring(8, 1)
            Kpp.Text = vReader.Item(1).ToString
            Cab.Text = vReader.Item(2).ToString

            vReader.Close()

            Masa.Text = twoDigit(V_CMASA)
            Tahun.Text = V_CTAHUN

            ' Marks the yearly box instead of the monthly one.
            x1M.Text = ""
            x1Y.Text = "x"

            Dim cryDs As New ds1721i
            Dim cryTbl As DataTable = cryDs.Tables("tbl1721i")
            Dim cryRow As DataRow
            Dim i As Integer = 0

            Dim sumBruto As Int64 = 0
            Dim sumBrutoB As Int64 = 0
            Dim sumPph As Int64 = 0

            ' First source for section A: dat_1721a1 rows for the period whose jml_19 is above
            ' zero. jml_8 is printed and summed as gross and jml_20 as PPh.
            sql = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_8,jml_20,masa_perolehan1,masa_perolehan2,kode_negara from dat_1721a1 where masa = ? and tahun = ? and pembetulan = ? and jml_19 > 0"
            vCmd.CommandText = sql
            SetPeriodParameters(vCmd)
            vReader = vCmd.ExecuteReader

            While vReader.Read
                i = i + 1
                cryRow = cryTbl.NewRow
                cryRow.Item(0) = i
                cryRow.Item(1) = FORMAT_NPWP(vReader.Item(0).ToString)
                cryRow.Item(2) = vReader.Item(1).ToString
                cryRow.Item(3) = vReader.Item(2).ToString
                cryRow.Item(4) = vReader.Item(3).ToString
                cryRow.Item(5) = vReader.Item(4).ToString
                cryRow.Item(6) = FORMAT_RUPIAH(vReader.Item(5).ToString)
                cryRow.Item(7) = FORMAT_RUPIAH(vReader.Item(6).ToString)
                ' The period column joins the start and end masa values, each passed through
                ' twoDigit, with no separator.
                cryRow.Item(8) = twoDigit(vReader.Item(7).ToString) + twoDigit(vReader.Item(8).ToString)
                cryRow.Item(9) = vReader.Item(9).ToString
                sumBruto = sumBruto + Convert.ToInt64(vReader.Item(5).ToString)
                sumPph = sumPph + Convert.ToInt64(vReader.Item(6).ToString)
                cryTbl.Rows.Add(cryRow)
            End While
            vReader.Close()

            ' Second source: dat_1721a2 rows with jml_22 above zero, using jml_11 as gross and
            ' jml_23 as PPh. The query has no kode_negara column, so column 9 is left blank.
            sql = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_11,jml_23,masa_perolehan1,masa_perolehan2 from dat_1721a2 where masa = ? and tahun = ? and pembetulan = ? and jml_22 > 0"
            vCmd.CommandText = sql
            SetPeriodParameters(vCmd)
            vReader = vCmd.ExecuteReader

            While vReader.Read
                ' i is not reset between the two loops, so row numbers run on from the dat_1721a1
                ' rows, and the padding step counts both sets together.
                i = i + 1
                cryRow = cryTbl.NewRow
                cryRow.Item(0) = i
                cryRow.Item(1) = FORMAT_NPWP(vReader.Item(0).ToString)
                cryRow.Item(2) = vReader.Item(1).ToString
                cryRow.Item(3) = vReader.Item(2).ToString
                cryRow.Item(4) = vReader.Item(3).ToString
                cryRow.Item(5) = vReader.Item(4).ToString
                cryRow.Item(6) = FORMAT_RUPIAH(vReader.Item(5).ToString)
                cryRow.Item(7) = FORMAT_RUPIAH(vReader.Item(6).ToString)
                cryRow.Item(8) = twoDigit(vReader.Item(7).ToString) + twoDigit(vReader.Item(8).ToString)
                cryRow.Item(9) = ""
                sumBruto = sumBruto + Convert.ToInt64(vReader.Item(5).ToString)
                sumPph = sumPph + Convert.ToInt64(vReader.Item(6).ToString)
                cryTbl.Rows.Add(cryRow)
            End While
            vReader.Close()

            ' Same padding rule as the monthly list, applied to the combined count, e.g. 12 rows
            ' from dat_1721a1 plus 9 from dat_1721a2 make 21, padded to 40.
            While Not i Mod 20 = 0 Or i = 0
                i = i + 1
                cryRow = cryTbl.NewRow
                cryRow.Item(0) = i
                cryRow.Item(1) = ""
                cryRow.Item(2) = ""
                cryRow.Item(3) = ""
                cryRow.Item(4) = ""
                cryRow.Item(5) = ""
                cryRow.Item(6) = ""
                cryRow.Item(7) = ""
                cryRow.Item(8) = ""
                cryRow.Item(9) = ""
                cryTbl.Rows.Add(cryRow)
            End While

            JmlBrutoA.Text = FORMAT_RUPIAH(sumBruto)
            JmlPphA.Text = FORMAT_RUPIAH(sumPph)

            ' Yearly section B takes a single count and gross from dat_1721i_year with no second
            ' pair to add, unlike the monthly header.
            sql = "select jumlah_b, bruto_b from dat_1721i_year where masa = ? and tahun = ? and pembetulan = ?"
            vCmd.CommandText = sql
            SetPeriodParameters(vCmd)
            vReader = vCmd.ExecuteReader

            vReader.Read()
            ' The count and gross are formatted straight from the column text, but the gross is
            ' also parsed to Int64 because the grand total needs it.
            JmlPegB.Text = FORMAT_RUPIAH(vReader.Item(0).ToString)
            JmlBrutoB.Text = FORMAT_RUPIAH(vReader.Item(1).ToString)
            sumBrutoB = Convert.ToInt64(vReader.Item(1).ToString)
            vReader.Close()

            ' Grand gross is the section A rows from both tables plus the yearly section B gross;
            ' PPh again comes only from section A.
            JmlBruto.Text = FORMAT_RUPIAH(sumBruto + sumBrutoB)
            JmlPph.Text = FORMAT_RUPIAH(sumPph)

            cryRpt.SetDataSource(cryDs.Tables("tbl1721i"))
            Dim ps As New System.Drawing.Printing.PrinterSettings
            cryRpt.PrintOptions.PrinterName = ps.PrinterName
            cryRpt.PrintToPrinter(1, False, 0, 0)
        Else
            ' A separate key from the monthly "1721-I", so the preview path can tell the yearly
            ' list apart.
            GLOBALPRINT = "1721-I-12"
            Dim vForm As New frmDockAll
            vForm.MdiParent = frmHome
            vForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Prints the 1721-II list from dat_1721vi rows of the period on Crystal_Report11721ii. It
    ''' follows the same steps as the monthly 1721-I list but has no section B and nine table
    ''' columns.
    ''' </summary>
    Private Sub btn1721ii_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1721ii.Click
        If chkDirect.Checked = True Then
            Dim cryRpt As New Crystal_Report11721ii

            Dim Masa As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtMm"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim Tahun As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtYyyy"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim Npwp As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtNpwp9"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim Kpp As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtKpp"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim Cab As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtCab"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim JmlBruto As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section5.ReportObjects("txtJmlBruto"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim JmlPph As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section5.ReportObjects("txtJmlPph"), CrystalDecisions.CrystalReports.Engine.TextObject)

            Dim vCmd As OleDbCommand
            Dim vReader As OleDbDataReader
            Dim sql As String

            OpenCon()

            sql = "select * from dat_profile"
            vCmd = New OleDbCommand(sql, V_CONN)
            vReader = vCmd.ExecuteReader
            vReader.Read()

            Npwp.Text = vReader.Item(0).ToString.Substring(0, 2) + "." + vReader.Item(0).ToString.Substring(2, 3) + "." + vReader.Item(0).ToString.Substring(5, 3) + "." + vReader.Item(0).ToString.Substring(8, 1)
            Kpp.Text = vReader.Item(1).ToString
            Cab.Text = vReader.Item(2).ToString

            vReader.Close()

            Masa.Text = twoDigit(V_CMASA)
            Tahun.Text = V_CTAHUN

            Dim cryDs As New ds1721ii
            Dim cryTbl As DataTable = cryDs.Tables("tbl1721ii")
            Dim cryRow As DataRow
            Dim i As Integer = 0

            Dim sumBruto As Int64 = 0
            Dim sumPph As Int64 = 0

            ' Gross and PPh come from jml_bruto and jml_pph, which are both printed and summed;
            ' kode_negara goes to the last column.
            sql = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_bruto,jml_pph,kode_negara from dat_1721vi where masa = ? and tahun = ? and pembetulan = ?"
            vCmd.CommandText = sql
            SetPeriodParameters(vCmd)
            vReader = vCmd.ExecuteReader

            While vReader.Read
                i = i + 1
                cryRow = cryTbl.NewRow
                cryRow.Item(0) = i
                cryRow.Item(1) = FORMAT_NPWP(vReader.Item(0).ToString)
                cryRow.Item(2) = vReader.Item(1).ToString
                cryRow.Item(3) = vReader.Item(2).ToString
                cryRow.Item(4) = vReader.Item(3).ToString
                cryRow.Item(5) = vReader.Item(4).ToString
                cryRow.Item(6) = FORMAT_RUPIAH(vReader.Item(5).ToString)
                cryRow.Item(7) = FORMAT_RUPIAH(vReader.Item(6).ToString)
                ' tbl1721ii has nine columns (0 to 8), one fewer than tbl1721i, so both the data
                ' rows and the padding rows stop at index 8.
                cryRow.Item(8) = vReader.Item(7).ToString
                sumBruto = sumBruto + Convert.ToInt64(vReader.Item(5).ToString)
                sumPph = sumPph + Convert.ToInt64(vReader.Item(6).ToString)
                cryTbl.Rows.Add(cryRow)
            End While
            vReader.Close()

            ' Pads to a non-zero multiple of 20 as in the 1721-I lists, e.g. 7 rows get 13 blanks.
            While Not i Mod 20 = 0 Or i = 0
                i = i + 1
                cryRow = cryTbl.NewRow
                cryRow.Item(0) = i
                cryRow.Item(1) = ""
                cryRow.Item(2) = ""
                cryRow.Item(3) = ""
                cryRow.Item(4) = ""
                cryRow.Item(5) = ""
                cryRow.Item(6) = ""
                cryRow.Item(7) = ""
                cryRow.Item(8) = ""
                cryTbl.Rows.Add(cryRow)
            End While

            ' The two totals are the column sums over the real rows only.
            JmlBruto.Text = FORMAT_RUPIAH(sumBruto)
            JmlPph.Text = FORMAT_RUPIAH(sumPph)

            cryRpt.SetDataSource(cryDs.Tables("tbl1721ii"))
            Dim ps As New System.Drawing.Printing.PrinterSettings
            cryRpt.PrintOptions.PrinterName = ps.PrinterName
            cryRpt.PrintToPrinter(1, False, 0, 0)
        Else
            ' Preview key for this list.
            GLOBALPRINT = "1721-II"
            Dim vForm As New frmDockAll
            vForm.MdiParent = frmHome
            vForm.Show()
        End If
    End Sub


    ''' <summary>
    ''' Prints the 1721-III list from dat_1721vii rows of the period on Crystal_Report11721iii. It
    ''' follows the same steps as 1721-II with eight columns and no country code.
    ''' </summary>
    Private Sub btn1721iii_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1721iii.Click
        If chkDirect.Checked = True Then
            Dim cryRpt As New Crystal_Report11721iii

            Dim Masa As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtMm"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim Tahun As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtYyyy"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim Npwp As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtNpwp9"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim Kpp As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtKpp"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim Cab As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtCab"), CrystalDecisions.CrystalReports.Engine.TextObject)

            ' This report names its total fields txtTotalBruto and txtTotalPph, unlike the
            ' txtJmlBruto and txtJmlPph used by the other lists.
            Dim JmlBruto As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section5.ReportObjects("txtTotalBruto"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim JmlPph As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section5.ReportObjects("txtTotalPph"), CrystalDecisions.CrystalReports.Engine.TextObject)

            Dim vCmd As OleDbCommand
            Dim vReader As OleDbDataReader
            Dim sql As String

            OpenCon()

            sql = "select * from dat_profile"
            vCmd = New OleDbCommand(sql, V_CONN)
            vReader = vCmd.ExecuteReader
            vReader.Read()

            Npwp.Text = vReader.Item(0).ToString.Substring(0, 2) + "." + vReader.Item(0).ToString.Substring(2, 3) + "." + vReader.Item(0).ToString.Substring(5, 3) + "." + vReader.Item(0).ToString.Substring(8, 1)
            Kpp.Text = vReader.Item(1).ToString
            Cab.Text = vReader.Item(2).ToString

            vReader.Close()

            Masa.Text = twoDigit(V_CMASA)
            Tahun.Text = V_CTAHUN

            Dim cryDs As New ds1721iii
            Dim cryTbl As DataTable = cryDs.Tables("tbl1721iii")
            Dim cryRow As DataRow
            Dim i As Integer = 0
            Dim sumBruto As Int64 = 0
            Dim sumPph As Int64 = 0

            ' Seven selected columns map to table columns 1 to 7 after the row number; jml_bruto
            ' and jml_pph are summed.
            sql = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_bruto,jml_pph from dat_1721vii where masa = ? and tahun = ? and pembetulan = ?"
            vCmd.CommandText = sql
            SetPeriodParameters(vCmd)
            vReader = vCmd.ExecuteReader

            While vReader.Read
                i = i + 1
                cryRow = cryTbl.NewRow
                cryRow.Item(0) = i
                cryRow.Item(1) = FORMAT_NPWP(vReader.Item(0).ToString)
                cryRow.Item(2) = vReader.Item(1).ToString
                cryRow.Item(3) = vReader.Item(2).ToString
                cryRow.Item(4) = vReader.Item(3).ToString
                cryRow.Item(5) = vReader.Item(4).ToString
                cryRow.Item(6) = FORMAT_RUPIAH(vReader.Item(5).ToString)
                cryRow.Item(7) = FORMAT_RUPIAH(vReader.Item(6).ToString)
                sumBruto = sumBruto + Convert.ToInt64(vReader.Item(5).ToString)
                sumPph = sumPph + Convert.ToInt64(vReader.Item(6).ToString)
                cryTbl.Rows.Add(cryRow)
            End While
            vReader.Close()

            ' Padding covers the eight columns of tbl1721iii, reaching a non-zero multiple of 20.
            While Not i Mod 20 = 0 Or i = 0
                i = i + 1
                cryRow = cryTbl.NewRow
                cryRow.Item(0) = i
                cryRow.Item(1) = ""
                cryRow.Item(2) = ""
                cryRow.Item(3) = ""
                cryRow.Item(4) = ""
                cryRow.Item(5) = ""
                cryRow.Item(6) = ""
                cryRow.Item(7) = ""
                cryTbl.Rows.Add(cryRow)
            End While

            JmlBruto.Text = FORMAT_RUPIAH(sumBruto)
            JmlPph.Text = FORMAT_RUPIAH(sumPph)

            cryRpt.SetDataSource(cryDs.Tables("tbl1721iii"))
            Dim ps As New System.Drawing.Printing.PrinterSettings
            cryRpt.PrintOptions.PrinterName = ps.PrinterName
            cryRpt.PrintToPrinter(1, False, 0, 0)
        Else
            ' Preview key for this list.
            GLOBALPRINT = "1721-III"
            Dim vForm As New frmDockAll
            vForm.MdiParent = frmHome
            vForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Prints the 1721-IV list on Crystal_Report11721iv. It shows one money column and a single
    ''' grand total, with rows read by position from dat_1721iv.
    ''' </summary>
    Private Sub btn1721iv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1721iv.Click
        If chkDirect.Checked = True Then
            Dim cryRpt As New Crystal_Report11721iv
            Dim Masa As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtMm"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim Tahun As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtYyyy"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim Npwp As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtNpwp9"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim Kpp As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtKpp"), CrystalDecisions.CrystalReports.Engine.TextObject)
            Dim Cab As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section2.ReportObjects("txtCab"), CrystalDecisions.CrystalReports.Engine.TextObject)

            Dim Total As CrystalDecisions.CrystalReports.Engine.TextObject = DirectCast(cryRpt.Section5.ReportObjects("txtTotal"), CrystalDecisions.CrystalReports.Engine.TextObject)

            Dim vCmd As OleDbCommand
            Dim vReader As OleDbDataReader
            Dim sql As String

            OpenCon()

            sql = "select * from dat_profile"
            vCmd = New OleDbCommand(sql, V_CONN)
            vReader = vCmd.ExecuteReader
            vReader.Read()

            Npwp.Text = vReader.Item(0).ToString.Substring(0, 2) + "." + vReader.Item(0).ToString.Substring(2, 3) + "." + vReader.Item(0).ToString.Substring(5, 3) + "." + vReader.Item(0).ToString.Substring(8, 1)
            Kpp.Text = vReader.Item(1).ToString
            Cab.Text = vReader.Item(2).ToString

            vReader.Close()

            Masa.Text = twoDigit(V_CMASA)
            Tahun.Text = V_CTAHUN

            Dim cryDs As New ds1721iv
            Dim cryTbl As DataTable = cryDs.Tables("tbl1721iv")
            Dim cryRow As DataRow
            Dim i As Integer = 0

            Dim sumTotal As Int64 = 0

            ' select * ties the mapping below to the physical column order of dat_1721iv.
            sql = "select * from dat_1721iv where masa = ? and tahun = ? and pembetulan = ?"
            vCmd.CommandText = sql
            SetPeriodParameters(vCmd)
            vReader = vCmd.ExecuteReader

            While vReader.Read
                i = i + 1
                cryRow = cryTbl.NewRow
                cryRow.Item(0) = i

                ' The first three columns of each row are not printed; columns 3 to 8 fill table
                ' columns 1 to 6.
                cryRow.Item(1) = vReader.Item(3).ToString
                cryRow.Item(2) = vReader.Item(4).ToString
                cryRow.Item(3) = vReader.Item(5).ToString
                cryRow.Item(4) = vReader.Item(6).ToString
                cryRow.Item(5) = FORMAT_RUPIAH(vReader.Item(7).ToString)
                cryRow.Item(6) = vReader.Item(8).ToString
                cryTbl.Rows.Add(cryRow)
                ' Only column 7 is treated as money: it is formatted for the row and added to the
                ' total, so a NULL or non-integer value there throws.
                sumTotal = sumTotal + Convert.ToInt64(vReader.Item(7).ToString)
            End While
            vReader.Close()

            ' Same padding rule over the seven columns of tbl1721iv.
            While Not i Mod 20 = 0 Or i = 0
                i = i + 1
                cryRow = cryTbl.NewRow
                cryRow.Item(0) = i
                cryRow.Item(1) = ""
                cryRow.Item(2) = ""
                cryRow.Item(3) = ""
                cryRow.Item(4) = ""
                cryRow.Item(5) = ""
                cryRow.Item(6) = ""
                cryTbl.Rows.Add(cryRow)
            End While

            ' A single total, e.g. three rows of 250,000 give 750,000.
            Total.Text = FORMAT_RUPIAH(sumTotal)

            cryRpt.SetDataSource(cryDs.Tables("tbl1721iv"))
            Dim ps As New System.Drawing.Printing.PrinterSettings
            cryRpt.PrintOptions.PrinterName = ps.PrinterName
            cryRpt.PrintToPrinter(1, False, 0, 0)
        Else
            ' Preview key for this list.
            GLOBALPRINT = "1721-IV"
            Dim vForm As New frmDockAll
            vForm.MdiParent = frmHome
            vForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Prints the 1721-V cost form, available only in December. Unlike the lists, the report gets
    ''' no DataSet; every value, including the header, is passed as a named report parameter.
    ''' </summary>
    Private Sub btn1721v_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1721v.Click
        If chkDirect.Checked = True Then
            Dim cryRpt As New Crystal_Report11721v
            ' One ParameterDiscreteValue is reused: its Value is set and then added to each named
            ' parameter in turn.
            Dim crParameterValues As New CrystalDecisions.Shared.ParameterDiscreteValue

            Dim vCmd As OleDbCommand
            Dim vReader As OleDbDataReader
            Dim sql As String

            OpenCon()

            sql = "select * from dat_profile"
            vCmd = New OleDbCommand(sql, V_CONN)
            vReader = vCmd.ExecuteReader
            vReader.Read()

            crParameterValues.Value = vReader.Item(0).ToString.Substring(0, 2) + "." + vReader.Item(0).ToString.Substring(2, 3) + "." + vReader.Item(0).ToString.Substring(5, 3) + "." + vReader.Item(0).ToString.Substring(8, 1)
            cryRpt.ParameterFields("pNpwp9").CurrentValues.Add(crParameterValues)
            crParameterValues.Value = vReader.Item(1).ToString
            cryRpt.ParameterFields("pKpp").CurrentValues.Add(crParameterValues)
            crParameterValues.Value = vReader.Item(2).ToString
            cryRpt.ParameterFields("pCab").CurrentValues.Add(crParameterValues)

            ' The period values are added before the profile reader is closed; they do not depend
            ' on the reader.
            crParameterValues.Value = twoDigit(V_CMASA)
            cryRpt.ParameterFields("pMasa").CurrentValues.Add(crParameterValues)
            crParameterValues.Value = V_CTAHUN
            cryRpt.ParameterFields("pTahun").CurrentValues.Add(crParameterValues)

            vReader.Close()

            ' Only the first dat_1721v row for the period is read. Its columns 3 to 12 are taken
            ' by position as the ten cost lines pBiaya1 to pBiaya10.
            sql = "select * from dat_1721v where masa = ? and tahun = ? and pembetulan = ?"
            vCmd.CommandText = sql
            SetPeriodParameters(vCmd)
            vReader = vCmd.ExecuteReader
            ' A period with no dat_1721v row leaves the reader without a current row, so the reads
            ' below need the row to exist.
            vReader.Read()

            crParameterValues.Value = FORMAT_RUPIAH(vReader.Item(3).ToString)
            cryRpt.ParameterFields("pBiaya1").CurrentValues.Add(crParameterValues)
            crParameterValues.Value = FORMAT_RUPIAH(vReader.Item(4).ToString)
            cryRpt.ParameterFields("pBiaya2").CurrentValues.Add(crParameterValues)
            crParameterValues.Value = FORMAT_RUPIAH(vReader.Item(5).ToString)
            cryRpt.ParameterFields("pBiaya3").CurrentValues.Add(crParameterValues)
            crParameterValues.Value = FORMAT_RUPIAH(vReader.Item(6).ToString)
            cryRpt.ParameterFields("pBiaya4").CurrentValues.Add(crParameterValues)
            crParameterValues.Value = FORMAT_RUPIAH(vReader.Item(7).ToString)
            cryRpt.ParameterFields("pBiaya5").CurrentValues.Add(crParameterValues)
            crParameterValues.Value = FORMAT_RUPIAH(vReader.Item(8).ToString)
            cryRpt.ParameterFields("pBiaya6").CurrentValues.Add(crParameterValues)
            crParameterValues.Value = FORMAT_RUPIAH(vReader.Item(9).ToString)
            cryRpt.ParameterFields("pBiaya7").CurrentValues.Add(crParameterValues)
            crParameterValues.Value = FORMAT_RUPIAH(vReader.Item(10).ToString)
            cryRpt.ParameterFields("pBiaya8").CurrentValues.Add(crParameterValues)
            crParameterValues.Value = FORMAT_RUPIAH(vReader.Item(11).ToString)
            cryRpt.ParameterFields("pBiaya9").CurrentValues.Add(crParameterValues)
            crParameterValues.Value = FORMAT_RUPIAH(vReader.Item(12).ToString)
            cryRpt.ParameterFields("pBiaya10").CurrentValues.Add(crParameterValues)
            ' The total is the integer sum of the same ten raw columns, e.g. ten values of 100,000
            ' give 1,000,000. Any NULL or non-integer cost makes Convert.ToInt64 throw before
            ' printing.
            crParameterValues.Value = FORMAT_RUPIAH(Convert.ToInt64(vReader.Item(3).ToString) + Convert.ToInt64(vReader.Item(4).ToString) + Convert.ToInt64(vReader.Item(5).ToString) + Convert.ToInt64(vReader.Item(6).ToString) + Convert.ToInt64(vReader.Item(7).ToString) + Convert.ToInt64(vReader.Item(8).ToString) + Convert.ToInt64(vReader.Item(9).ToString) + Convert.ToInt64(vReader.Item(10).ToString) + Convert.ToInt64(vReader.Item(11).ToString) + Convert.ToInt64(vReader.Item(12).ToString))
            cryRpt.ParameterFields("pBiayaT").CurrentValues.Add(crParameterValues)
            vReader.Close()

            ' Sent to the default printer with the same print settings as the lists.
            Dim ps As New System.Drawing.Printing.PrinterSettings
            cryRpt.PrintOptions.PrinterName = ps.PrinterName
            cryRpt.PrintToPrinter(1, False, 0, 0)
        Else
            ' Preview key for the cost form.
            GLOBALPRINT = "1721-V"
            Dim vForm As New frmDockAll
            vForm.MdiParent = frmHome
            vForm.Show()
        End If
    End Sub
End Class
