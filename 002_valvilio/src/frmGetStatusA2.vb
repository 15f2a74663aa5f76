''' <summary>
''' Lets the user pick one of four mutually exclusive options and, on save, writes the matching
''' status text into the Text of SETAHUNA2 before closing the form.
''' </summary>
Public Class frmGetStatusA2

    Private Sub frmGetStatusA2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

   
    Private Sub rd1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rd1.CheckedChanged
        ' Only a change to checked does anything; clearing the other three raises their own
        ' CheckedChanged with Checked False, so those handlers do nothing and the events don't
        ' loop.
        If rd1.Checked Then
            rd2.Checked = False
            rd3.Checked = False
            rd4.Checked = False

        End If
    End Sub

    Private Sub rd2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rd2.CheckedChanged
        If rd2.Checked Then
            rd1.Checked = False
            rd3.Checked = False
            rd4.Checked = False

        End If
    End Sub

    Private Sub rd3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rd3.CheckedChanged
        If rd3.Checked Then
            rd2.Checked = False
            rd1.Checked = False
            rd4.Checked = False

        End If
    End Sub

    Private Sub rd4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rd4.CheckedChanged
        If rd4.Checked Then
            rd2.Checked = False
            rd3.Checked = False
            rd1.Checked = False

        End If
    End Sub

   
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The checks are independent, so with none selected SETAHUNA2 keeps its current text.
        If rd1.Checked Then
            SETAHUNA2.Text = "Pegawai Dipindahkan"
        End If
        If rd2.Checked Then
            SETAHUNA2.Text = "Pegawai Pindahan"
        End If
        If rd3.Checked Then
            SETAHUNA2.Text = "Pegawai Baru"
        End If
        If rd4.Checked Then
            SETAHUNA2.Text = "Pegawai Pensiun"
        End If
        ' The form closes whether or not an option was chosen.
        Me.Close()
    End Sub
End Class
