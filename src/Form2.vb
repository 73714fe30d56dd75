' Adds and removes ad-blocking entries in the Windows hosts file from three check boxes: CheckBox2
' for HULU, CheckBox1 for YouTube and CheckBox3 for Google ads. Checking a box appends that
' group's lines to the end of the file, each line mapping a host name to 127.0.0.1. Unchecking any
' box copies list.txt over the hosts file and then appends again the groups whose boxes are still
' checked. The handlers share no state except the check boxes and the file on disk, so the file's
' contents depend on the order in which the boxes are toggled.
Imports System.IO
Public Class Form2

    ''' <summary>
    ''' Runs on every change of the HULU box. The two branches below test opposite states, so
    ''' exactly one of them runs per call.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then ' block
            ' Writing under system32 normally needs administrator rights. Without them, opening
            ' the writer throws, and neither the message nor the later appends run.
            Dim sFile As String = "C:\Windows\system32\drivers\etc\hosts"
            If File.Exists(sFile) Then
                ' Passing True opens the file for appending, so existing entries stay and the five
                ' HULU lines go after them. Each line is prefixed with vbCrLf rather than ended
                ' with it, so the first entry starts on its own line even when the file has no
                ' trailing newline.
                Dim sw As New StreamWriter(sFile, True)
                sw.Write(vbCrLf & "127.0.0.1  Ads.hulu.com")
                sw.Write(vbCrLf & "127.0.0.1  ll.a.hulu.com")
                sw.Write(vbCrLf & "127.0.0.1  t2.hulu.com")
                sw.Write(vbCrLf & "127.0.0.1  *.lightningcast.net")
                sw.Write(vbCrLf & "127.0.0.1  track.hulu.com ")
                ' Close flushes the buffered text to disk. Until it runs, the appended lines may
                ' not be in the file.
                sw.Close()
            End If
            MsgBox("HULU Ads are now blocked.", MsgBoxStyle.Information, "ElneNo")
        End If
        ' If list.txt is missing or the hosts file can't be written, FileCopy throws, and nothing
        ' after it in this handler runs, including the re-appending below.
        If Not CheckBox2.Checked Then
            ' list.txt is read from the program's folder. FileCopy replaces the whole hosts file
            ' with it.
            FileCopy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "list.txt"), "c:\windows\system32\drivers\etc\hosts")
            MsgBox("HULU Ads are not blocked.", MsgBoxStyle.Information, "ElneNo")
            'this will unblock everything by resetting to default hosts file, rather than unblocking only HULU
        End If

        ' YouTube

        If CheckBox1.Checked AndAlso Not CheckBox2.Checked Then ' block
            ' This runs only after the restore above, so checking HULU while YouTube is checked
            ' does not append these entries again.
            Dim sFile As String = "C:\Windows\system32\drivers\etc\hosts"
            If File.Exists(sFile) Then
                Dim sw As New StreamWriter(sFile, True)
                sw.Write(vbCrLf & "127.0.0.1  Doubleclick.net")
                sw.Write(vbCrLf & "127.0.0.1  Googlesyndication.com")
                sw.Write(vbCrLf & "127.0.0.1  *.Googlesyndication.com")
                sw.Write(vbCrLf & "127.0.0.1  *.doubleclick.net")
                sw.Write(vbCrLf & "127.0.0.1  s0.2mdn.net/*")
                sw.Write(vbCrLf & "127.0.0.1  *pagead*")
                sw.Write(vbCrLf & "127.0.0.1  *googlesyndication*")
                sw.Write(vbCrLf & "127.0.0.1  *doubleclick.net*")
                sw.Close()
            End If

        End If

        ' The Google group has 15 lines. For example, with YouTube and Google checked, unchecking
        ' HULU leaves the contents of list.txt, followed by the 8 YouTube lines and then the 15
        ' Google lines.
        If CheckBox3.Checked AndAlso Not CheckBox2.Checked Then
            Dim sFile2 As String = "C:\Windows\system32\drivers\etc\hosts"
            If File.Exists(sFile2) Then
                Dim sw2 As New StreamWriter(sFile2, True)
                sw2.Write(vbCrLf & "127.0.0.1  *.112.2o7.net")
                sw2.Write(vbCrLf & "127.0.0.1  *.ad.yieldmanager.com")
                sw2.Write(vbCrLf & "127.0.0.1  *.doubleclick.net")
                sw2.Write(vbCrLf & "127.0.0.1  *.googleadservices.com")
                sw2.Write(vbCrLf & "127.0.0.1  *.google-analytics.com")
                sw2.Write(vbCrLf & "127.0.0.1  *.googlesyndication.com")
                sw2.Write(vbCrLf & "127.0.0.1  *.imageads.googleadservices.com")
                sw2.Write(vbCrLf & "127.0.0.1  *.pagead.googlesyndication.com")
                sw2.Write(vbCrLf & "127.0.0.1  *.partner.googleadservices.com")
                sw2.Write(vbCrLf & "127.0.0.1  *.pluginaccess.com")
                sw2.Write(vbCrLf & "127.0.0.1  pagead.googlesyndication.com")
                sw2.Write(vbCrLf & "127.0.0.1  pagead2.googlesyndication.com")
                sw2.Write(vbCrLf & "127.0.0.1  clickserve.us2.dartsearch.net")
                sw2.Write(vbCrLf & "127.0.0.1  googleads.g.doubleclick.net")
                sw2.Write(vbCrLf & "127.0.0.1  partnerad.l.google.com")
                sw2.Close()
            End If
        End If


    End Sub

    Dim sw As IO.StreamWriter

    ''' <summary>
    ''' Handles the YouTube box the same way the HULU handler does. Checking appends the eight
    ''' YouTube lines. Unchecking restores list.txt, then re-appends the HULU group and then the
    ''' Google group if their boxes are still checked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then ' block
            Dim sFile As String = "C:\Windows\system32\drivers\etc\hosts"
            If File.Exists(sFile) Then
                ' This local sw shadows the form-level field of the same name, so the field is not
                ' written through here.
                Dim sw As New StreamWriter(sFile, True)
                sw.Write(vbCrLf & "127.0.0.1  Doubleclick.net")
                sw.Write(vbCrLf & "127.0.0.1  Googlesyndication.com")
                sw.Write(vbCrLf & "127.0.0.1  *.Googlesyndication.com")
                sw.Write(vbCrLf & "127.0.0.1  *.doubleclick.net")
                sw.Write(vbCrLf & "127.0.0.1  s0.2mdn.net/*")
                sw.Write(vbCrLf & "127.0.0.1  *pagead*")
                sw.Write(vbCrLf & "127.0.0.1  *googlesyndication*")
                sw.Write(vbCrLf & "127.0.0.1  *doubleclick.net*")
                sw.Close()
            End If
            MsgBox("YouTube Ads are now blocked.", MsgBoxStyle.Information, "ElneNo")
        End If
        If Not CheckBox1.Checked Then
            FileCopy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "list.txt"), "c:\windows\system32\drivers\etc\hosts")
            MsgBox("YouTube Ads are not blocked.", MsgBoxStyle.Information, "ElneNo")
        End If

        ' HULU

        If CheckBox2.Checked AndAlso Not CheckBox1.Checked Then ' block
            ' This runs only after the restore above, when the YouTube box has just been
            ' unchecked. When YouTube has just been checked, the HULU lines are already in the
            ' file and are not written again.
            Dim sFile As String = "C:\Windows\system32\drivers\etc\hosts"
            If File.Exists(sFile) Then
                Dim sw As New StreamWriter(sFile, True)
                sw.Write(vbCrLf & "127.0.0.1  Ads.hulu.com")
                sw.Write(vbCrLf & "127.0.0.1  ll.a.hulu.com")
                sw.Write(vbCrLf & "127.0.0.1  t2.hulu.com")
                sw.Write(vbCrLf & "127.0.0.1  *.lightningcast.net")
                sw.Write(vbCrLf & "127.0.0.1  track.hulu.com ")
                sw.Close()
            End If

        End If

        ' Some entries, such as *.doubleclick.net, appear in both the YouTube and Google groups.
        ' With both boxes checked, those hosts are listed twice.
        If CheckBox3.Checked AndAlso Not CheckBox1.Checked Then ' AdSense
            Dim sFile As String = "C:\Windows\system32\drivers\etc\hosts"
            If File.Exists(sFile) Then
                Dim sw As New StreamWriter(sFile, True)
                sw.Write(vbCrLf & "127.0.0.1  *.112.2o7.net")
                sw.Write(vbCrLf & "127.0.0.1  *.ad.yieldmanager.com")
                sw.Write(vbCrLf & "127.0.0.1  *.doubleclick.net")
                sw.Write(vbCrLf & "127.0.0.1  *.googleadservices.com")
                sw.Write(vbCrLf & "127.0.0.1  *.google-analytics.com")
                sw.Write(vbCrLf & "127.0.0.1  *.googlesyndication.com")
                sw.Write(vbCrLf & "127.0.0.1  *.imageads.googleadservices.com")
                sw.Write(vbCrLf & "127.0.0.1  *.pagead.googlesyndication.com")
                sw.Write(vbCrLf & "127.0.0.1  *.partner.googleadservices.com")
                sw.Write(vbCrLf & "127.0.0.1  *.pluginaccess.com")
                sw.Write(vbCrLf & "127.0.0.1  pagead.googlesyndication.com")
                sw.Write(vbCrLf & "127.0.0.1  pagead2.googlesyndication.com")
                sw.Write(vbCrLf & "127.0.0.1  clickserve.us2.dartsearch.net")
                sw.Write(vbCrLf & "127.0.0.1  googleads.g.doubleclick.net")
                sw.Write(vbCrLf & "127.0.0.1  partnerad.l.google.com")
                sw.Close()
            End If

        End If


    End Sub

    Private Sub BindingSource1_CurrentChanged(sender As Object, e As EventArgs) Handles BindingSource1.CurrentChanged

    End Sub

    ''' <summary>
    ''' Handles the Google box like the other two. Checking appends the 15 Google lines. Unchecking
    ''' restores list.txt, then re-appends HULU and then YouTube if their boxes are still checked.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked Then
            Dim sFile As String = "C:\Windows\system32\drivers\etc\hosts"
            If File.Exists(sFile) Then
                Dim sw As New StreamWriter(sFile, True)
                sw.Write(vbCrLf & "127.0.0.1  *.112.2o7.net")
                sw.Write(vbCrLf & "127.0.0.1  *.ad.yieldmanager.com")
                sw.Write(vbCrLf & "127.0.0.1  *.doubleclick.net")
                sw.Write(vbCrLf & "127.0.0.1  *.googleadservices.com")
                sw.Write(vbCrLf & "127.0.0.1  *.google-analytics.com")
                sw.Write(vbCrLf & "127.0.0.1  *.googlesyndication.com")
                sw.Write(vbCrLf & "127.0.0.1  *.imageads.googleadservices.com")
                sw.Write(vbCrLf & "127.0.0.1  *.pagead.googlesyndication.com")
                sw.Write(vbCrLf & "127.0.0.1  *.partner.googleadservices.com")
                sw.Write(vbCrLf & "127.0.0.1  *.pluginaccess.com")
                sw.Write(vbCrLf & "127.0.0.1  pagead.googlesyndication.com")
                sw.Write(vbCrLf & "127.0.0.1  pagead2.googlesyndication.com")
                sw.Write(vbCrLf & "127.0.0.1  clickserve.us2.dartsearch.net")
                sw.Write(vbCrLf & "127.0.0.1  googleads.g.doubleclick.net")
                sw.Write(vbCrLf & "127.0.0.1  partnerad.l.google.com")
                sw.Close()
            End If
            MsgBox("Google Ads are now blocked.", MsgBoxStyle.Information, "ElneNo")
        End If
        If Not CheckBox3.Checked Then
            ' The restore and the appends below rebuild the file in a fixed order: list.txt, then
            ' HULU, then YouTube, whatever order those boxes were first checked in.
            FileCopy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "list.txt"), "c:\windows\system32\drivers\etc\hosts")
            MsgBox("Google Ads are not blocked.", MsgBoxStyle.Information, "ElneNo")
        End If

        ' HULU

        If CheckBox2.Checked AndAlso Not CheckBox3.Checked Then ' block
            Dim sFile As String = "C:\Windows\system32\drivers\etc\hosts"
            If File.Exists(sFile) Then
                Dim sw As New StreamWriter(sFile, True)
                sw.Write(vbCrLf & "127.0.0.1  Ads.hulu.com")
                sw.Write(vbCrLf & "127.0.0.1  ll.a.hulu.com")
                sw.Write(vbCrLf & "127.0.0.1  t2.hulu.com")
                sw.Write(vbCrLf & "127.0.0.1  *.lightningcast.net")
                sw.Write(vbCrLf & "127.0.0.1  track.hulu.com ")
                sw.Close()
            End If

        End If

        ' For example, with HULU and YouTube checked and Google just unchecked, the file ends with
        ' the contents of list.txt, then the 5 HULU lines, then the 8 YouTube lines.
        If CheckBox1.Checked AndAlso Not CheckBox3.Checked Then ' YouTube
            Dim sFile As String = "C:\Windows\system32\drivers\etc\hosts"
            If File.Exists(sFile) Then
                Dim sw As New StreamWriter(sFile, True)
                sw.Write(vbCrLf & "127.0.0.1  Doubleclick.net")
                sw.Write(vbCrLf & "127.0.0.1  Googlesyndication.com")
                sw.Write(vbCrLf & "127.0.0.1  *.Googlesyndication.com")
                sw.Write(vbCrLf & "127.0.0.1  *.doubleclick.net")
                sw.Write(vbCrLf & "127.0.0.1  s0.2mdn.net/*")
                sw.Write(vbCrLf & "127.0.0.1  *pagead*")
                sw.Write(vbCrLf & "127.0.0.1  *googlesyndication*")
                sw.Write(vbCrLf & "127.0.0.1  *doubleclick.net*")
                sw.Close()
            End If

        End If

    End Sub

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub
End Class
