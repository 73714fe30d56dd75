Imports Microsoft.Win32

Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The source is read from the program's folder. FileCopy overwrites the existing hosts
        ' file, and runs first so that a failed copy starts no bar.
        FileCopy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "list.txt"), "c:\windows\system32\drivers\etc\hosts")
        Timer1.Enabled = True
        ' Disabling Button2 keeps Timer2 from starting while Timer1 is still filling the bar, and
        ' Timer1_Tick re-enables it.
        Button2.Enabled = False
        Label2.ForeColor = System.Drawing.Color.LimeGreen
        Label2.Text = "You are currently PROTECTED against ads. " & vbNewLine & vbNewLine & "You are now blocking over 19,000 ads." & vbNewLine & " " & vbNewLine & "Thank you for using the ElneNo Ad Blocker."

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        FileCopy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "blank.txt"), "c:\windows\system32\drivers\etc\hosts")
        Timer2.Enabled = True
        ' Disabling Button1 keeps Timer1 from starting while Timer2 is still filling the bar, and
        ' Timer2_Tick re-enables it.
        Button1.Enabled = False
        Label2.ForeColor = System.Drawing.Color.Red
        Label2.Text = "You are currently NOT protected against ads." & vbNewLine & vbNewLine & vbNewLine & "Thank you for using the ElneNo Ad Blocker."

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stepping by 2 from 0, the bar reaches 100 on the 50th tick, which ends the run.
        ProgressBar1.Increment(2)
        If ProgressBar1.Value = 100 Then
            Timer1.Enabled = False
            MsgBox("You are protected!", vbInformation + vbOKOnly, "ElneNo")
            ' MsgBox blocks until the box is closed, so the bar stays full until then; resetting
            ' it to 0 lets the next run from either button start empty.
            ProgressBar1.Value = 0
            Button2.Enabled = True
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ProgressBar1.Increment(2)
        If ProgressBar1.Value = 100 Then
            Timer2.Enabled = False
            MsgBox("You are not protected!", vbInformation + vbOKOnly, "ElneNo")
            ProgressBar1.Value = 0
            Button1.Enabled = True
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)
        Form2.Show()
    End Sub

    Private Sub VideoOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VideoOptionsToolStripMenuItem.Click
        Form2.Show()
    End Sub

    Private Sub GoogleAdOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub HelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpToolStripMenuItem.Click
        ' Opens the page in the default browser through the shell.
        Process.Start("http://www.elneno.example/contact")
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs)
        Process.Start("http://www.elneno.example/")
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub

    Private Sub Form1_Load_1(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Form3 is shown next to this form each time it loads.
        Form3.Show()
    End Sub

    Private Sub UpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateToolStripMenuItem.Click
        Process.Start("http://www.elneno.example/download")
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    Private Sub ProgressBar1_Click(sender As Object, e As EventArgs) Handles ProgressBar1.Click

    End Sub
End Class
