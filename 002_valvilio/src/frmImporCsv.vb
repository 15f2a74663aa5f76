Option Compare Text
''' <summary>
''' The window the CSV imports share, as frmImporBpA1 has it: choose a file and see its rows,
''' import them into the table, open the error log. Each import gives its header, its table and
''' the check of one row.
''' </summary>
Public MustInherit Class frmImporCsv
    Private ReadOnly v_header As String
    Private ReadOnly v_nama As String
    Private ReadOnly v_tabel As String
    Private ReadOnly v_bulat() As Integer
    Private ReadOnly v_angka() As Integer

    ''' <summary>
    ''' header: the file's first line; nama: the error log's name part; bulat, angka: the fields
    ''' stored as whole numbers and as amounts.
    ''' </summary>
    Protected Sub New(ByVal header As String, ByVal nama As String, ByVal tabel As String, ByVal bulat() As Integer, ByVal angka() As Integer)
        InitializeComponent()
        v_header = header
        v_nama = nama
        v_tabel = tabel
        v_bulat = bulat
        v_angka = angka
    End Sub

    ''' <summary>The faults found in one row, or "" when it may go in.</summary>
    Protected MustOverride Function cekBaris(ByVal A() As String) As String

    Private Sub frmImporCsv_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The slips and SSP go into the open SPT; the references belong to no SPT.
        If Not v_tabel.StartsWith("dat_") Then
            Label8.Visible = False
            lblMasaPajak.Visible = False
        ElseIf V_CFIX = 0 Then
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Normal)"
        Else
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Pembetulan ke-" & V_CFIX & ")"
        End If
    End Sub

    Private Sub btnGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGet.Click
        OpenFileDialog1.Filter = "CSV Files (*.csv*)|*.csv"
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            If TampilCsv(dgView, OpenFileDialog1.FileName, v_header) Then
                txtPath.Text = OpenFileDialog1.FileName
                lblTotal.Text = dgView.Rows.Count
            End If
        End If
    End Sub

    Private Sub btnImpor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpor.Click
        If txtPath.Text = "" Then Exit Sub
        ImporCsv(txtPath.Text, v_header, v_nama, v_tabel, v_bulat, v_angka, AddressOf cekBaris)
    End Sub

    Private Sub btnLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLog.Click
        OpenLog()
    End Sub
End Class
