Public Class Form2Tests
    Inherits Ui

    Private ReadOnly options As New Form2

    Public Sub New()
        options.Show()
    End Sub

    Private Shared Function Added() As String()
        Return File.ReadAllText(Hosts).Split({vbCrLf}, StringSplitOptions.None).Skip(1).ToArray()
    End Function

    <Theory>
    <InlineData("CheckBox1", "YouTube", 8, "127.0.0.1  *doubleclick.net*")>
    <InlineData("CheckBox2", "HULU", 5, "127.0.0.1  track.hulu.com ")>
    <InlineData("CheckBox3", "Google", 15, "127.0.0.1  partnerad.l.google.com")>
    Public Sub CheckingABoxAppendsItsEntries(box As String, site As String, count As Integer, last As String)
        File.Copy("blank.txt", Hosts, True)
        Dim check = CType(options.Controls(box), CheckBox)
        Assert.Equal({site & " Ads are now blocked."}, Run(Sub() check.Checked = True, Function() True))
        Assert.StartsWith(File.ReadAllText("blank.txt"), File.ReadAllText(Hosts))
        Dim entries = Added()
        Assert.Equal(count, entries.Length)
        Assert.Equal(last, entries.Last())
    End Sub

    <Fact>
    Public Sub ClearingABoxRestoresListAndReappendsTheOthers()
        File.Copy("blank.txt", Hosts, True)
        Run(Sub() options.CheckBox2.Checked = True, Function() True)
        Run(Sub() options.CheckBox1.Checked = True, Function() True)
        Assert.Equal({"YouTube Ads are not blocked."}, Run(Sub() options.CheckBox1.Checked = False, Function() True))
        Assert.StartsWith(File.ReadAllText("list.txt"), File.ReadAllText(Hosts))
        Assert.Equal({"127.0.0.1  Ads.hulu.com", "127.0.0.1  ll.a.hulu.com", "127.0.0.1  t2.hulu.com", "127.0.0.1  *.lightningcast.net", "127.0.0.1  track.hulu.com "}, Added())
    End Sub

    <Fact>
    Public Sub WithNoHostsFileACheckedBoxAppendsNothing()
        File.Delete(Hosts)
        Assert.Equal({"Google Ads are now blocked."}, Run(Sub() options.CheckBox3.Checked = True, Function() True))
        Assert.False(File.Exists(Hosts))
    End Sub
End Class
