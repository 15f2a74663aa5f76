' Runs the application's main window, where menu item handlers open other forms, mostly as MDI
' children inside this one. Every child-opening handler takes the same steps: it switches this
' form into an MDI container if it is not one yet, creates a fresh instance of the target form,
' sets this form as its MdiParent and shows it non-modally. On load the form puts the assembly
' version in its title and refuses to continue unless the current culture name is id-ID. When that
' check passes, it opens frmConnectDb as the first child. The About box is the one form shown
' modally, and the Manual item opens a compiled help file from the startup folder instead of a
' form. The handlers share no fields; the only state they touch is this form's own IsMdiContainer
' flag.
Option Compare Text

Imports System.Globalization
Imports System.IO.Path

''' <summary>
''' Holds no fields of its own. Each handler works only on the form instance it creates and on this
''' form's IsMdiContainer property, so the handlers can run in any order and any number of times.
''' </summary>
Public Class frmHome
    ''' <summary>
    ''' Opens frmProfile as a child window. Nearly every handler below repeats this pattern, so a
    ''' change to how children are opened, such as reusing a window that is already open, has to be
    ''' made in each handler separately.
    ''' </summary>
    Private Sub pilihProfil_Click(sender As Object, e As EventArgs) Handles pilihProfil.Click

        ' WinForms throws an ArgumentException when MdiParent is set to a form whose
        ' IsMdiContainer is False, so the flag must be turned on before the MdiParent assignment
        ' below. After the first child has opened, later clicks skip the assignment.
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        ' A new instance is created on every click. Clicking the item while an earlier frmProfile
        ' is still open shows a second, independent copy; it does not bring the first one forward.
        Dim ns As New frmProfile
        ns.MdiParent = Me
        ' Show is non-modal and returns at once, leaving the child inside this window's client
        ' area; closing this form also closes its MDI children.
        ns.Show()
    End Sub

    Private Sub UbahPasswordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UbahPasswordToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmChangePwd
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub PTKPToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PTKPToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmPtkp
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub Pasal17ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Pasal17ToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmTarif17
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub Pasal21ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmTarif21
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub BiayaJabatanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BiayaJabatanToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmTarifJab
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub UpahHarianToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpahHarianToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmUpah
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub KodeNegaraToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KodeNegaraToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmNegara
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub KodeBagianToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KodeBagianToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmKpp
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub KodeObjekPajakToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KodeObjekPajakToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmKodePajak
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub KodeSSPToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KodeSSPToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmKodeSsp
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub PenomoranBPToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PenomoranBPToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmPenomoranBp
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub LawanTransaksiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LawanTransaksiToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmPartner
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub PegawaiA1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PegawaiA1ToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmPegawaiA1
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub PegawaiA2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PegawaiA2ToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmPegawaiA2
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub BuatSPTBaruToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BuatSPTBaruToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmCreateSPT
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub DaftarSPTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DaftarSPTToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmListSpt
        ns.MdiParent = Me
        ns.Show()
    End Sub

    ''' <summary>
    ''' About uses ShowDialog, so no MDI setup is done, because a modal dialog cannot be an MDI
    ''' child. The rest of the window stays blocked until the dialog closes, and then the handler
    ''' returns.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        Dim a As New frmAbout
        a.ShowDialog()
    End Sub

    Private Sub TidakFinalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TidakFinalToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmListBpTidakFinal
        ns.MdiParent = Me
        ns.Show()
    End Sub

    ''' <summary>
    ''' Runs once, before the form is first shown. It sets the caption and enforces the culture
    ''' rule. Only when that rule passes does it open frmConnectDb, the same form the PilihDatabase
    ''' item opens later.
    ''' </summary>
    Private Sub frmHome_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "eSPT Masa 2126 - V." & My.Application.Info.Version.ToString()
        ' CultureInfo.ToString() returns the culture name, for example "id-ID" or "en-US".
        ' Option Compare Text at the top of the file makes this "=" case-insensitive, so "ID-id"
        ' would also pass. Only that exact name is accepted. A neutral "id", or any other region,
        ' fails the check.
        If (Not CultureInfo.CurrentCulture.ToString() = "id-ID") Then
            MessageBox.Show("Regional Setting pada OS Windows tidak ditetapkan pada pilihan Indonesia. Masuk pada [Control Panel]-[Region and Language] untuk memilih Indonesia sebagai Regional Setting pada OS anda.", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            ' The modal message box above returns before this line runs, so the user reads it
            ' before the window closes. If this is the startup form, closing it ends the
            ' application.
            Me.Close()
            ' Close does not stop this handler, so Return is needed. Without it, the code below
            ' would still make this form a container and open frmConnectDb on a form that is
            ' closing.
            Return
        End If
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        ' Reached only for the id-ID culture. The PilihDatabase item creates another frmConnectDb,
        ' so choosing it while this one is still open puts two of these windows side by side.
        Dim ns As New frmConnectDb
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub FinalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FinalToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmListBpFinal
        ns.MdiParent = Me
        ns.Show()
    End Sub

    ''' <summary>
    ''' The unsuffixed A1 item opens frmListBpA1, while A1ToolStripMenuItem2 opens frmImporBpA1. The
    ''' A2 pair is split the same way, so check the suffix before editing a handler.
    ''' </summary>
    Private Sub A1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles A1ToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmListBpA1
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub SSPPbkToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SSPPbkToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmListSsp
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub DaftarBiayaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DaftarBiayaToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmBiaya
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub A2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles A2ToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmListBpA2
        ns.MdiParent = Me
        ns.Show()
    End Sub

    ''' <summary>
    ''' SatuMasaPajak and SatuTahunPajak open two separate form classes, frmDaftarPotong and
    ''' frmDaftarPotongTahunan, not one form with a mode switch.
    ''' </summary>
    Private Sub SatuMasaPajakToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SatuMasaPajakToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmDaftarPotong
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub SatuTahunPajakToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SatuTahunPajakToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmDaftarPotongTahunan
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub SPTIndukToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SPTIndukToolStripMenuItem1.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmInduk
        ns.MdiParent = Me
        ns.Show()
    End Sub

    ''' <summary>
    ''' The handler passes nothing to frmEksporRef, and likewise nothing to frmEksporBp below. Both
    ''' are built with parameterless constructors, so any input those forms use comes from somewhere
    ''' other than this handler.
    ''' </summary>
    Private Sub menuEksporRef_Click(sender As Object, e As EventArgs) Handles menuEksporRef.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmEksporRef
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub menuEksporBp_Click(sender As Object, e As EventArgs) Handles menuEksporBp.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmEksporBp
        ns.MdiParent = Me
        ns.Show()
    End Sub


    Private Sub PenerimaPenghasilanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PenerimaPenghasilanToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmImporRefPartner
        ns.MdiParent = Me
        ns.Show()
    End Sub

    ''' <summary>
    ''' This item is separate from the same-named PegawaiA1ToolStripMenuItem above. This one opens
    ''' frmImporRefA1, while the unsuffixed one opens frmPegawaiA1.
    ''' </summary>
    Private Sub PegawaiA1ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PegawaiA1ToolStripMenuItem1.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmImporRefA1
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub PegawaiA2ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PegawaiA2ToolStripMenuItem1.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmImporRefA2
        ns.MdiParent = Me
        ns.Show()
    End Sub

    ''' <summary>
    ''' TidakFinalToolStripMenuItem2 and FinalToolStripMenuItem2 open frmImporBpTf and frmImporBpF.
    ''' The unsuffixed TidakFinal and Final items open frmListBpTidakFinal and frmListBpFinal
    ''' instead.
    ''' </summary>
    Private Sub TidakFinalToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles TidakFinalToolStripMenuItem2.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmImporBpTf
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub FinalToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles FinalToolStripMenuItem2.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmImporBpF
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub PemotonganPajakBulananToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PemotonganPajakBulananToolStripMenuItem1.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmImporPot
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub A1ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles A1ToolStripMenuItem2.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmImporBpA1
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub A2ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles A2ToolStripMenuItem2.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmImporBpA2
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub JabatanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JabatanToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmJabatan
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub GolonganPangkatToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GolonganPangkatToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmGolpat
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub PelaporanSPTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PelaporanSPTToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmLaporSpt
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub PilihDatabaseToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles PilihDatabaseToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmConnectDb
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub CompactDatabaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CompactDatabaseToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmCompactDb
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub UbahUsernameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UbahUsernameToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmChangeUser
        ns.MdiParent = Me
        ns.Show()
    End Sub

    ''' <summary>
    ''' The Pesangon item opens frmTarif21, the same class that the Pasal21 handler creates, so both
    ''' routes lead to one form class.
    ''' </summary>
    Private Sub PesangonToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PesangonToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmTarif21
        ns.MdiParent = Me
        ns.Show()
    End Sub

    ''' <summary>
    ''' PNS opens frmTarif21Final, while ImbalanPNS opens frmTarif21Pns. Menu names and form names
    ''' do not line up one-to-one, so follow the New statement, not the handler name, to find which
    ''' form an item shows.
    ''' </summary>
    Private Sub PNSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PNSToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmTarif21Final
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub ManualToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManualToolStripMenuItem.Click
        ' Combine joins the folder the executable started from with the help file name, so the
        ' .chm file has to sit next to the executable. HelpNavigator.TableOfContents opens the
        ' viewer on its contents page. No child form is created here, so the MDI setup is skipped.
        Help.ShowHelp(Me.ParentForm, Combine(Application.StartupPath, "Help e-SPT Masa 21-26 2014.chm"), HelpNavigator.TableOfContents)
    End Sub

    Private Sub ImbalanPNSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImbalanPNSToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmTarif21Pns
        ns.MdiParent = Me
        ns.Show()
    End Sub

    ''' <summary>
    ''' ToolStripMenuItem1 opens frmCetak, and BuktiPotongToolStripMenuItem2 below opens frmCetakBp;
    ''' the handler names alone do not show which form each one opens.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmCetak
        ns.MdiParent = Me
        ns.Show()
    End Sub

    Private Sub BuktiPotongToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles BuktiPotongToolStripMenuItem2.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmCetakBp
        ns.MdiParent = Me
        ns.Show()
    End Sub

    ''' <summary>
    ''' SSPToolStripMenuItem opens frmImporSsp, not frmListSsp, which is opened by
    ''' SSPPbkToolStripMenuItem.
    ''' </summary>
    Private Sub SSPToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SSPToolStripMenuItem.Click
        If Me.IsMdiContainer = False Then
            Me.IsMdiContainer = True
        End If
        Dim ns As New frmImporSsp
        ns.MdiParent = Me
        ns.Show()
    End Sub

End Class
