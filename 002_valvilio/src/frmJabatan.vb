''' <summary>Kode > Jabatan: a list of job titles, kept for reference.</summary>
Public Class frmJabatan
    Inherits frmKodeNama

    Public Sub New()
        MyBase.New("ref_jabatan", "Jabatan")
        Text = "Daftar Jabatan"
        Label2.Text = "Jabatan :"
        nama.HeaderText = "Jabatan"
    End Sub
End Class
