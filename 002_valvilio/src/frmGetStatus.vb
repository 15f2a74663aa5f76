''' <summary>
''' Lets the user pick one of five options and, on Save, turns that choice into a status text
''' written to SETAHUN and, for two of the options, a "Y" or "N" in PINDAH. The five CheckedChanged
''' handlers keep the options mutually exclusive, and btnSave_Click reads whichever one is checked
''' before closing the form.
''' </summary>
Public Class frmGetStatus

    ''' <summary>
    ''' When one button becomes checked, its handler unchecks the other four; their own handlers
    ''' then see Checked = False and do nothing, so the clearing never cascades.
    ''' </summary>
    Private Sub rd1_CheckedChanged(sender As Object, e As EventArgs) Handles rd1.CheckedChanged
        If rd1.Checked = True Then
            rd2.Checked = False
            rd3.Checked = False
            rd4.Checked = False
            rd5.Checked = False
        End If
    End Sub

    Private Sub rd2_CheckedChanged(sender As Object, e As EventArgs) Handles rd2.CheckedChanged
        If rd2.Checked = True Then
            rd1.Checked = False
            rd3.Checked = False
            rd4.Checked = False
            rd5.Checked = False
        End If

    End Sub

    Private Sub rd3_CheckedChanged(sender As Object, e As EventArgs) Handles rd3.CheckedChanged
        If rd3.Checked = True Then
            rd2.Checked = False
            rd1.Checked = False
            rd4.Checked = False
            rd5.Checked = False
        End If
    End Sub

    Private Sub rd4_CheckedChanged(sender As Object, e As EventArgs) Handles rd4.CheckedChanged
        If rd4.Checked = True Then
            rd2.Checked = False
            rd3.Checked = False
            rd1.Checked = False
            rd5.Checked = False
        End If
    End Sub

    Private Sub rd5_CheckedChanged(sender As Object, e As EventArgs) Handles rd5.CheckedChanged
        If rd5.Checked = True Then
            rd2.Checked = False
            rd3.Checked = False
            rd4.Checked = False
            rd1.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The handlers leave at most one button checked, so at most one branch below runs; with none
    ''' checked, the form closes and PINDAH and SETAHUN stay untouched.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If rd1.Checked = True Then
            PINDAH = "Y"
            SETAHUN.Text = "Pegawai Dipindahkan"
        End If

        ' rd2, rd4 and rd5 set only the text, so PINDAH keeps whatever value it already held.
        If rd2.Checked = True Then
            SETAHUN.Text = "Pegawai Baru"
        End If

        If rd3.Checked = True Then
            PINDAH = "N"
            SETAHUN.Text = "Pegawai Dipindahkan2"
        End If

        If rd4.Checked = True Then
            SETAHUN.Text = "Pegawai Baru"
        End If

        If rd5.Checked = True Then
            SETAHUN.Text = "Pegawai Pindahan"
        End If

        ' Both writes happen before the close, so their values are already set once the form is
        ' gone.
        Me.Close()

    End Sub

    Private Sub frmGetStatus_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

End Class
