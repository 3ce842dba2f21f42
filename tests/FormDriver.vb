<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shows Form1 as the program does, in a fresh working folder, and answers its message boxes.
''' </summary>
Module FormDriver

    ''' <summary>
    ''' Mono meets an exception in an event handler by closing the program, which asks to confirm;
    ''' this hands it to the test instead.
    ''' </summary>
    Sub New()
        AddHandler Application.ThreadException, Sub(sender, e) Throw e.Exception
    End Sub

    ''' <summary>
    ''' A fresh working folder with a HorseList.dat of the names given, if any.
    ''' </summary>
    Function Start(ParamArray names() As String) As Form1
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        If names.Length > 0 Then File.WriteAllLines(Path.Combine(folder, "HorseList.dat"), names)
        Environment.CurrentDirectory = folder
        Dim form As New Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Sub ShowTab(ByVal form As Form, ByVal page As String)
        Ctl(form, "TabControl1").SelectedTab = Ctl(form, page)
        Application.DoEvents()
    End Sub

    Function Ctl(ByVal form As Form, ByVal name As String) As Object
        Return form.Controls.Find(name, True)(0)
    End Function

    ''' <summary>
    ''' Runs the action, answering the first message box it shows; returns that box's text, or
    ''' Nothing when none was shown.
    ''' </summary>
    Function Answer(ByVal action As Action, Optional ByVal reply As DialogResult = DialogResult.OK) As String
        Dim text As String = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms
                    If box.GetType().Name = "MessageBoxForm" Then
                        timer.Stop()
                        ' Mono's message box draws its text itself and keeps it in this field.
                        text = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(box)
                        box.DialogResult = reply
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return text
    End Function

    Function Names(ByVal grid As DataGridView) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
    End Function

End Module
