Imports ValviRio

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test drives the forms as the program joins them: it shows the window (so its Load runs),
''' types into its boxes and presses its buttons.
''' </summary>
Public Class FormTests

    ''' <summary>
    ''' This is the same settings instance the forms read and write, so a test sets values here
    ''' before showing a form and reads them back after pressing its buttons; the sharing is also
    ''' why test parallelization is turned off for the assembly.
    ''' </summary>
    Private ReadOnly Settings As Global.ValviRio.My.MySettings = Global.ValviRio.My.MySettings.Default
    ''' <summary>
    ''' These are the program's default form instances. In Visual Basic a default instance that has
    ''' been closed and disposed is rebuilt on next access, so showing a form again after Close runs
    ''' a fresh Load.
    ''' </summary>
    Private ReadOnly Forms As Global.ValviRio.My.MyProject.MyForms = Global.ValviRio.My.MyProject.Forms

    ''' <summary>
    ''' Answers the next modal window (a file, print or message box) once it is open, as a person would.
    ''' </summary>
    Private Shared Sub WhenDialogOpens(ByVal answer As Action(Of Form))
        ' Windows open now are remembered, so that only a window that appears after this call can
        ' be answered.
        Dim before = Application.OpenForms.Cast(Of Form)().ToArray()
        ' A Windows Forms timer ticks on this thread's message loop, and a modal dialog's loop
        ' keeps pumping it. Because PerformClick does not return until the dialog closes, callers
        ' must register before the click.
        Dim poll As New Timer() With {.Interval = 100}
        AddHandler poll.Tick, Sub()
                                  ' The first modal form not in the snapshot is taken; until one
                                  ' appears, each tick finds nothing and the timer keeps polling.
                                  Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(o) o.Modal AndAlso Not before.Contains(o))
                                  If box IsNot Nothing Then
                                      ' The timer is stopped before answering, so each call
                                      ' answers exactly one window. An answer that registers
                                      ' another handler takes a new snapshot that already holds
                                      ' this box, so the nested handler catches the next window,
                                      ' such as an overwrite prompt.
                                      poll.Stop()
                                      answer(box)
                                  End If
                              End Sub
        poll.Start()
    End Sub

    ''' <summary>
    ''' Direct children of type T come first, then every child is searched the same way, so a button
    ''' inside a panel is still found.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal root As Control) As IEnumerable(Of T)
        Return root.Controls.OfType(Of T)().Concat(root.Controls.Cast(Of Control)().SelectMany(Function(c) Find(Of T)(c)))
    End Function

    Private Shared Sub Press(ByVal box As Form, ByVal caption As String)
        ' The match is on exact caption text, and First throws when no button has it.
        Find(Of Button)(box).First(Function(b) b.Text = caption).PerformClick()
    End Sub

    ''' <summary>
    ''' Types a path into a file dialog's name box and presses its button.
    ''' </summary>
    Private Shared Sub PickFile(ByVal box As Form, ByVal path As String, ByVal caption As String)
        ' Single needs exactly one editable (DropDown) combo box in the dialog and takes it as the
        ' name box; it throws if there are none or several.
        Find(Of ComboBox)(box).Single(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
        Press(box, caption)
    End Sub

    ''' <summary>
    ''' The text of a message box; Mono's keeps it in msgbox_text.
    ''' </summary>
    Private Shared Function MessageText(ByVal box As Form) As String
        ' The private field is read through reflection; this works only on message box types that
        ' declare a field with that name.
        Return CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
    End Function

    Private Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        ' Polling stops after at most five seconds and does not fail by itself, so each caller
        ' asserts afterwards.
        Dim until = Now.AddSeconds(5)
        While Not condition() AndAlso Now < until
            ' Pumping messages lets timers, such as the dialog answerers, and other window events
            ' run while this thread waits.
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    <Fact>
    Public Sub StartShowsTheMemoUserAndLinkCaptionsAndFillsTheSettingsDialog()
        ' The keys are listed in the order of Form16's boxes, so boxKeys(n - 1) is the setting of
        ' TextBox n, matching its OK handler: for example, index 4 is TextBox5, which holds b2.
        Dim boxKeys() As String = {"Home1", "User", "a1", "b1", "b2", "a2", "c1", "c2", "d1", "d2", "loc111", "name1",
            "loc12", "name2", "loc13", "name3", "loc14", "name4"}
        For Each key In boxKeys
            ' Every value differs and names its key, so any box or link wired to the wrong setting
            ' shows up in the asserts.
            Settings(key) = "value of " & key
        Next
        Settings.Memo = "Buy milk"
        Forms.Form30.Show()
        Dim hub = Forms.Form30
        Assert.Equal("Buy milk", hub.RichTextBox1.Text)
        Assert.Equal("value of User", hub.Label1.Text)
        Dim links() As LinkLabel = {hub.LinkLabel1, hub.LinkLabel2, hub.LinkLabel3, hub.LinkLabel4, hub.LinkLabel5,
            hub.LinkLabel6, hub.LinkLabel7, hub.LinkLabel8}
        ' The first four links take a1 to d1 and the last four take name1 to name4.
        Dim captionKeys() As String = {"a1", "b1", "c1", "d1", "name1", "name2", "name3", "name4"}
        For n = 0 To 7
            Assert.Equal("value of " & captionKeys(n), links(n).Text)
        Next
        For n = 1 To 18
            ' Form16 is never shown in this test, so these texts come from the hub's Load alone.
            ' Controls(name) finds only boxes placed directly on the form.
            Assert.Equal("value of " & boxKeys(n - 1), Forms.Form16.Controls("TextBox" & n).Text)
        Next
        hub.Close()
    End Sub

    <Fact>
    Public Sub MemoSaveStoresTextFontAndColourAndTheNextStartShowsThem()
        Forms.Form30.Show()
        Forms.Form30.RichTextBox1.Text = "Call the bank"
        Forms.Form30.RichTextBox1.Font = New Font(FontFamily.GenericSerif, 15)
        Forms.Form30.RichTextBox1.ForeColor = Color.DarkRed
        Forms.Form30.Button14.PerformClick()
        Forms.Form30.Close()

        ' This is a new instance, so the text, size and colour can only have come back through the
        ' settings saved by Button14.
        Forms.Form30.Show()
        Assert.Equal("Call the bank", Forms.Form30.RichTextBox1.Text)
        Assert.Equal(15.0F, Forms.Form30.RichTextBox1.Font.Size)
        Assert.Equal(Color.DarkRed, Forms.Form30.RichTextBox1.ForeColor)
        Forms.Form30.Close()
    End Sub

    <Fact>
    Public Sub MemoFontAndColourDialogsCancelledKeepTheNotesFontAndColour()
        Forms.Form30.Show()
        Dim memo = Forms.Form30.RichTextBox1
        memo.Font = New Font(FontFamily.GenericSerif, 15)
        memo.ForeColor = Color.DarkRed
        ' Each answer is registered before its click, because the click blocks until the dialog
        ' closes.
        WhenDialogOpens(Sub(box) Press(box, "Cancel"))
        Forms.Form30.Button12.PerformClick()
        WhenDialogOpens(Sub(box) Press(box, "Cancel"))
        Forms.Form30.Button13.PerformClick()
        Assert.Equal(15.0F, memo.Font.Size)
        Assert.Equal(Color.DarkRed, memo.ForeColor)
        Forms.Form30.Close()
    End Sub

    <Fact>
    Public Sub LatestSongPlaysTheStoredSong()
        Settings.play1 = "/music/latest.mp3"
        Forms.Form30.Show()
        Forms.Form30.Button23.PerformClick()
        Assert.Equal("/music/latest.mp3", Forms.Form30.AxWindowsMediaPlayer1.URL)
        Forms.Form30.Close()
    End Sub

    <Fact>
    Public Sub ApplicationsLinkRunsItsCommandLineAndHidesTheHub()
        ' The GUID makes the marker path unique to this run.
        Dim made = IO.Path.Combine(IO.Path.GetTempPath(), "valvirio-link-" & Guid.NewGuid().ToString("N"))
        ' The file that touch creates shows that the stored command line really ran.
        Settings.loc111 = "touch " & made
        Forms.Form30.Show()
        Dim link = Forms.Form30.LinkLabel5
        ' A person clicks the link; OnLinkClicked is what the click raises.
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(
            link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        ' The command runs as its own process, so the test waits for its file to appear.
        WaitFor(Function() IO.File.Exists(made))
        Assert.True(IO.File.Exists(made))
        Assert.True(Forms.Form15.Visible)
        Assert.False(Forms.Form30.Visible)
        IO.File.Delete(made)
        Forms.Form15.Close()
        Forms.Form30.Close()
    End Sub

    <Fact>
    Public Sub ToolButtonShowsItsToolAndAboutShowsTitleAndVersion()
        Forms.Form30.Show()
        Forms.Form30.Button2.PerformClick()
        Assert.True(Forms.Form12.Visible)
        Assert.True(Forms.Form15.Visible)
        Assert.False(Forms.Form30.Visible)
        Forms.Form12.Close()
        ' Form15's button shows the hub again and closes itself, so Button17 below is pressed on a
        ' visible hub.
        Forms.Form15.Button1.PerformClick()

        Dim product As String = Nothing, version As String = Nothing
        ' The labels are read while the about box is still open, because the default instance is
        ' disposed once OK closes it.
        WhenDialogOpens(Sub(about)
                            product = Forms.AboutBox1.LabelProductName.Text
                            version = Forms.AboutBox1.LabelVersion.Text
                            Press(about, "OK")
                        End Sub)
        Forms.Form30.Button17.PerformClick()
        Assert.Equal("ValviRio", product)
        ' This matches AboutBox1's Load, which writes "Version " followed by the assembly version.
        Assert.Equal("Version " & GetType(Form30).Assembly.GetName().Version.ToString(), version)
        Forms.Form30.Close()
    End Sub

    <Fact>
    Public Sub GSearchGoOpensTheBrowserWindow()
        Forms.Form30.Show()
        Forms.Form30.TextBox2.Text = "weather"
        Forms.Form30.Button15.PerformClick()
        Assert.True(Forms.Form1.Visible)
        Forms.Form1.Close()
        Forms.Form30.Close()
    End Sub

    <Fact>
    Public Sub ReminderDueNowShowsItsMessageOnTheHub()
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' Pinning the culture makes the long time and month name strings come out in one known
        ' format; Finally restores the old one.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-CA")
        Try
            ' Two slots two seconds apart: a tick that skips one second meets the other, and the first
            ' box, answered at once, cannot last into the second one's second.
            Dim due = Now.AddSeconds(2)
            ' For example, if Now is 10:00:00, slot 1 is due at 10:00:02 and slot 2 at 10:00:04.
            Settings.h1 = due.ToLongTimeString()
            Settings.h2 = due.AddSeconds(2).ToLongTimeString()
            Settings.m11 = due.ToString("MMMM") : Settings.t11 = CStr(due.Day) : Settings.t1 = CStr(due.Year)
            ' Slot 2 copies the date of slot 1, so only the time differs.
            Settings.m12 = Settings.m11 : Settings.t12 = Settings.t11 : Settings.t2 = Settings.t1
            Settings.mes1 = "Dentist" : Settings.mes2 = "Dentist"
            Dim shown As String = Nothing
            ' The answerer is registered before the hub is shown, so the reminder box is caught
            ' whenever it appears.
            WhenDialogOpens(Sub(box)
                                shown = MessageText(box)
                                Press(box, "OK")
                            End Sub)
            Forms.Form30.Show()
            WaitFor(Function() shown IsNot Nothing)
            ' The hub is closed before the assert, so a failure does not leave it open for later
            ' tests.
            Forms.Form30.Close()
            Assert.Equal("Dentist", shown)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub ReminderOkStoresTheFieldsAndLoadShowsThemAgain()
        ' A new Form26 is used, so its Load runs on this instance.
        Dim f As New Form26()
        f.Show()
        ' These controls are slot 3: ComboBox3 maps to m13, TextBox11 to t13, TextBox19 to h3,
        ' TextBox27 to t3 and TextBox3 to mes3.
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

        ' A second instance starts with empty controls, so matching text proves its Load reads the
        ' settings.
        Dim again As New Form26()
        again.Show()
        Assert.Equal("March", again.ComboBox3.Text)
        Assert.Equal("Call home", again.TextBox3.Text)
        again.Close()
    End Sub

    <Fact>
    Public Sub HubSettingsOkStoresTheBoxesAndCancelDropsTheEdits()
        ' Showing the hub first runs its Load, which fills Form16's boxes.
        Forms.Form30.Show()
        Forms.Form16.Show()
        Forms.Form16.TextBox3.Text = "Example"
        Forms.Form16.TextBox6.Text = "http://127.0.0.1/"
        Forms.Form16.TextBox17.Text = "/usr/bin/true"
        Forms.Form16.Button1.PerformClick()
        Assert.Equal("Example", Settings.a1)
        Assert.Equal("http://127.0.0.1/", Settings.a2)
        Assert.Equal("/usr/bin/true", Settings.loc14)

        ' Button1 closed Form16, so this is a fresh instance; Button2 only closes it, and a1 keeps
        ' "Example".
        Forms.Form16.Show()
        Forms.Form16.TextBox3.Text = "Other"
        Forms.Form16.Button2.PerformClick()
        Assert.Equal("Example", Settings.a1)
        Forms.Form30.Close()
    End Sub

    <Fact>
    Public Sub ExplorerSettingsOkStoresEveryLinkAndTheHomePageDialogStoresHome()
        ' Showing Form4 first fills Form13's boxes for s8 to s14.
        Forms.Form4.Show()
        Forms.Form13.Show()
        ' The boxes are ordered by setting, so boxes(n - 1) is the box for s n; note that TextBox8
        ' holds s7 and TextBox7 holds s8.
        Dim boxes() As TextBox = {Forms.Form13.TextBox1, Forms.Form13.TextBox2, Forms.Form13.TextBox3, Forms.Form13.TextBox4,
            Forms.Form13.TextBox5, Forms.Form13.TextBox6, Forms.Form13.TextBox8, Forms.Form13.TextBox7, Forms.Form13.TextBox10,
            Forms.Form13.TextBox11, Forms.Form13.TextBox12, Forms.Form13.TextBox13, Forms.Form13.TextBox14, Forms.Form13.TextBox15}
        For n = 1 To 14
            boxes(n - 1).Text = "link" & n
        Next
        Forms.Form13.Button1.PerformClick()
        For n = 1 To 14
            ' The string indexer returns Object, hence CStr.
            Assert.Equal("link" & n, CStr(Settings("s" & n)))
        Next
        Forms.Form4.Close()

        Forms.Form10.Show()
        Forms.Form10.TextBox1.Text = "http://127.0.0.1/home"
        Forms.Form10.Button1.PerformClick()
        Assert.Equal("http://127.0.0.1/home", Settings.Home)
    End Sub

    <Fact>
    Public Sub TextEditOpenEditAndSaveOverTheFileLeavesOnlyTheNewText()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "shopping-" & Guid.NewGuid().ToString("N") & ".txt")
        ' The lines are joined with LF only, and the text must come back byte for byte.
        IO.File.WriteAllText(path, "Shopping list" & vbLf & "milk" & vbLf & "bread")
        Dim editor As New Form11()
        editor.Show()
        WhenDialogOpens(Sub(box) PickFile(box, path, "Open"))
        editor.ToolStripButton9.PerformClick()
        Assert.Equal("Shopping list" & vbLf & "milk" & vbLf & "bread", editor.TextBox1.Text)

        editor.TextBox1.Text = "Shopping list" & vbLf & "eggs"
        WhenDialogOpens(Sub(box)
                            ' Pressing Save over the existing file raises an overwrite prompt, so
                            ' its answer is registered before Save is pressed.
                            WhenDialogOpens(Sub(overwrite) Press(overwrite, "OK"))
                            PickFile(box, path, "Save")
                        End Sub)
        editor.ToolStripButton8.PerformClick()
        ' The file holds exactly the new text, which shows it was overwritten rather than appended
        ' to.
        Assert.Equal("Shopping list" & vbLf & "eggs", IO.File.ReadAllText(path))
        editor.Close()
        IO.File.Delete(path)
    End Sub

    ''' <summary>
    ''' /dev/full takes no data, so the save fails as on a full disk.
    ''' </summary>
    <Fact>
    Public Sub TextEditSaveThatCannotBeWrittenSaysSo()
        Dim editor As New Form11()
        editor.Show()
        editor.TextBox1.Text = "Shopping list"
        Dim shown As String = Nothing
        ' Three windows follow one another: the save dialog, the overwrite prompt for the existing
        ' /dev/full, and the error message. Each answer is set up inside the one before it.
        WhenDialogOpens(Sub(box)
                            WhenDialogOpens(Sub(overwrite)
                                                WhenDialogOpens(Sub(failed)
                                                                    shown = MessageText(failed)
                                                                    Press(failed, "OK")
                                                                End Sub)
                                                Press(overwrite, "OK")
                                            End Sub)
                            ' All files, so no extension is added to the name.
                            Find(Of ComboBox)(box).Single(Function(c) c.Items.Cast(Of Object)().Any(Function(i) i.ToString().Contains("All files"))).SelectedIndex = 2
                            PickFile(box, "/dev/full", "Save")
                        End Sub)
        editor.ToolStripButton8.PerformClick()
        editor.Close()
        ' The error message must name the file that could not be written.
        Assert.Contains("/dev/full", shown)
    End Sub

    ''' <summary>
    ''' No printer is installed here, so the print itself is stopped at BeginPrint, and the page is
    ''' drawn onto a bitmap by raising PrintPage as the print would.
    ''' </summary>
    <Fact>
    Public Sub TextEditPrintOkPrintsTheDocumentWhosePageShowsTheText()
        Dim editor As New Form11()
        editor.Show()
        Dim printed = False
        AddHandler editor.PrintDocument1.BeginPrint, Sub(sender, e)
                                                          printed = True
                                                          ' Cancelling here ends the print before any output
                                                          ' is sent, while still showing that OK started it.
                                                          e.Cancel = True
                                                      End Sub
        WhenDialogOpens(Sub(box) Press(box, "OK"))
        editor.ToolStripButton5.PerformClick()
        Assert.True(printed)

        Dim ink = Function(text As String)
                      editor.TextBox1.Text = text
                      ' A new ARGB bitmap starts fully transparent, so any pixel with nonzero
                      ' alpha was drawn by the page handler.
                      Dim page As New Bitmap(425, 550)
                      Using g = Graphics.FromImage(page)
                          GetType(Printing.PrintDocument).GetMethod("OnPrintPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(
                              editor.PrintDocument1, {New Printing.PrintPageEventArgs(g, New Rectangle(50, 50, 325, 450), New Rectangle(0, 0, 425, 550), Nothing)})
                      End Using
                      ' Each index i maps to column i Mod 425 and row i \ 425; for example, i =
                      ' 426 is pixel (1, 1).
                      Return Enumerable.Range(0, 425 * 550).Count(Function(i) page.GetPixel(i Mod 425, i \ 425).A <> 0)
                  End Function
        Assert.True(ink("Shopping list") > 0)
        ' An empty box draws nothing at all, so the page holds only the box's text.
        Assert.Equal(0, ink(""))
        editor.Close()
    End Sub

    <Fact>
    Public Sub TextEditEditStoresFontAndColourAndTheNextEditorOpensWithThem()
        Dim editor As New Form11()
        editor.Show()
        editor.TextBox1.Font = New Font(FontFamily.GenericMonospace, 13)
        editor.TextBox1.ForeColor = Color.Navy
        editor.TextBox1.Text = "note"
        ' Closing the editor is the only step between setting the font and colour and the next
        ' editor reading them.
        editor.Close()

        Dim again As New Form11()
        again.Show()
        Assert.Equal(13.0F, again.TextBox1.Font.Size)
        Assert.Equal(Color.Navy, again.TextBox1.ForeColor)
        again.Close()
    End Sub

    <Fact>
    Public Sub ExplorerLoadShowsLinkCaptionsAndEngineAndChoosingAnEngineStoresIt()
        For n = 1 To 14
            Settings("s" & n) = "s" & n
        Next
        Settings.aa1 = "AltaVista"
        Forms.Form4.Show()
        Dim explorer = Forms.Form4
        Dim links() As ToolStripLabel = {explorer.a, explorer.b, explorer.c, explorer.d, explorer.e, explorer.f, explorer.g}
        For n = 0 To 6
            ' Each label shows the odd setting 2n + 1: a shows s1, b shows s3, and so on, up to g
            ' showing s13.
            Assert.Equal("s" & (2 * n + 1), links(n).Text)
        Next
        Assert.Equal("AltaVista", explorer.ToolStripComboBox1.Text)
        Dim boxes() As TextBox = {Forms.Form13.TextBox7, Forms.Form13.TextBox10, Forms.Form13.TextBox11, Forms.Form13.TextBox12,
            Forms.Form13.TextBox13, Forms.Form13.TextBox14, Forms.Form13.TextBox15}
        For n = 0 To 6
            ' Form13 is never shown here, so s8 to s14 reach its boxes through Form4's Load.
            Assert.Equal("s" & (n + 8), boxes(n).Text)
        Next

        explorer.ToolStripComboBox1.SelectedItem = "Yahoo"
        ' Choosing an engine stores it at once, with no OK step.
        Assert.Equal("Yahoo", Settings.aa1)
        explorer.Close()
    End Sub

    <Fact>
    Public Sub TracklistShowsTheStoredRowsWhenOpenedAgainAndOkKeepsThem()
        For n = 1 To 17
            Settings("media" & n) = "/music/track" & n & ".mp3"
        Next
        Forms.Form20.Show()
        ' Form20's button shows the tracklist, whose Load fills all 17 rows.
        Forms.Form20.Button1.PerformClick()
        For n = 1 To 17
            Assert.Equal("/music/track" & n & ".mp3", Forms.Form28.Controls("TextBox" & n).Text)
        Next
        ' Button18 is OK; it leaves the stored rows as they were.
        Forms.Form28.Button18.PerformClick()
        Assert.Equal("/music/track17.mp3", Settings.media17)
        Forms.Form20.Close()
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
        ' OK also points the player at the first row.
        Assert.Equal("song1.mp3", Forms.Form20.AxWindowsMediaPlayer1.URL)

        Forms.Form28.Show()
        Forms.Form28.TextBox1.Text = "other.mp3"
        ' Button19 is Cancel and stores nothing, so media1 keeps the earlier value.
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
