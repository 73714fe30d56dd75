''' <summary>
''' Checks the main window through the Ui helper Run, which performs an action, pumps messages until
''' a condition holds, and returns the texts of the message boxes it closed meanwhile. Several tests
''' first put the hosts file into a known state, because the block and unblock actions overwrite it.
''' One theory covers blocking and unblocking: the flag picks which button acts and which one must
''' stay disabled until the work ends.
''' </summary>
Public Class Form1Tests
    Inherits Ui

    <Fact>
    Public Sub StartShowsForm1AndForm3()
        Dim shown As String = Nothing
        ' The entry point blocks in its message loop, so this tick reads the open forms from
        ' inside that loop and then closes Form1 so the invoke can return.
        Using watch As New Timer With {.Interval = 200}
            AddHandler watch.Tick,
                Sub()
                    watch.Stop()
                    ' The names are sorted, so the order the forms opened in does not matter:
                    ' Form3 then Form1 still gives "Form1,Form3".
                    shown = String.Join(",", Application.OpenForms.Cast(Of Form)().Select(Function(f) f.Name).OrderBy(Function(n) n))
                    Application.OpenForms("Form1").Close()
                End Sub
            watch.Start()
            ' The empty string array is wrapped as the single argument of an entry point that
            ' takes command-line arguments.
            GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        End Using
        Assert.Equal("Form1,Form3", shown)
    End Sub

    <Fact>
    Public Sub AdditionalOptionsOpensForm2()
        Dim main As New Form1
        main.Show()
        ' Because done is already true, Run pumps nothing after the click, so Form2 must be
        ' visible when PerformClick returns.
        Run(Sub() main.VideoOptionsToolStripMenuItem.PerformClick(), Function() True)
        Assert.True(Application.OpenForms.OfType(Of Form2)().Single().Visible)
    End Sub

    <Theory>
    <InlineData(True, "list.txt", "You are currently PROTECTED against ads.", "You are protected!")>
    <InlineData(False, "blank.txt", "You are currently NOT protected against ads.", "You are not protected!")>
    Public Sub ActionCopiesItsFileAndRunsTheBar(block As Boolean, source As String, status As String, box As String)
        File.WriteAllText(Hosts, "old")
        Dim main As New Form1
        main.Show()
        Dim action = If(block, main.Button1, main.Button2)
        Dim other = If(block, main.Button2, main.Button1)
        Assert.Empty(Run(Sub() action.PerformClick(), Function() main.ProgressBar1.Value >= 50))
        Assert.Equal(File.ReadAllText(source), File.ReadAllText(Hosts))
        Assert.StartsWith(status, main.Label2.Text)
        Assert.False(other.Enabled)
        ' The action does nothing; this only pumps until the other button is enabled again, and
        ' exactly one box must appear meanwhile.
        Assert.Equal({box}, Run(Sub() Return, Function() other.Enabled))
        Assert.Equal(0, main.ProgressBar1.Value)
    End Sub

    <Theory>
    <InlineData(True, "list.txt")>
    <InlineData(False, "blank.txt")>
    Public Sub ActionWhoseCopyFailsRunsNoBar(block As Boolean, source As String)
        Dim main As New Form1
        main.Show()
        Dim action = If(block, main.Button1, main.Button2)
        ' Moving the source away makes the copy throw; Finally puts it back for later tests.
        File.Move(source, source & ".away")
        Try
            Assert.ThrowsAny(Of IOException)(Sub() action.PerformClick())
        Finally
            File.Move(source & ".away", source)
        End Try
        Assert.False(main.Timer1.Enabled OrElse main.Timer2.Enabled)
        Assert.True(main.Button1.Enabled AndAlso main.Button2.Enabled)
    End Sub

    <Fact>
    Public Sub HelpAndUpdateOpenTheirPages()
        ' Deleting the log first lets the Exists wait detect the first page opened.
        File.Delete("browser.log")
        Dim main As New Form1
        main.Show()
        Run(Sub() main.HelpToolStripMenuItem.PerformClick(), Function() File.Exists("browser.log"))
        Run(Sub() main.UpdateToolStripMenuItem.PerformClick(), Function() File.ReadAllLines("browser.log").Length = 2)
        Assert.Equal({"http://www.elneno.example/contact", "http://www.elneno.example/download"}, File.ReadAllLines("browser.log"))
    End Sub
End Class
