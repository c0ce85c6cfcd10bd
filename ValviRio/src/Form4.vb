''' <summary>
''' Runs a web browser window: a WebBrowser control driven by toolbar buttons for back, forward,
''' stop, refresh, home, open file, save, print and properties, plus an address box and a search
''' box. Seven items, a to g, take their captions at load from the odd-numbered settings s1 to s13.
''' Clicking one navigates to the next even-numbered setting, so each link is a caption/URL pair
''' such as s1 with s2. The search box builds a query URL for the engine named in the combo box,
''' whose text is saved to My.Settings.aa1 on every change and restored at load. The Navigating and
''' DocumentCompleted handlers bracket each page load, moving the progress bar, the status label and
''' the window title.
''' </summary>
Public Class Form4

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
        progress.Value = 100
        progress.Value = 0
        status.Text = "Done"
        Me.Text = "Artemis Explorer - " & WebBrowser1.DocumentTitle
    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

    End Sub

    Private Sub ToolStripContainer1_TopToolStripPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripContainer1.TopToolStripPanel.Click

    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' Uses the default instance of Form3 rather than creating a new one. It is shown modelessly,
    ''' so this window stays usable.
    ''' </summary>
    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        Form3.Show()

    End Sub


    ''' <summary>
    ''' Item a shows the caption from s1, set in Form4_Load, and navigates to the URL in s2.
    ''' </summary>
    Private Sub ToolStripLabel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a.Click
        WebBrowser1.Navigate(My.Settings.s2)
    End Sub


    ''' <summary>
    ''' Handles the toolbar field e, not the event parameter of the same name. The item's caption
    ''' comes from s9 and its URL from s10.
    ''' </summary>
    Private Sub ToolStripLabel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles e.Click
        WebBrowser1.Navigate(My.Settings.s10)
    End Sub

    ''' <summary>
    ''' Item f pairs caption s11 with the URL in s12.
    ''' </summary>
    Private Sub ToolStripLabel5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f.Click
        WebBrowser1.Navigate(My.Settings.s12)
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Item g pairs caption s13 with the URL in s14, the last pair in the s1 to s14 range.
    ''' </summary>
    Private Sub ToolStripLabel6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles g.Click
        WebBrowser1.Navigate(My.Settings.s14)
    End Sub

    ''' <summary>
    ''' Opens the control's own Save As dialog for the current document, so nothing is written
    ''' unless the user confirms there.
    ''' </summary>
    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        WebBrowser1.ShowSaveAsDialog()
    End Sub
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AboutBox1.Show()

    End Sub

    Private Sub ToolStripTextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.Click
    End Sub

    ''' <summary>
    ''' Navigates to whatever is typed in the address box, passed as is. ToolStripTextBox1_KeyDown
    ''' does the same when Enter is pressed.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        WebBrowser1.Navigate(ToolStripTextBox1.Text)
    End Sub

    ''' <summary>
    ''' WebBrowser.GoBack returns False when there is no earlier page, so a click with empty history
    ''' does nothing. The result is not checked.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        WebBrowser1.GoBack()
    End Sub

    ''' <summary>
    ''' Home is the same setting Form4_Load opens, so this returns to the start page of the window.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        WebBrowser1.Navigate(My.Settings.Home)
    End Sub

    ''' <summary>
    ''' Stopping a load may leave the progress bar where WebBrowser1_Navigating_2 left it, because
    ''' only DocumentCompleted resets it.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        WebBrowser1.Stop()
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        WebBrowser1.Refresh()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        WebBrowser1.GoForward()
    End Sub

    Private Sub ToolStripLabel11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form5.Show()
    End Sub

    Private Sub ToolStripProgressBar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles progress.Click

    End Sub
    Sub sender()

    End Sub

    Private Sub WebBrowser1_Navigating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs)
        progress.Value = 25
        progress.Value = 50
        progress.Value = 75
        status.Text = "Navigating..."
    End Sub

    Private Sub WebBrowser1_Navigated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs)
    End Sub

    Private Sub ToolStripLabel11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenFileDialog1.ShowDialog()
        WebBrowser1.Navigate(OpenFileDialog1.FileName)
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

    End Sub

    Private Sub ToolStripLabel12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form7.ShowDialog()
    End Sub

    ''' <summary>
    ''' Navigation happens only when the dialog returns OK. If the user cancels, the current page
    ''' stays and the previous FileName is not reused.
    ''' </summary>
    Private Sub ToolStripButton9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            WebBrowser1.Navigate(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub ToolStripButton10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form7.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each new Form4 instance runs this, including windows opened by ToolStripButton12_Click_1, so
    ''' every window starts from the same saved settings.
    ''' </summary>
    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions come from the odd-numbered settings. Their matching even-numbered URLs are read
        ' only when an item is clicked, so a setting changed later takes effect on the next click
        ' without a reload.
        a.Text = My.Settings.s1
        b.Text = My.Settings.s3
        c.Text = My.Settings.s5
        d.Text = My.Settings.s7
        ' Me. is needed here because the Load parameter e hides the toolbar field e. Without it,
        ' the line would refer to the EventArgs.
        Me.e.Text = My.Settings.s9
        f.Text = My.Settings.s11
        g.Text = My.Settings.s13

        ' Fills the text boxes of Form13's default instance before it is ever shown, so
        ' ToolStripButton13_Click opens it already holding s8 to s14. Note the pairing: TextBox7
        ' gets s8, then TextBox10 to TextBox15 get s9 to s14.
        Form13.TextBox7.Text = My.Settings.s8
        Form13.TextBox10.Text = My.Settings.s9
        Form13.TextBox11.Text = My.Settings.s10
        Form13.TextBox12.Text = My.Settings.s11
        Form13.TextBox13.Text = My.Settings.s12
        Form13.TextBox14.Text = My.Settings.s13
        Form13.TextBox15.Text = My.Settings.s14
        'Add Search Engine
        ToolStripComboBox1.Text = My.Settings.aa1
        ' The start page is opened last, after the captions and engine are in place, so the first
        ' Navigating event finds the form fully set up.
        WebBrowser1.Navigate(My.Settings.Home)
    End Sub


    Private Sub Form4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.TextChanged

    End Sub

    ''' <summary>
    ''' Item c pairs caption s5 with the URL in s6.
    ''' </summary>
    Private Sub ToolStripLabel7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c.Click
        WebBrowser1.Navigate(My.Settings.s6)
    End Sub

    ''' <summary>
    ''' Item b pairs caption s3 with the URL in s4.
    ''' </summary>
    Private Sub ToolStripLabel9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b.Click
        WebBrowser1.Navigate(My.Settings.s4)
    End Sub

    Private Sub ToolStripTextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ToolStripTextBox1.KeyPress

    End Sub

    ''' <summary>
    ''' Shown modally on the default instance, so this window is blocked until Form13 closes. Its
    ''' boxes hold what Form4_Load copied in, or whatever a later Load of another window copied.
    ''' </summary>
    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        Form13.ShowDialog()
    End Sub

    Private Sub ToolStripLabel10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ToolStripLabel10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WebBrowser1.Navigate("http://www.google.com")
    End Sub

    Private Sub ToolStripSplitButton1_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WebBrowser1.Navigate("http://www.google.ca/search?source=ig&hl=en&q=" & Uri.EscapeDataString(ToolStripTextBox2.Text) & "&btnG=Google+Search&meta=")
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WebBrowser1.Navigate("http://search.yahoo.com/search?p=" & Uri.EscapeDataString(ToolStripTextBox2.Text) & "&fr=yfp-t-471&toggle=1&cop=mss&ei=UTF-8&vc=&fp_ip=CA")
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WebBrowser1.Navigate("http://www.altavista.com/web/results?itag=ody&q=" & Uri.EscapeDataString(ToolStripTextBox2.Text) & "&kgs=1&kls=0")
    End Sub

    Private Sub WindowsLiveSearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WebBrowser1.Navigate("http://search.live.com/results.aspx?q=" & Uri.EscapeDataString(ToolStripTextBox2.Text) & "&mkt=en-ca&FORM=LIVSOP&go.x=0&go.y=0&go=Search")
    End Sub

    Private Sub PrintNowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Opens the control's page properties dialog for the loaded document.
    ''' </summary>
    Private Sub ToolStripButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click
        WebBrowser1.ShowPropertiesDialog()
    End Sub

    ''' <summary>
    ''' The split button's main face and PrintToolStripMenuItem both open the same print dialog.
    ''' </summary>
    Private Sub ToolStripSplitButton1_ButtonClick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.ButtonClick
        WebBrowser1.ShowPrintDialog()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        WebBrowser1.ShowPrintDialog()
    End Sub

    ''' <summary>
    ''' Opens a print preview of the current document. Printing from there is up to the user.
    ''' </summary>
    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click
        WebBrowser1.ShowPrintPreviewDialog()
    End Sub

    Private Sub ToolStripTextBox1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripTextBox1.KeyUp

    End Sub

    ''' <summary>
    ''' Despite the item's name, this opens the page setup dialog, and nothing is printed here.
    ''' </summary>
    Private Sub PrintDirectlyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintDirectlyToolStripMenuItem.Click
        WebBrowser1.ShowPageSetupDialog()
    End Sub

    Private Sub ToolStripButton7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WebBrowser1.Navigate("C:\Program Files\Internet Explorer\iexplore.exe")
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WebBrowser1.Navigate("http://www.google.ca/search?source=ig&hl=en&q=" & Uri.EscapeDataString(ToolStripTextBox2.Text) & "&btnG=Google+Search&meta=")
    End Sub

    Private Sub ToolStripMenuItem1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.Show()

    End Sub

    Private Sub ToolStripSplitButton2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TabPage1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Item d pairs caption s7 with the URL in s8. s8 is also copied into Form13.TextBox7 at load.
    ''' </summary>
    Private Sub ToolStripLabel11_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d.Click
        WebBrowser1.Navigate(My.Settings.s8)

    End Sub

    Private Sub WebBrowser1_DocumentCompleted_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)

        progress.Value = 100
        progress.Value = 0
        status.Text = "Done"
        Me.Text = "Artemis Explorer - " & WebBrowser1.DocumentTitle
    End Sub

    Private Sub WebBrowser1_StatusTextChange(ByVal Text As String)

    End Sub

    Private Sub WebBrowser1_Navigating_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs)
        progress.Value = 25
        progress.Value = 50
        progress.Value = 75
        status.Text = "Navigating..."
    End Sub

    Private Sub WebBrowser1_NewWindow(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub WebBrowser1_TabIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub WebBrowser1_Navigated_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatedEventArgs)
    End Sub

    Private Sub ToolStripButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Form4_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub
    Private Sub ToolStripButton15_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form11.Show()
    End Sub

    ''' <summary>
    ''' Enter in the address box navigates to its text, like ToolStripButton6_Click. Other keys pass
    ''' through untouched.
    ''' </summary>
    Private Sub ToolStripTextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripTextBox1.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            WebBrowser1.Navigate(ToolStripTextBox1.Text)
        End If


    End Sub

    Private Sub ToolStripTextBox2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripTextBox2.KeyDown

        ' The engine is picked by exact text: "Google", "Yahoo", "AltaVista" or "Windows Live".
        ' These must match the combo items. Any other text means Enter does nothing. The query is
        ' escaped, as on the hub; for example "a&b c" with Google gives
        ' "...q=a%26b%20c&btnG=Google+Search&meta=".
        If e.KeyCode = Windows.Forms.Keys.Enter And ToolStripComboBox1.Text = "Google" Then
            WebBrowser1.Navigate("http://www.google.ca/search?source=ig&hl=en&q=" & Uri.EscapeDataString(ToolStripTextBox2.Text) & "&btnG=Google+Search&meta=")
        End If
        ' Each check is made on its own, but the combo text can equal only one name, so at most
        ' one navigation starts per Enter.
        If e.KeyCode = Windows.Forms.Keys.Enter And ToolStripComboBox1.Text = "Yahoo" Then
            WebBrowser1.Navigate("http://search.yahoo.com/search?p=" & Uri.EscapeDataString(ToolStripTextBox2.Text) & "&fr=yfp-t-471&toggle=1&cop=mss&ei=UTF-8&vc=&fp_ip=CA")
        End If
        If e.KeyCode = Windows.Forms.Keys.Enter And ToolStripComboBox1.Text = "AltaVista" Then
            WebBrowser1.Navigate("http://www.altavista.com/web/results?itag=ody&q=" & Uri.EscapeDataString(ToolStripTextBox2.Text) & "&kgs=1&kls=0")
        End If
        If e.KeyCode = Windows.Forms.Keys.Enter And ToolStripComboBox1.Text = "Windows Live" Then
            WebBrowser1.Navigate("http://search.live.com/results.aspx?q=" & Uri.EscapeDataString(ToolStripTextBox2.Text) & "&mkt=en-ca&FORM=LIVSOP&go.x=0&go.y=0&go=Search")
        End If


    End Sub

    Private Sub ToolStripTextBox2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripTextBox2.KeyUp

    End Sub

    Private Sub ToolStripButton15_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form13.ShowDialog()
    End Sub

    Private Sub ToolStripButton7_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form13.Show()
    End Sub

    Private Sub ToolStripTextBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox2.Click

    End Sub

    Private Sub ToolStripLabel10_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel10.Click

    End Sub

    Private Sub Form4_Maximized(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.MaximizedBoundsChanged

    End Sub

    Private Sub Form4_MaximumSize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.MaximumSizeChanged
    End Sub

    Private Sub WebBrowser1_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ToolStripTextBox1.Text = WebBrowser1.Name
    End Sub

    Private Sub ToolStripButton7_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim mytabpage As New TabPage
        Dim mytabwebbrowser As New WebBrowser

        mytabpage.CreateControl()


    End Sub

    ''' <summary>
    ''' Uses the same name-to-URL mapping as ToolStripTextBox2_KeyDown, without the Enter check.
    ''' Text that matches none of the four names, including an empty combo, makes the button do
    ''' nothing.
    ''' </summary>
    Private Sub ToolStripButton7_Click_4(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ' EscapeDataString percent-encodes the query, so spaces and ampersands cannot break the
        ' URL. For example, "x y" becomes "x%20y".
        If ToolStripComboBox1.Text = "Google" Then
            WebBrowser1.Navigate("http://www.google.ca/search?source=ig&hl=en&q=" & Uri.EscapeDataString(ToolStripTextBox2.Text) & "&btnG=Google+Search&meta=")
        End If
        If ToolStripComboBox1.Text = "Yahoo" Then
            WebBrowser1.Navigate("http://search.yahoo.com/search?p=" & Uri.EscapeDataString(ToolStripTextBox2.Text) & "&fr=yfp-t-471&toggle=1&cop=mss&ei=UTF-8&vc=&fp_ip=CA")
        End If
        If ToolStripComboBox1.Text = "AltaVista" Then
            WebBrowser1.Navigate("http://www.altavista.com/web/results?itag=ody&q=" & Uri.EscapeDataString(ToolStripTextBox2.Text) & "&kgs=1&kls=0")
        End If
        If ToolStripComboBox1.Text = "Windows Live" Then
            WebBrowser1.Navigate("http://search.live.com/results.aspx?q=" & Uri.EscapeDataString(ToolStripTextBox2.Text) & "&mkt=en-ca&FORM=LIVSOP&go.x=0&go.y=0&go=Search")
        End If
    End Sub

    Private Sub ToolStripComboBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.Click
    End Sub

    ''' <summary>
    ''' Every edit of the combo text, typed or chosen, is stored in aa1. Form4_Load reads it back,
    ''' so the last engine used becomes the default for new windows.
    ''' </summary>
    Private Sub ToolStripComboBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.TextChanged
        My.Settings.aa1 = ToolStripComboBox1.Text

    End Sub

    ''' <summary>
    ''' Creates a separate Form4 instance rather than reusing the default one. Its own Form4_Load
    ''' fills its links from settings and opens Home, and it keeps its own history.
    ''' </summary>
    Private Sub ToolStripButton12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        Dim window As New Form4

        window.Show()
    End Sub

    Private Sub ToolStripButton15_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim mytabpage As New TabPage
        Dim mytabwebbrowser As New WebBrowser
        mytabpage.CreateControl()
        mytabwebbrowser.CreateControl()
        'adding name to webbrowser at runtime
        mytabwebbrowser.Name = "WebBrowser1"
    End Sub

    Private Sub AxMultiPage1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Sets the bar to 100 and then straight back to 0, so after a load it ends empty. The title
    ''' becomes the fixed prefix plus the document title. For pages with frames this event is raised
    ''' once per frame, so these updates can repeat.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted_2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        progress.Value = 100
        progress.Value = 0
        Me.Text = "Artemis Explorer - " & WebBrowser1.DocumentTitle
        status.Text = "Done"
    End Sub

    ''' <summary>
    ''' The bar is stepped from 10 to 90 in one call, so it sits at 90 until
    ''' WebBrowser1_DocumentCompleted_2 resets it. If a load is stopped or fails before completion,
    ''' the bar stays at 90 and the status stays "Loading...".
    ''' </summary>
    Private Sub WebBrowser1_Navigating_2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating
        progress.Value = 10
        progress.Value = 20
        progress.Value = 30
        progress.Value = 40
        progress.Value = 50
        progress.Value = 60
        progress.Value = 70
        progress.Value = 80
        progress.Value = 90

        status.Text = "Loading..."
    End Sub

    Private Sub ToolStripButton15_Click_4(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

End Class
