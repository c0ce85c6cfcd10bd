' Drives an embedded WebBrowser from pictures, toolbar buttons and link labels, each handler
' calling one WebBrowser1 method such as Navigate, GoBack, Print or Stop. The address to open is
' read from TextBox1 on Form2's default instance. The same instance's progress bar is moved by the
' navigation events, so Form2 holds the state this form shares. In this class only the load,
' print-page, Navigating and DocumentCompleted handlers carry Handles clauses. A navigation raises
' Navigating before DocumentCompleted, and the progress values depend on that order.
Imports System.Drawing.Printing
Imports System.Windows.Forms.WebBrowser
Public Class Form1

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Reads the text from Form2's default instance exactly as typed, with no trimming or
        ' address checking before it reaches Navigate.
        WebBrowser1.Navigate(Form2.TextBox1.Text)
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' GoBack returns False and does nothing when there is no earlier page in history, and the
        ' result is ignored here.
        WebBrowser1.GoBack()
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WebBrowser1.Navigate("http://www.google.com")
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Refresh reloads the current page instead of navigating, so the back and forward history
        ' stays as it was.
        WebBrowser1.Refresh()

    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Like GoBack, GoForward returns False and changes nothing when there is no later page,
        ' and the result is not checked.
        WebBrowser1.GoForward()

    End Sub

    Private Sub ProgressBar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripProgressBar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        WebBrowser1.Navigate("http://www.google.com")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        WebBrowser1.Navigate("http://www.apple.com")
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        WebBrowser1.Navigate("http://www.homepage.example")
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        WebBrowser1.Navigate("http://pages.example/a1.htm")
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Print sends the loaded page to the default printer with the current settings and shows
        ' no dialog, unlike the preview that Button2 opens.
        WebBrowser1.Print()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WebBrowser1.ShowPrintPreviewDialog()
    End Sub

    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Nothing is drawn and HasMorePages stays False, so a print run through PrintDocument1 would
    ''' yield one blank page. WebBrowser1.Print does not pass through this handler.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
    End Sub
    Private Sub PrintToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WebBrowser1.Print()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WebBrowser1.ShowSaveAsDialog()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AboutBox1.ShowDialog()
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Stop halts any pending navigation or download in the control, leaving whatever part of
        ' the page has already loaded.
        WebBrowser1.Stop()
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub WebBrowser1_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs)
        ' ProgressBar throws ArgumentOutOfRangeException for a value outside Minimum to Maximum.
        ' Here 50 fits the default range of 0 to 100.
        Form2.progress.Value = 50
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
        Form2.progress.Value = 100
        Form2.progress.Value = 0
    End Sub

    Private Sub ToolStrip2_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

    End Sub

    Private Sub WebBrowser1_DocumentCompleted_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)

    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)


    End Sub

    Private Sub ToolStripButton4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.ShowDialog()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripButton5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Navigate also accepts a local file path like this one, which the control opens as a file
        ' location rather than a web address.
        WebBrowser1.Navigate("C:\Program Files\Internet Explorer\iexplore.exe")
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub progress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Shows Form2's default instance, the same one whose TextBox1 supplies the address and
        ' whose progress bar the navigation events update.
        Form2.Show()
    End Sub

    Private Sub Label1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form2.Show()
    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub WebBrowser1_DocumentCompleted_2(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)

    End Sub

    Private Sub WebBrowser1_Navigating_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs)

    End Sub

    Private Sub WebBrowser1_DocumentCompleted_3(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' Both assignments run back to back on the UI thread, so the bar ends at 0 and the 100 is
        ' normally never painted. A page with frames raises DocumentCompleted once per frame,
        ' which resets the bar each time.
        Form2.progress.Value = 100
        Form2.progress.Value = 0
    End Sub

    Private Sub WebBrowser1_Navigating_2(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating
        ' All four assignments run on the UI thread with no repaint between them, so normally only
        ' the final 90 is seen until DocumentCompleted fills and resets the bar.
        Form2.progress.Value = 25
        ' Each value, up to 90, must stay within the bar's Maximum, or the assignment throws.
        Form2.progress.Value = 50
        Form2.progress.Value = 75
        Form2.progress.Value = 90
    End Sub

End Class
