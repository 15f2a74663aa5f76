''' <summary>
''' Switches frmHome menu items on and off from the shared state of the opened SPT held in V_CMASA,
''' V_CTAHUN, V_CFIX and V_EDIT. EnableMenu and DisableMenu toggle the four top-level choices
''' together, while the SPT pair toggles the form and print items and the BP export and import
''' entries. BukaSPT ties these together whenever an SPT is opened.
''' </summary>
Module mdlMenu

    ''' <summary>
    ''' Public module field, so any code in the program can reach this frmListSsp form through it.
    ''' </summary>
    Public FSSP As frmListSsp


    Public Sub EnableMenu()
        frmHome.pilihSpt.Enabled = True
        frmHome.pilihProfil.Enabled = True
        frmHome.pilihRef.Enabled = True
        frmHome.pilihCsv.Enabled = True
    End Sub

    Public Sub EnableMenuSPT()
        frmHome.pilihForm.Enabled = True
        frmHome.pilihCetak.Enabled = True
        ' BP export and import are shown only when V_EDIT is 1; otherwise their visibility is left
        ' as it was.
        If V_EDIT = 1 Then
            frmHome.menuEksporBp.Visible = True
            frmHome.menuImporBp.Visible = True
        End If

    End Sub

    Public Sub DisableMenu()
        frmHome.pilihSpt.Enabled = False
        frmHome.pilihProfil.Enabled = False
        frmHome.pilihRef.Enabled = False
        frmHome.pilihCsv.Enabled = False
    End Sub

    Public Sub DisableMenuSPT()
        frmHome.pilihForm.Enabled = False
        frmHome.pilihCetak.Enabled = False
        frmHome.menuEksporBp.Visible = False
        frmHome.menuImporBp.Visible = False
    End Sub

    Public Sub DetectDecember()
        ' The A1, full-year and cost-list items open only for masa 12, A2 also needs isA2() to be
        ' true, and all four are switched off for every other month.
        If V_CMASA = 12 Then
            frmHome.A1ToolStripMenuItem.Enabled = True
            frmHome.SatuTahunPajakToolStripMenuItem.Enabled = True
            frmHome.DaftarBiayaToolStripMenuItem.Enabled = True
            If isA2() Then
                frmHome.A2ToolStripMenuItem.Enabled = True
            Else
                frmHome.A2ToolStripMenuItem.Enabled = False
            End If
        Else
            frmHome.A1ToolStripMenuItem.Enabled = False
            frmHome.A2ToolStripMenuItem.Enabled = False
            frmHome.SatuTahunPajakToolStripMenuItem.Enabled = False
            frmHome.DaftarBiayaToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the SPT now held in V_CMASA, V_CTAHUN and V_CFIX in the status bar and sets the SPT
    ''' menus for it. DisableMenuSPT comes first, as EnableMenuSPT never hides the BP export and
    ''' import of a view-only SPT.
    ''' </summary>
    Public Sub BukaSPT()
        ' V_CFIX 0 marks the normal return, and any other value is shown as its correction number,
        ' so V_CMASA 3 with V_CFIX 2 shows "03", the year and "(Pembetulan ke-2)".
        If V_CFIX = 0 Then
            frmHome.statusMasa.Text = "Masa Pajak yang sedang dibuka: " & twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Normal)"
        Else
            frmHome.statusMasa.Text = "Masa Pajak yang sedang dibuka: " & twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Pembetulan ke-" & V_CFIX & ")"
        End If
        Call DisableMenuSPT()
        Call EnableMenuSPT()
        Call DetectDecember()
    End Sub

    Public Sub OpenLog()
        ' Opens Explorer on the errorlog folder beside the executable, with the path wrapped in
        ' quotes so a directory containing spaces stays one argument.
        Process.Start("explorer.exe", """" & My.Application.Info.DirectoryPath & "\errorlog""")
    End Sub
End Module
