' Picks one Crystal Reports form from the print code held in GLOBALPRINT, fills it from the shared
' OleDb connection and shows it in crptViewer. Most show routines follow the same path. They read
' the first row of dat_profile into the header text objects and stamp the period and year from
' V_CMASA and V_CTAHUN. They then pull the detail rows for the chosen masa, tahun and pembetulan
' into a typed dataset table, padded with blank rows to a multiple of 20, write footer totals and
' bind the table. show1721v instead passes every value as a report parameter and binds no table.
' Option Compare Text makes the GLOBALPRINT string comparisons case-insensitive.
Option Compare Text

Public Class frmDockAll
    ''' <summary>
    ''' The six Ifs are independent, but their literals are distinct, so at most one show routine
    ''' runs. A code that matches none still reaches the zoom step, leaving the viewer without a
    ''' report source.
    ''' </summary>
    Private Sub frmDockAll_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If GLOBALPRINT = "1721-I" Then
            show1721i()
        End If
        If GLOBALPRINT = "1721-I-12" Then
            show1721iy()
        End If
        If GLOBALPRINT = "1721-II" Then
            show1721ii()
        End If
        If GLOBALPRINT = "1721-III" Then
            show1721iii()
        End If
        If GLOBALPRINT = "1721-IV" Then
            show1721iv()
        End If
        If GLOBALPRINT = "1721-V" Then
            show1721v()
        End If

        ' Codes "1721", "1721-IV" and "1721-V" are displayed at 150 percent. Every other code,
        ' including "1721-I", "1721-II" and "1721-III", is displayed at 100.
        If GLOBALPRINT = "1721" Or GLOBALPRINT = "1721-IV" Or GLOBALPRINT = "1721-V" Then
            crptViewer.Zoom(150)
        Else
            crptViewer.Zoom(100)
        End If

    End Sub

#Region "SUB CRYSTAL REPORT"

    ''' <summary>
    ''' Monthly variant of the 1721-I layout. It fills Crystal_Report11721i from dat_1721i_detail
    ''' plus the B totals in dat_1721i_header, and marks the monthly box. show1721iy uses the same
    ''' report class and differs in its sources and in which box gets the "x".
    ''' </summary>
    Public Sub show1721i()											' INDUK PASAL 21
        Dim Report As Crystal_Report11721i = New Crystal_Report11721i


        ' Header objects live in Section2 and footer totals in Section5. The string keys must
        ' match the object names in the report design.
        Dim txtMm As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtMm")
        Dim txtYyyy As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtYyyy")
        Dim txtNpwp9 As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtNpwp9")
        Dim txtKpp As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtKpp")
        Dim txtCab As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtCab")
        Dim txt1M As CrystalDecisions.CrystalReports.Engine.TextObject, txt1Y As CrystalDecisions.CrystalReports.Engine.TextObject
        txt1M = Report.Section2.ReportObjects("txt1M")
        txt1Y = Report.Section2.ReportObjects("txt1Y")

        Dim txtJmlBrutoA As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section5.ReportObjects("txtJmlBrutoA")
        Dim txtJmlPphA As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section5.ReportObjects("txtJmlPphA")
        Dim txtJmlBrutoB As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section5.ReportObjects("txtJmlBrutoB")
        Dim txtJmlPegB As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section5.ReportObjects("txtJmlPegB")

        Dim txtJmlBruto As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section5.ReportObjects("txtJmlBruto")
        Dim txtJmlPph As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section5.ReportObjects("txtJmlPph")


        ' OpenCon runs before V_CONN is handed to the command. The same Command object is then
        ' reused for every query in this routine.
        OpenCon()
        Dim sqlstring As String = "select * from dat_profile"
        Dim Command As New OleDb.OleDbCommand(sqlstring, V_CONN)
        Dim DataReader As OleDb.OleDbDataReader

        DataReader = Command.ExecuteReader
        ' The result of Read is not checked, so the code assumes dat_profile has at least one row.
        ' With no row, reading DataReader(0) throws InvalidOperationException.
        DataReader.Read()
        txtNpwp9.Text = DataReader(0).ToString.Substring(0, 2) & "." & DataReader(0).ToString.Substring(2, 3) & "." & DataReader(0).ToString.Substring(5, 3) & "." & DataReader(0).ToString.Substring(8, 1)
        txtKpp.Text = DataReader(1).ToString
        txtCab.Text = DataReader(2).ToString
        DataReader.Close()

        txtMm.Text = twoDigit(V_CMASA)
        txtYyyy.Text = V_CTAHUN
        ' The "x" goes in the monthly box (txt1M) and the yearly box is cleared. show1721iy does
        ' the reverse.
        txt1M.Text = "x"
        txt1Y.Text = ""
        'JML TTP (PEGAWAI)


        Dim cr1721i As New ds1721i
        ' Rows are filled by column position, not name, so the ds1721i table's column order is
        ' part of the contract. Column 0 is the running index I.
        Dim tbl1721i As DataTable = cr1721i.Tables("tbl1721i")
        Dim Row As DataRow
        Dim I As Integer = 0
        Dim jmlBrutoB As Long = 0
        Dim jmlBrutoA As Long = 0
        Dim jmlPphA As Long = 0


        ' OleDb binds the ? placeholders by position, so parameters must be added in the order
        ' masa, tahun, pembetulan. They stay on the command and are reused unchanged by the header
        ' query below.
        Command.CommandText = "select npwp,nama,kode_pajak,jml_bruto,jml_pph,kode_negara from dat_1721i_detail where masa=? and tahun =? and pembetulan =?"
        Command.Parameters.AddWithValue("@masa", V_CMASA)
        Command.Parameters.AddWithValue("@tahun", V_CTAHUN)
        Command.Parameters.AddWithValue("@pembetulan", V_CFIX)
        DataReader = Command.ExecuteReader

        Do While DataReader.Read

            Row = tbl1721i.NewRow()
            Row(0) = I
            Row(1) = FORMAT_NPWP(DataReader(0).ToString)
            Row(2) = DataReader(1).ToString



            ' The detail table has no proof-of-deduction number or date, so those columns and
            ' Row(8) are left blank.
            Row(3) = ""
            Row(4) = ""

            Row(5) = DataReader(2).ToString
            Row(6) = FORMAT_RUPIAH(DataReader(3).ToString)
            Row(7) = FORMAT_RUPIAH(DataReader(4).ToString)
            Row(8) = ""
            Row(9) = DataReader(5).ToString

            ' Totals are kept as Int64 parsed from the column text. A NULL reads as "" and a value
            ' with a decimal point is not an integer string, and either case makes Convert.ToInt64
            ' throw FormatException.
            jmlBrutoA += Convert.ToInt64(DataReader(3).ToString)
            jmlPphA += Convert.ToInt64(DataReader(4).ToString)

            tbl1721i.Rows.Add(Row)
            I += 1

        Loop
        DataReader.Close()
        Do While I Mod 20 <> 0 Or I = 0
            Row = tbl1721i.NewRow()
            Row(0) = I
            Row(1) = ""
            Row(2) = ""
            Row(3) = ""
            Row(4) = ""
            Row(5) = ""
            Row(6) = ""
            Row(7) = ""
            Row(8) = ""
            Row(9) = ""
            tbl1721i.Rows.Add(Row)
            I += 1
        Loop
        txtJmlBrutoA.Text = FORMAT_RUPIAH(jmlBrutoA)
        txtJmlPphA.Text = FORMAT_RUPIAH(jmlPphA)

        ' Runs with the three parameters already bound above. Only the first header row is used,
        ' and a missing row makes the column reads throw.
        Command.CommandText = "select jumlah_b, bruto_b, pen_jumlah_b, pen_bruto_b from dat_1721i_header where masa=? and tahun =? and pembetulan =?"
        DataReader = Command.ExecuteReader

        DataReader.Read()
        ' The B employee count is jumlah_b plus pen_jumlah_b. For example, 5 and 2 display as 7.
        txtJmlPegB.Text = FORMAT_RUPIAH(Convert.ToInt64(DataReader(0).ToString) + Convert.ToInt64(DataReader(2).ToString))

        ' The B gross is bruto_b plus pen_bruto_b. It is kept in jmlBrutoB so it can join the
        ' grand total.
        jmlBrutoB = Convert.ToInt64(DataReader(1).ToString) + Convert.ToInt64(DataReader(3).ToString)
        txtJmlBrutoB.Text = FORMAT_RUPIAH(jmlBrutoB)

        DataReader.Close()
        ' Grand gross is the detail sum from part A plus the header total from part B. Grand PPh
        ' comes from part A only, because part B supplies no PPh figure here.
        txtJmlBruto.Text = FORMAT_RUPIAH(jmlBrutoA + jmlBrutoB)
        txtJmlPph.Text = FORMAT_RUPIAH(jmlPphA)

        ' The data source is set before the report is handed to the viewer, so the viewer renders
        ' the filled table.
        Report.SetDataSource(cr1721i.Tables("tbl1721i"))
        crptViewer.ReportSource = Report
    End Sub

    Public Sub show1721iy()								' LAMPIRAN INDUK TAHUNAN
        Dim Report As Crystal_Report11721i = New Crystal_Report11721i


        Dim txtMm As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtMm")
        Dim txtYyyy As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtYyyy")
        Dim txtNpwp9 As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtNpwp9")
        Dim txtKpp As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtKpp")
        Dim txtCab As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtCab")
        Dim txt1M As CrystalDecisions.CrystalReports.Engine.TextObject, txt1Y As CrystalDecisions.CrystalReports.Engine.TextObject
        txt1M = Report.Section2.ReportObjects("txt1M")
        txt1Y = Report.Section2.ReportObjects("txt1Y")

        Dim txtJmlBrutoA As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section5.ReportObjects("txtJmlBrutoA")
        Dim txtJmlPphA As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section5.ReportObjects("txtJmlPphA")
        Dim txtJmlBrutoB As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section5.ReportObjects("txtJmlBrutoB")
        Dim txtJmlPegB As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section5.ReportObjects("txtJmlPegB")

        Dim txtJmlBruto As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section5.ReportObjects("txtJmlBruto")
        Dim txtJmlPph As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section5.ReportObjects("txtJmlPph")


        OpenCon()
        Dim sqlstring As String = "select * from dat_profile"
        Dim Command As New OleDb.OleDbCommand(sqlstring, V_CONN)
        Dim DataReader As OleDb.OleDbDataReader

        DataReader = Command.ExecuteReader
        DataReader.Read()
        txtNpwp9.Text = DataReader(0).ToString.Substring(0, 2) & "." & DataReader(0).ToString.Substring(2, 3) & "." & DataReader(0).ToString.Substring(5, 3) & "." & DataReader(0).ToString.Substring(8, 1)
        txtKpp.Text = DataReader(1).ToString
        txtCab.Text = DataReader(2).ToString
        DataReader.Close()

        txtMm.Text = twoDigit(V_CMASA)
        txtYyyy.Text = V_CTAHUN
        txt1M.Text = ""
        ' Marks the yearly box and clears the monthly one, the reverse of show1721i.
        txt1Y.Text = "x"
        'JML TTP (PEGAWAI)

        Dim cr1721i As New ds1721i
        Dim tbl1721i As DataTable = cr1721i.Tables("tbl1721i")
        Dim Row As DataRow
        Dim I As Integer = 0
        Dim jmlBrutoB As Long = 0
        Dim jmlBrutoA As Long = 0
        Dim jmlPphA As Long = 0


        ' Gross comes from jml_8 and PPh from jml_20 in this table. The acquisition-period columns
        ' feed Row(8).
        Command.CommandText = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_8,jml_20,masa_perolehan1,masa_perolehan2,kode_negara from dat_1721a1 where masa=? and tahun =? and pembetulan =? and jml_19 > 0"
        Command.Parameters.AddWithValue("@masa", V_CMASA)
        Command.Parameters.AddWithValue("@tahun", V_CTAHUN)
        Command.Parameters.AddWithValue("@pembetulan", V_CFIX)
        DataReader = Command.ExecuteReader

        Do While DataReader.Read

            Row = tbl1721i.NewRow()
            Row(0) = I
            Row(1) = FORMAT_NPWP(DataReader(0).ToString)
            Row(2) = DataReader(1).ToString
            Row(3) = DataReader(2).ToString
            Row(4) = DataReader(3).ToString
            Row(5) = DataReader(4).ToString
            Row(6) = FORMAT_RUPIAH(DataReader(5).ToString)
            Row(7) = FORMAT_RUPIAH(DataReader(6).ToString)
            ' Row(8) concatenates twoDigit of masa_perolehan1 and twoDigit of masa_perolehan2 into
            ' one cell.
            Row(8) = twoDigit(DataReader(7).ToString) & twoDigit(DataReader(8).ToString)
            Row(9) = DataReader(9).ToString

            jmlBrutoA += Convert.ToInt64(DataReader(5).ToString)
            jmlPphA += Convert.ToInt64(DataReader(6).ToString)

            tbl1721i.Rows.Add(Row)
            I += 1

        Loop
        DataReader.Close()

        ' Parameters are not added again because the three bound at 203–205 are still on the
        ' command and in the same order. In this table gross is jml_11 and PPh jml_23, and there
        ' is no country column, so Row(9) stays blank.
        Command.CommandText = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_11,jml_23,masa_perolehan1,masa_perolehan2 from dat_1721a2 where masa=? and tahun =? and pembetulan =? and jml_22 > 0"
        DataReader = Command.ExecuteReader

        Do While DataReader.Read

            Row = tbl1721i.NewRow()
            Row(0) = I
            Row(1) = FORMAT_NPWP(DataReader(0).ToString)
            Row(2) = DataReader(1).ToString
            Row(3) = DataReader(2).ToString
            Row(4) = DataReader(3).ToString
            Row(5) = DataReader(4).ToString
            Row(6) = FORMAT_RUPIAH(DataReader(5).ToString)
            Row(7) = FORMAT_RUPIAH(DataReader(6).ToString)
            Row(8) = twoDigit(DataReader(7).ToString) & twoDigit(DataReader(8).ToString)
            Row(9) = ""

            jmlBrutoA += Convert.ToInt64(DataReader(5).ToString)
            jmlPphA += Convert.ToInt64(DataReader(6).ToString)

            tbl1721i.Rows.Add(Row)
            I += 1

        Loop
        DataReader.Close()
        ' Same padding rule as show1721i, applied after both row sources so the combined count
        ' reaches a multiple of 20, with a minimum of 20.
        Do While I Mod 20 <> 0 Or I = 0
            Row = tbl1721i.NewRow()
            Row(0) = I
            Row(1) = ""
            Row(2) = ""
            Row(3) = ""
            Row(4) = ""
            Row(5) = ""
            Row(6) = ""
            Row(7) = ""
            Row(8) = ""
            Row(9) = ""
            tbl1721i.Rows.Add(Row)
            I += 1
        Loop
        txtJmlBrutoA.Text = FORMAT_RUPIAH(jmlBrutoA)
        txtJmlPphA.Text = FORMAT_RUPIAH(jmlPphA)

        ' The yearly B totals come from dat_1721i_year. Unlike the monthly header, there are no
        ' pen_ columns to add, so jumlah_b and bruto_b are shown as read.
        Command.CommandText = "select jumlah_b, bruto_b from dat_1721i_year where masa=? and tahun =? and pembetulan =?"
        DataReader = Command.ExecuteReader

        DataReader.Read()
        txtJmlPegB.Text = FORMAT_RUPIAH(DataReader(0).ToString)
        txtJmlBrutoB.Text = FORMAT_RUPIAH(DataReader(1).ToString)
        jmlBrutoB = Convert.ToInt64(DataReader(1).ToString)
        DataReader.Close()
        ' Grand gross again adds the part A sum to the part B total, and grand PPh again comes
        ' from part A alone.
        txtJmlBruto.Text = FORMAT_RUPIAH(jmlBrutoA + jmlBrutoB)
        txtJmlPph.Text = FORMAT_RUPIAH(jmlPphA)

        Report.SetDataSource(cr1721i.Tables("tbl1721i"))
        crptViewer.ReportSource = Report
    End Sub

    ''' <summary>
    ''' Fills Crystal_Report11721ii from dat_1721vi into the nine-column tbl1721ii, with Row(8)
    ''' holding kode_negara. Gross and PPh are summed into the two footer totals.
    ''' </summary>
    Public Sub show1721ii()
        Dim Report As Crystal_Report11721ii = New Crystal_Report11721ii


        Dim txtMm As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtMm")
        Dim txtYyyy As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtYyyy")
        Dim txtNpwp9 As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtNpwp9")
        Dim txtKpp As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtKpp")
        Dim txtCab As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtCab")

        Dim txtJmlBruto As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section5.ReportObjects("txtJmlBruto")
        Dim txtJmlPph As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section5.ReportObjects("txtJmlPph")


        OpenCon()
        Dim sqlstring As String = "select * from dat_profile"
        Dim Command As New OleDb.OleDbCommand(sqlstring, V_CONN)
        Dim DataReader As OleDb.OleDbDataReader

        DataReader = Command.ExecuteReader
        DataReader.Read()
        txtNpwp9.Text = DataReader(0).ToString.Substring(0, 2) & "." & DataReader(0).ToString.Substring(2, 3) & "." & DataReader(0).ToString.Substring(5, 3) & "." & DataReader(0).ToString.Substring(8, 1)
        txtKpp.Text = DataReader(1).ToString
        txtCab.Text = DataReader(2).ToString
        DataReader.Close()

        txtMm.Text = twoDigit(V_CMASA)
        txtYyyy.Text = V_CTAHUN


        Dim cr1721ii As New ds1721ii
        Dim tbl1721ii As DataTable = cr1721ii.Tables("tbl1721ii")
        Dim Row As DataRow
        Dim I As Integer = 0
        Dim jmlBruto As Long = 0
        Dim jmlPph As Long = 0


        ' Positional parameters as in the other routines, bound in the order masa, tahun,
        ' pembetulan.
        Command.CommandText = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_bruto,jml_pph,kode_negara from dat_1721vi where masa=? and tahun =? and pembetulan =?"
        Command.Parameters.AddWithValue("@masa", V_CMASA)
        Command.Parameters.AddWithValue("@tahun", V_CTAHUN)
        Command.Parameters.AddWithValue("@pembetulan", V_CFIX)
        DataReader = Command.ExecuteReader

        Do While DataReader.Read

            Row = tbl1721ii.NewRow()
            Row(0) = I
            Row(1) = FORMAT_NPWP(DataReader(0).ToString)
            Row(2) = DataReader(1).ToString
            Row(3) = DataReader(2).ToString
            Row(4) = DataReader(3).ToString
            Row(5) = DataReader(4).ToString
            Row(6) = FORMAT_RUPIAH(DataReader(5).ToString)
            Row(7) = FORMAT_RUPIAH(DataReader(6).ToString)
            Row(8) = DataReader(7).ToString

            ' Sums are parsed from text, so a NULL or non-integer gross or PPh value throws
            ' FormatException.
            jmlBruto += Convert.ToInt64(DataReader(5).ToString)
            jmlPph += Convert.ToInt64(DataReader(6).ToString)

            tbl1721ii.Rows.Add(Row)
            I += 1

        Loop
        DataReader.Close()
        ' Pads tbl1721ii to a multiple of 20 rows, with at least 20, filling all nine columns with
        ' empty strings.
        Do While I Mod 20 <> 0 Or I = 0
            Row = tbl1721ii.NewRow()
            Row(0) = I
            Row(1) = ""
            Row(2) = ""
            Row(3) = ""
            Row(4) = ""
            Row(5) = ""
            Row(6) = ""
            Row(7) = ""
            Row(8) = ""
            tbl1721ii.Rows.Add(Row)
            I += 1
        Loop
        txtJmlBruto.Text = FORMAT_RUPIAH(jmlBruto)
        txtJmlPph.Text = FORMAT_RUPIAH(jmlPph)

        Report.SetDataSource(cr1721ii.Tables("tbl1721ii"))
        crptViewer.ReportSource = Report
    End Sub

    ''' <summary>
    ''' Fills Crystal_Report11721iii from dat_1721vii. Rows have eight columns, with no country
    ''' code.
    ''' </summary>
    Public Sub show1721iii()
        Dim Report As Crystal_Report11721iii = New Crystal_Report11721iii


        Dim txtMm As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtMm")
        Dim txtYyyy As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtYyyy")
        Dim txtNpwp9 As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtNpwp9")
        Dim txtKpp As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtKpp")
        Dim txtCab As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtCab")

        ' The footer objects in this report are named txtTotalBruto and txtTotalPph, even though
        ' the locals reuse the txtJml names from the other routines.
        Dim txtJmlBruto As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section5.ReportObjects("txtTotalBruto")
        Dim txtJmlPph As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section5.ReportObjects("txtTotalPph")


        OpenCon()
        Dim sqlstring As String = "select * from dat_profile"
        Dim Command As New OleDb.OleDbCommand(sqlstring, V_CONN)
        Dim DataReader As OleDb.OleDbDataReader

        DataReader = Command.ExecuteReader
        DataReader.Read()
        txtNpwp9.Text = DataReader(0).ToString.Substring(0, 2) & "." & DataReader(0).ToString.Substring(2, 3) & "." & DataReader(0).ToString.Substring(5, 3) & "." & DataReader(0).ToString.Substring(8, 1)
        txtKpp.Text = DataReader(1).ToString
        txtCab.Text = DataReader(2).ToString
        DataReader.Close()

        txtMm.Text = twoDigit(V_CMASA)
        txtYyyy.Text = V_CTAHUN


        Dim cr1721iii As New ds1721iii
        Dim tbl1721iii As DataTable = cr1721iii.Tables("tbl1721iii")
        Dim Row As DataRow
        Dim I As Integer = 0
        Dim jmlBruto As Long = 0
        Dim jmlPph As Long = 0


        Command.CommandText = "select npwp,nama,nomor_bp,tanggal_bp,kode_pajak,jml_bruto,jml_pph from dat_1721vii where masa=? and tahun =? and pembetulan =?"
        Command.Parameters.AddWithValue("@masa", V_CMASA)
        Command.Parameters.AddWithValue("@tahun", V_CTAHUN)
        Command.Parameters.AddWithValue("@pembetulan", V_CFIX)
        DataReader = Command.ExecuteReader

        Do While DataReader.Read

            Row = tbl1721iii.NewRow()
            Row(0) = I
            Row(1) = FORMAT_NPWP(DataReader(0).ToString)
            Row(2) = DataReader(1).ToString
            Row(3) = DataReader(2).ToString
            Row(4) = DataReader(3).ToString
            Row(5) = DataReader(4).ToString
            Row(6) = FORMAT_RUPIAH(DataReader(5).ToString)
            Row(7) = FORMAT_RUPIAH(DataReader(6).ToString)

            jmlBruto += Convert.ToInt64(DataReader(5).ToString)
            jmlPph += Convert.ToInt64(DataReader(6).ToString)

            tbl1721iii.Rows.Add(Row)
            I += 1

        Loop
        DataReader.Close()
        ' Same 20-row padding rule, over eight columns.
        Do While I Mod 20 <> 0 Or I = 0
            Row = tbl1721iii.NewRow()
            Row(0) = I
            Row(1) = ""
            Row(2) = ""
            Row(3) = ""
            Row(4) = ""
            Row(5) = ""
            Row(6) = ""
            Row(7) = ""
            tbl1721iii.Rows.Add(Row)
            I += 1
        Loop
        txtJmlBruto.Text = FORMAT_RUPIAH(jmlBruto)
        txtJmlPph.Text = FORMAT_RUPIAH(jmlPph)

        Report.SetDataSource(cr1721iii.Tables("tbl1721iii"))
        crptViewer.ReportSource = Report
    End Sub

    ''' <summary>
    ''' Fills Crystal_Report11721iv from dat_1721iv, with a single PPh total in txtTotal.
    ''' </summary>
    Public Sub show1721iv()
        Dim Report As Crystal_Report11721iv = New Crystal_Report11721iv


        Dim txtMm As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtMm")
        Dim txtYyyy As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtYyyy")
        Dim txtNpwp9 As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtNpwp9")
        Dim txtKpp As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtKpp")
        Dim txtCab As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section2.ReportObjects("txtCab")

        Dim txtTotal As CrystalDecisions.CrystalReports.Engine.TextObject = Report.Section5.ReportObjects("txtTotal")


        OpenCon()
        Dim sqlstring As String = "select * from dat_profile"
        Dim Command As New OleDb.OleDbCommand(sqlstring, V_CONN)
        Dim DataReader As OleDb.OleDbDataReader

        DataReader = Command.ExecuteReader
        DataReader.Read()
        txtNpwp9.Text = DataReader(0).ToString.Substring(0, 2) & "." & DataReader(0).ToString.Substring(2, 3) & "." & DataReader(0).ToString.Substring(5, 3) & "." & DataReader(0).ToString.Substring(8, 1)
        txtKpp.Text = DataReader(1).ToString
        txtCab.Text = DataReader(2).ToString
        DataReader.Close()

        txtMm.Text = twoDigit(V_CMASA)
        txtYyyy.Text = V_CTAHUN

        Dim cr1721iv As New ds1721iv
        Dim tbl1721iv As DataTable = cr1721iv.Tables("tbl1721iv")
        Dim Row As DataRow
        Dim I As Integer = 0
        Dim jmlPph As Long = 0
        ' "select *" means the row mapping below depends on the table's physical column order.
        ' Columns 3 through 8 are copied, and column 7 is the amount that is both formatted and
        ' summed.
        Command.CommandText = "select * from dat_1721iv where masa=? and tahun =? and pembetulan =?"
        Command.Parameters.AddWithValue("@masa", V_CMASA)
        Command.Parameters.AddWithValue("@tahun", V_CTAHUN)
        Command.Parameters.AddWithValue("@pembetulan", V_CFIX)
        DataReader = Command.ExecuteReader

        Do While DataReader.Read

            Row = tbl1721iv.NewRow()
            Row(0) = I
            Row(1) = DataReader(3).ToString
            Row(2) = DataReader(4).ToString
            Row(3) = DataReader(5).ToString
            Row(4) = DataReader(6).ToString
            Row(5) = FORMAT_RUPIAH(DataReader(7).ToString)
            Row(6) = DataReader(8).ToString
            tbl1721iv.Rows.Add(Row)
            ' Only column 7 contributes to jmlPph. For example, rows holding 1000 and 2500 give a
            ' txtTotal built from 3500.
            jmlPph += Convert.ToInt64(DataReader(7).ToString)
            I += 1

        Loop
        DataReader.Close()
        ' Same 20-row padding rule, over seven columns.
        Do While I Mod 20 <> 0 Or I = 0
            Row = tbl1721iv.NewRow()
            Row(0) = I
            Row(1) = ""
            Row(2) = ""
            Row(3) = ""
            Row(4) = ""
            Row(5) = ""
            Row(6) = ""
            tbl1721iv.Rows.Add(Row)
            I += 1
        Loop

        txtTotal.Text = FORMAT_RUPIAH(jmlPph)

        Report.SetDataSource(cr1721iv.Tables("tbl1721iv"))

        crptViewer.ReportSource = Report
    End Sub


    ''' <summary>
    ''' Fills Crystal_Report11721v entirely through parameter fields, without a dataset. It uses the
    ''' first dat_profile row for the header and the first dat_1721v row for ten cost amounts and
    ''' their total.
    ''' </summary>
    Public Sub show1721v()
        Dim Report As Crystal_Report11721v = New Crystal_Report11721v
        ' One ParameterDiscreteValue object is reused for every parameter, with its Value
        ' reassigned before each Add.
        Dim dpv As CrystalDecisions.Shared.ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue

        OpenCon()
        Dim sqlstring As String = "select * from dat_profile"
        Dim Command As New OleDb.OleDbCommand(sqlstring, V_CONN)
        Dim DataReader As OleDb.OleDbDataReader

        DataReader = Command.ExecuteReader
        DataReader.Read()

        crptViewer.ReportSource = Report

        dpv.Value = DataReader(0).ToString.Substring(0, 2) & "." & DataReader(0).ToString.Substring(2, 3) & "." & DataReader(0).ToString.Substring(5, 3) & "." & DataReader(0).ToString.Substring(8, 1)
        Report.ParameterFields("pNpwp9").CurrentValues.Add(dpv)
        dpv.Value = DataReader(1).ToString
        Report.ParameterFields("pKpp").CurrentValues.Add(dpv)
        dpv.Value = DataReader(2).ToString
        Report.ParameterFields("pCab").CurrentValues.Add(dpv)

        dpv.Value = twoDigit(V_CMASA)
        Report.ParameterFields("pMasa").CurrentValues.Add(dpv)
        dpv.Value = V_CTAHUN
        Report.ParameterFields("pTahun").CurrentValues.Add(dpv)

        DataReader.Close()

        ' Only the first matching dat_1721v row is read. With no row, the column reads below
        ' throw.
        Command.CommandText = "select * from dat_1721v where masa=? and tahun =? and pembetulan =?"
        Command.Parameters.AddWithValue("@masa", V_CMASA)
        Command.Parameters.AddWithValue("@tahun", V_CTAHUN)
        Command.Parameters.AddWithValue("@pembetulan", V_CFIX)
        DataReader = Command.ExecuteReader
        DataReader.Read()

        ' Columns 3 through 12 map in order onto pBiaya1 through pBiaya10.
        dpv.Value = FORMAT_RUPIAH(DataReader(3).ToString)
        Report.ParameterFields("pBiaya1").CurrentValues.Add(dpv)
        dpv.Value = FORMAT_RUPIAH(DataReader(4).ToString)
        Report.ParameterFields("pBiaya2").CurrentValues.Add(dpv)
        dpv.Value = FORMAT_RUPIAH(DataReader(5).ToString)
        Report.ParameterFields("pBiaya3").CurrentValues.Add(dpv)
        dpv.Value = FORMAT_RUPIAH(DataReader(6).ToString)
        Report.ParameterFields("pBiaya4").CurrentValues.Add(dpv)
        dpv.Value = FORMAT_RUPIAH(DataReader(7).ToString)
        Report.ParameterFields("pBiaya5").CurrentValues.Add(dpv)
        dpv.Value = FORMAT_RUPIAH(DataReader(8).ToString)
        Report.ParameterFields("pBiaya6").CurrentValues.Add(dpv)
        dpv.Value = FORMAT_RUPIAH(DataReader(9).ToString)
        Report.ParameterFields("pBiaya7").CurrentValues.Add(dpv)
        dpv.Value = FORMAT_RUPIAH(DataReader(10).ToString)
        Report.ParameterFields("pBiaya8").CurrentValues.Add(dpv)
        dpv.Value = FORMAT_RUPIAH(DataReader(11).ToString)
        Report.ParameterFields("pBiaya9").CurrentValues.Add(dpv)
        dpv.Value = FORMAT_RUPIAH(DataReader(12).ToString)
        Report.ParameterFields("pBiaya10").CurrentValues.Add(dpv)
        ' pBiayaT is the Int64 sum of the same ten columns. For example, 100, 200 and eight zeros
        ' give 300, which is then formatted. Any NULL or non-integer column makes Convert.ToInt64
        ' throw FormatException.
        dpv.Value = FORMAT_RUPIAH(Convert.ToInt64(DataReader(3).ToString) + Convert.ToInt64(DataReader(4).ToString) + Convert.ToInt64(DataReader(5).ToString) + Convert.ToInt64(DataReader(6).ToString) + Convert.ToInt64(DataReader(7).ToString) + Convert.ToInt64(DataReader(8).ToString) + Convert.ToInt64(DataReader(9).ToString) + Convert.ToInt64(DataReader(10).ToString) + Convert.ToInt64(DataReader(11).ToString) + Convert.ToInt64(DataReader(12).ToString))
        Report.ParameterFields("pBiayaT").CurrentValues.Add(dpv)

        ' No SetDataSource call follows, because this report receives all its values through
        ' parameters.
        DataReader.Close()

    End Sub

#End Region

End Class
