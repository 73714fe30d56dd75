''' <summary>
''' Drives the program's forms on the test thread, as a user would under Xvfb.
''' </summary>
Public MustInherit Class Ui
    Implements IDisposable

    Public Const Hosts As String = "C:\Windows\system32\drivers\etc\hosts"

    ''' <summary>
    ''' Runs the action, then pumps messages until done() holds or 20 s pass. Each message box that
    ''' opens meanwhile is closed, and its text is returned in the order the boxes came.
    ''' </summary>
    Protected Shared Function Run(action As Action, done As Func(Of Boolean)) As List(Of String)
        Dim texts As New List(Of String)
        Using closer As New Timer With {.Interval = 50}
            AddHandler closer.Tick,
                Sub()
                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                        texts.Add(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                        box.DialogResult = DialogResult.OK
                    Next
                End Sub
            closer.Start()
            action()
            Dim until = Now.AddSeconds(20)
            Do Until done() OrElse Now > until
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            Loop
        End Using
        Return texts
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub
End Class
