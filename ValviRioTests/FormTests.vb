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
End Class
