Imports System.Globalization
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Runs a form's action the way a user does, answering each message box it shows.</summary>
Module Ui
    ''' <summary>Sets the culture the programs need (frmHome refuses any other).</summary>
    Sub UseIndonesian()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("id-ID")
    End Sub

    ''' <summary>
    ''' Runs the action while a Timer closes every message box with the given answer, and answers a
    ''' file or folder dialog with the path to choose. Returns the boxes seen as "caption|text".
    ''' </summary>
    Function Answering(action As Action, Optional answer As DialogResult = DialogResult.OK, Optional choose As String = Nothing) As List(Of String)
        UseIndonesian()
        ' Mono's file dialog opens on the desktop folder, and says so in a box when there is none.
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        Dim seen As New List(Of String)
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                        Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        seen.Add(f.Text & "|" & If(text Is Nothing, "", CStr(text.GetValue(f))))
                        f.DialogResult = answer
                        f.Close()
                    ElseIf f.GetType().Name = "DialogForm" AndAlso f.Visible AndAlso choose IsNot Nothing Then
                        Dim path = choose
                        choose = Nothing
                        Const hidden = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                        Dim dialog = f.GetType().GetField("owner", hidden).GetValue(f)
                        If TypeOf dialog Is FolderBrowserDialog Then
                            CType(dialog, FolderBrowserDialog).SelectedPath = path
                            f.DialogResult = DialogResult.OK
                        Else
                            ' A file dialog takes the name typed into its box and its Open/Save button.
                            CType(GetType(FileDialog).GetField("fileNameComboBox", hidden).GetValue(dialog), ComboBox).Text = path
                            ' Posted, so this tick ends before the button's own message boxes need answering.
                            f.BeginInvoke(New Action(Sub() GetType(FileDialog).GetMethod("OnClickOpenSaveButton", hidden).Invoke(dialog, {Nothing, EventArgs.Empty})))
                        End If
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return seen
    End Function
End Module

''' <summary>What the report windows show and what printing writes.</summary>
Module Reports
    ''' <summary>The newest open window of the type.</summary>
    Function Opened(Of T As Form)() As T
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>The text the window's report viewer shows.</summary>
    Function Viewer(form As Form) As String
        Application.DoEvents()
        Dim view = form.Controls.OfType(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)().Single()
        Return view.Controls(0).Text
    End Function

    ''' <summary>What the action writes to standard output, where the printer stand-in prints.</summary>
    Function Printed(action As Action) As String
        Dim before = Console.Out
        Dim out As New IO.StringWriter
        Console.SetOut(out)
        Try
            Answering(action)
        Finally
            Console.SetOut(before)
        End Try
        Return out.ToString()
    End Function
End Module

Module Home
    ''' <summary>The program's main window, the default instance its forms name as frmHome.</summary>
    Function frmHome() As valvilio.frmHome
        Return valvilio.My.MyProject.Forms.frmHome
    End Function
End Module
