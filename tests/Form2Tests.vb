''' <summary>
''' Checks the options window's three check boxes against the hosts file. xUnit creates one instance
''' per test, so each test gets a freshly shown Form2, and Ui.Dispose closes it. Tests seed the
''' hosts file from blank.txt, and Added takes every CRLF-separated line after the first as an
''' appended entry.
''' </summary>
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
        ' Checking a box must show exactly one box, for example "YouTube Ads are now blocked.",
        ' and append eight entries.
        Assert.Equal({site & " Ads are now blocked."}, Run(Sub() check.Checked = True, Function() True))
        Assert.StartsWith(File.ReadAllText("blank.txt"), File.ReadAllText(Hosts))
        Dim entries = Added()
        Assert.Equal(count, entries.Length)
        Assert.Equal(last, entries.Last())
    End Sub

    <Theory>
    <InlineData("CheckBox2", "CheckBox1", "YouTube")>
    <InlineData("CheckBox1", "CheckBox2", "HULU")>
    <InlineData("CheckBox1", "CheckBox3", "Google")>
    Public Sub ClearingABoxRestoresListAndReappendsTheOthers(kept As String, cleared As String, site As String)
        File.Copy("blank.txt", Hosts, True)
        ' The kept box is checked first so its entries can be recorded and compared after the
        ' other box is cleared.
        Run(Sub() CType(options.Controls(kept), CheckBox).Checked = True, Function() True)
        Dim keptEntries = Added()
        Dim check = CType(options.Controls(cleared), CheckBox)
        Run(Sub() check.Checked = True, Function() True)
        Assert.Equal({site & " Ads are not blocked."}, Run(Sub() check.Checked = False, Function() True))
        ' After a box is cleared, the file must start with list.txt and then hold the kept box's
        ' entries again.
        Assert.StartsWith(File.ReadAllText("list.txt"), File.ReadAllText(Hosts))
        Assert.Equal(keptEntries, Added())
    End Sub

    <Fact>
    Public Sub WithNoHostsFileACheckedBoxAppendsNothing()
        ' With no hosts file, the message still appears, but the file must not be created.
        File.Delete(Hosts)
        Assert.Equal({"Google Ads are now blocked."}, Run(Sub() options.CheckBox3.Checked = True, Function() True))
        Assert.False(File.Exists(Hosts))
    End Sub
End Class
