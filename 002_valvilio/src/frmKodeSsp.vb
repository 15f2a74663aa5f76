''' <summary>Kode > Kode SSP: the KJS codes the SSP/Pbk list offers.</summary>
Public Class frmKodeSsp
    Inherits frmKodeNama

    Public Sub New()
        MyBase.New("ref_kodessp", "Kode SSP")
        Text = "Daftar Kode SSP"
        Label1.Text = "Kode SSP :"
        kode.HeaderText = "Kode SSP"
        txtkode.MaxLength = 3
    End Sub
End Class
