Imports ValviRio

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test drives the forms as the program joins them: it shows the window (so its Load runs),
''' types into its boxes and presses its buttons.
''' </summary>
Public Class FormTests

    Private ReadOnly Settings As Global.ValviRio.My.MySettings = Global.ValviRio.My.MySettings.Default
    Private ReadOnly Forms As Global.ValviRio.My.MyProject.MyForms = Global.ValviRio.My.MyProject.Forms

    <Fact>
    Public Sub ReminderOkStoresTheFieldsAndLoadShowsThemAgain()
        Dim f As New Form26()
        f.Show()
        f.ComboBox3.Text = "March"
        f.TextBox11.Text = "5"
        f.TextBox19.Text = "2:00:00 PM"
        f.TextBox27.Text = "2027"
        f.TextBox3.Text = "Call home"
        f.Button1.PerformClick()

        Assert.Equal("March", Settings.m13)
        Assert.Equal("5", Settings.t13)
        Assert.Equal("2:00:00 PM", Settings.h3)
        Assert.Equal("2027", Settings.t3)
        Assert.Equal("Call home", Settings.mes3)

        Dim again As New Form26()
        again.Show()
        Assert.Equal("March", again.ComboBox3.Text)
        Assert.Equal("Call home", again.TextBox3.Text)
        again.Close()
    End Sub

    <Fact>
    Public Sub HubSettingsOkStoresTheBoxesAndCancelDropsTheEdits()
        Forms.Form30.Show()
        Forms.Form16.Show()
        Forms.Form16.TextBox3.Text = "Example"
        Forms.Form16.TextBox6.Text = "http://127.0.0.1/"
        Forms.Form16.TextBox17.Text = "/usr/bin/true"
        Forms.Form16.Button1.PerformClick()
        Assert.Equal("Example", Settings.a1)
        Assert.Equal("http://127.0.0.1/", Settings.a2)
        Assert.Equal("/usr/bin/true", Settings.loc14)

        Forms.Form16.Show()
        Forms.Form16.TextBox3.Text = "Other"
        Forms.Form16.Button2.PerformClick()
        Assert.Equal("Example", Settings.a1)
        Forms.Form30.Close()
    End Sub

    <Fact>
    Public Sub ExplorerSettingsOkStoresEveryLinkAndTheHomePageDialogStoresHome()
        Forms.Form4.Show()
        Forms.Form13.Show()
        Dim boxes() As TextBox = {Forms.Form13.TextBox1, Forms.Form13.TextBox2, Forms.Form13.TextBox3, Forms.Form13.TextBox4,
            Forms.Form13.TextBox5, Forms.Form13.TextBox6, Forms.Form13.TextBox8, Forms.Form13.TextBox7, Forms.Form13.TextBox10,
            Forms.Form13.TextBox11, Forms.Form13.TextBox12, Forms.Form13.TextBox13, Forms.Form13.TextBox14, Forms.Form13.TextBox15}
        For n = 1 To 14
            boxes(n - 1).Text = "link" & n
        Next
        Forms.Form13.Button1.PerformClick()
        For n = 1 To 14
            Assert.Equal("link" & n, CStr(Settings("s" & n)))
        Next
        Forms.Form4.Close()

        Forms.Form10.Show()
        Forms.Form10.TextBox1.Text = "http://127.0.0.1/home"
        Forms.Form10.Button1.PerformClick()
        Assert.Equal("http://127.0.0.1/home", Settings.Home)
    End Sub

    <Fact>
    Public Sub TracklistOkStoresEveryRowAndSetsThePlayerAndCancelStoresNothing()
        Forms.Form28.Show()
        For n = 1 To 17
            Forms.Form28.Controls("TextBox" & n).Text = "song" & n & ".mp3"
        Next
        Forms.Form28.Button18.PerformClick()
        For n = 1 To 17
            Assert.Equal("song" & n & ".mp3", CStr(Settings("media" & n)))
        Next
        Assert.Equal("song1.mp3song2.mp3song3.mp3", Forms.Form20.AxWindowsMediaPlayer1.URL)

        Forms.Form28.Show()
        Forms.Form28.TextBox1.Text = "other.mp3"
        Forms.Form28.Button19.PerformClick()
        Assert.Equal("song1.mp3", Settings.media1)
    End Sub

    <Fact>
    Public Sub HideShowsTheWayBackAndItsButtonBringsTheHubBack()
        Forms.Form30.Show()
        Forms.Form30.Button20.PerformClick()
        Assert.False(Forms.Form30.Visible)
        Assert.True(Forms.Form15.Visible)

        Forms.Form15.Button1.PerformClick()
        Assert.True(Forms.Form30.Visible)
        Assert.False(Forms.Form15.Visible)
        Forms.Form30.Close()
    End Sub
End Class
