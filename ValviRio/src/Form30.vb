''' <summary>
''' Serves as a hub window that combines a notepad, a small web browser, a music player, a clock
''' with up to eight date-and-time reminders, and launchers for other forms, saved links and
''' external programs. Form30_Load copies values from My.Settings into this form's controls and into
''' the text boxes of Form16, the settings dialog that Button18 opens, so both forms start from the
''' same stored values. Timer1 and Timer2 write the current date and time into Label13 and Label15.
''' Timer3 reads those labels back to decide whether a reminder is due, so the two labels are the
''' state the three timers share. Most launch handlers show a target form together with Form15 and
''' then hide this form rather than close it, which keeps its state for when it is shown again.
''' </summary>
Public Class Form30
    ''' <summary>
    ''' Shows Form4 and Form15, then hides this form. Hide keeps this instance alive, so its memo,
    ''' browser page and player are unchanged when it is shown again. Buttons 2 to 5 follow the same
    ''' pattern with other target forms.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form4.Show()
        Form15.Show()
        Me.Hide()


    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form12.Show()
        Form15.Show()
        Me.Hide()

    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Form11.Show()
        Form15.Show()
        Me.Hide()

    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Form23.Show()
        Form15.Show()
        Me.Hide()

    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Form20.Show()
        Form15.Show()
        Me.Hide()

    End Sub
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ' Only an OK result applies the chosen font, and cancelling leaves the memo unchanged. The
        ' font is not stored in the settings until Button14 is clicked.
        If FontDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            RichTextBox1.Font = FontDialog1.Font
        End If


    End Sub
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ' Same pattern as Button12: the colour applies only on OK and is stored only by Button14.
        If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            RichTextBox1.ForeColor = ColorDialog1.Color
        End If


    End Sub
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' Stores the memo text, font and colour in Memo, os1 and os2, the same settings
        ' Form30_Load reads back into RichTextBox1, so these lines and the Load lines must keep
        ' the same setting names and types.
        My.Settings.Memo = RichTextBox1.Text
        My.Settings.os1 = RichTextBox1.Font
        My.Settings.os2 = RichTextBox1.ForeColor


    End Sub
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        ' A cancelled dialog leaves both the current track and play1 unchanged. On OK the chosen
        ' path becomes the player URL and is kept in play1 so Button23 can load it again.
        OpenFileDialog1.Title = "Open Song..."
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            AxWindowsMediaPlayer1.URL = OpenFileDialog1.FileName
            My.Settings.play1 = AxWindowsMediaPlayer1.URL
        End If

    End Sub
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        Form15.Show()
        Me.Hide()

    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ' Form26 opens modeless with Show, so this form stays usable, unlike the ShowDialog calls
        ' for Form16, AboutBox1 and Form29.
        Form26.Show()

    End Sub
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Form1.Show()
        ' The query is escaped so spaces, "&" and "#" stay inside the q parameter. For example,
        ' "a&b c" becomes "a%26b%20c". Go opens the results in Form1.
        Form1.WebBrowser1.Navigate("http://www.google.ca/search?hl=en&q=" + Uri.EscapeDataString(TextBox2.Text) + "&btnG=Google+Search&meta=")

    End Sub
    ''' <summary>
    ''' Enter sends the same escaped query to Form4 rather than Form1.
    ''' </summary>
    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        If e.KeyCode = Keys.Enter Then
            Form4.Show()
            Form4.WebBrowser1.Navigate("http://www.google.ca/search?source=ig&hl=en&q=" + Uri.EscapeDataString(TextBox2.Text) + "&btnG=Google+Search&meta=")
        End If

    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        WebBrowser1.GoBack()

    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        WebBrowser1.GoForward()

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        WebBrowser1.Refresh()

    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' Navigates to whatever Form16.TextBox1 currently holds, which Form30_Load filled from
        ' Home1. If that box has been edited in Form16, this goes to the edited text rather than
        ' to the stored setting.
        WebBrowser1.Navigate(Form16.TextBox1.Text)

    End Sub
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        WebBrowser1.Stop()

    End Sub
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' The typed text is passed to Navigate as is. TextBox1_KeyDown makes the same call on
        ' Enter, so the two must change together.
        WebBrowser1.Navigate(TextBox1.Text)

    End Sub
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            WebBrowser1.Navigate(TextBox1.Text)
        End If

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Label15 holds the time as text in the current culture's long time format, and Timer3
        ' compares that text, not a DateTime, with the stored reminder times.
        Label15.Text = Now.ToLongTimeString()
        If Label15.Text.Length = 12 Then
            Equals(534, 2)
        End If
        If Label15.Text.Length = 11 Then
            Equals(549, 2)
        End If

    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Label13 is the date side of the reminder check in Timer3 and follows the current
        ' culture's long date pattern.
        Label13.Text = Now.ToLongDateString()


    End Sub
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' Each of the eight blocks fires when Label15 equals the stored time hN and Label13 equals
        ' the date built from m1N, t1N and tN, joined as first part, space, second part, comma and
        ' space, third part. For example, parts "A", "5" and "2009" give "A 5, 2009". Because
        ' matching is on label text, the stored parts must reproduce the long date string exactly.
        ' The box can appear again on a later tick while both labels still match.
        If (Label15.Text = My.Settings.h1) And (Label13.Text = My.Settings.m11 + " " + My.Settings.t11 + ", " + My.Settings.t1) = True Then
            MsgBox(My.Settings.mes1)
        End If
        If (Label15.Text = My.Settings.h2) And (Label13.Text = My.Settings.m12 + " " + My.Settings.t12 + ", " + My.Settings.t2) = True Then
            MsgBox(My.Settings.mes2)
        End If
        If (Label15.Text = My.Settings.h3) And (Label13.Text = My.Settings.m13 + " " + My.Settings.t13 + ", " + My.Settings.t3) = True Then
            MsgBox(My.Settings.mes3)
        End If
        If (Label15.Text = My.Settings.h4) And (Label13.Text = My.Settings.m14 + " " + My.Settings.t14 + ", " + My.Settings.t4) = True Then
            MsgBox(My.Settings.mes4)
        End If
        If (Label15.Text = My.Settings.h5) And (Label13.Text = My.Settings.m15 + " " + My.Settings.t15 + ", " + My.Settings.t5) = True Then
            MsgBox(My.Settings.mes5)
        End If
        If (Label15.Text = My.Settings.h6) And (Label13.Text = My.Settings.m16 + " " + My.Settings.t16 + ", " + My.Settings.t6) = True Then
            MsgBox(My.Settings.mes6)
        End If
        If (Label15.Text = My.Settings.h7) And (Label13.Text = My.Settings.m17 + " " + My.Settings.t17 + ", " + My.Settings.t7) = True Then
            MsgBox(My.Settings.mes7)
        End If
        If (Label15.Text = My.Settings.h8) And (Label13.Text = My.Settings.m18 + " " + My.Settings.t18 + ", " + My.Settings.t8) = True Then
            MsgBox(My.Settings.mes8)
        End If

    End Sub
    Private Sub Form30_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs only the first time this instance is shown. Because the navigation handlers
        ' hide the form instead of closing it, these values are read once per instance.
        RichTextBox1.Text = My.Settings.Memo
        WebBrowser1.Navigate(My.Settings.Home1)
        Label1.Text = My.Settings.User
        LinkLabel1.Text = My.Settings.a1
        LinkLabel2.Text = My.Settings.b1
        LinkLabel3.Text = My.Settings.c1
        LinkLabel4.Text = My.Settings.d1
        ' Form16 is filled here, before Button18 ever shows it, so the dialog opens with the
        ' stored home page, user name, link captions and targets, and program names and paths.
        Form16.TextBox1.Text = My.Settings.Home1
        Form16.TextBox2.Text = My.Settings.User
        Label1.Font = My.Settings.i1
        Label1.ForeColor = My.Settings.i2
        ' TextBox3, 4, 7 and 9 receive the captions a1 to d1, while TextBox6, 5, 8 and 10 receive
        ' the targets a2 to d2.
        Form16.TextBox3.Text = My.Settings.a1
        Form16.TextBox4.Text = My.Settings.b1
        Form16.TextBox7.Text = My.Settings.c1
        Form16.TextBox9.Text = My.Settings.d1
        Form16.TextBox6.Text = My.Settings.a2
        Form16.TextBox5.Text = My.Settings.b2
        Form16.TextBox8.Text = My.Settings.c2
        Form16.TextBox10.Text = My.Settings.d2
        ' Applies the memo font and colour that Button14 saved.
        RichTextBox1.Font = My.Settings.os1
        RichTextBox1.ForeColor = My.Settings.os2
        ' LinkLabel5 to LinkLabel8 show name1 to name4, while their click handlers run loc111,
        ' loc12, loc13 and loc14, so each name and its path must stay at the same position.
        LinkLabel5.Text = My.Settings.name1
        LinkLabel6.Text = My.Settings.name2
        LinkLabel7.Text = My.Settings.name3
        LinkLabel8.Text = My.Settings.name4
        Form16.TextBox12.Text = My.Settings.name1
        Form16.TextBox14.Text = My.Settings.name2
        Form16.TextBox16.Text = My.Settings.name3
        Form16.TextBox18.Text = My.Settings.name4
        Form16.TextBox11.Text = My.Settings.loc111
        Form16.TextBox13.Text = My.Settings.loc12
        Form16.TextBox15.Text = My.Settings.loc13
        Form16.TextBox17.Text = My.Settings.loc14

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Form4.Show()
        ' The caption comes from a1 in Form30_Load, but the page opened is a2. LinkLabel2 to
        ' LinkLabel4 pair b1/b2, c1/c2 and d1/d2 the same way.
        Form4.WebBrowser1.Navigate(My.Settings.a2)
        Form15.Show()
        Me.Hide()
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Form4.Show()
        Form4.WebBrowser1.Navigate(My.Settings.b2)
        Form15.Show()
        Me.Hide()

    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Form4.Show()
        Form4.WebBrowser1.Navigate(My.Settings.c2)
        Form15.Show()
        Me.Hide()

    End Sub
    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Form4.Show()
        Form4.WebBrowser1.Navigate(My.Settings.d2)
        Form15.Show()
        Me.Hide()

    End Sub
    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        ' Shell starts the program at the stored path in a minimized, focused window. If it cannot
        ' be started, Shell throws before Form15 is shown, so this form stays visible.
        Shell(My.Settings.loc111, AppWinStyle.MinimizedFocus)
        Form15.Show()
        Me.Hide()

    End Sub
    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        Shell(My.Settings.loc12, AppWinStyle.MinimizedFocus)
        Form15.Show()
        Me.Hide()

    End Sub
    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        Shell(My.Settings.loc13, AppWinStyle.MinimizedFocus)
        Form15.Show()
        Me.Hide()

    End Sub
    Private Sub LinkLabel8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        Shell(My.Settings.loc14, AppWinStyle.MinimizedFocus)
        Form15.Show()
        Me.Hide()

    End Sub
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' ShowDialog blocks here until the dialog closes. Nothing in this form re-reads
        ' My.Settings afterwards, because Form30_Load does not run again for this instance.
        Form16.ShowDialog()

    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        AboutBox1.ShowDialog()

    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' Close, not Hide, ends this instance, so memo edits are lost unless Button14 has already
        ' stored them.
        Me.Close()

    End Sub
    Private Sub WebBrowser1_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating
        ' The three assignments leave the bar at 75 while the page loads. DocumentCompleted then
        ' moves it to 100 and straight back to 0.
        progress.Value = 25
        progress.Value = 50
        progress.Value = 75
        status.Text = "Loading..."

    End Sub
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        progress.Value = 100
        progress.Value = 0
        ' DocumentCompleted can fire once for each frame in a page, so the bar may reset and show
        ' Done before the whole page has loaded.
        status.Text = "Done"

    End Sub
    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged


    End Sub

    Private Sub Form30_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown


    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Form29.ShowDialog()

    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        ' Reloads the path that Button21 last stored in play1, letting the song be replayed
        ' without the file dialog.
        AxWindowsMediaPlayer1.URL = My.Settings.play1

    End Sub
End Class
