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
                        Dim dialog = f.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                        CallByName(dialog, If(TypeOf dialog Is FolderBrowserDialog, "SelectedPath", "FileName"), CallType.Let, choose)
                        f.DialogResult = DialogResult.OK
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
