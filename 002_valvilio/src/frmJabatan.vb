''' <summary>Kode > Jabatan: the job titles the A1 and A2 slips name.</summary>
Public Class frmJabatan
    Inherits frmKodeNama

    Public Sub New()
        MyBase.New("ref_jabatan", "Jabatan")
        Text = "Daftar Jabatan"
        Label2.Text = "Jabatan :"
        nama.HeaderText = "Jabatan"
    End Sub
End Class
