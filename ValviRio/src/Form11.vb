' A text editor form built around one TextBox, driven by toolbar buttons for opening, saving,
' clipboard, font, colour and printing. Opening reads a whole file into the box, and saving writes
' the box's text to a file, replacing any existing content. Printing goes from PrintDialog1 to
' PrintDocument1, whose PrintPage handler draws the box's current text, font and colour. The font
' and colour are read from My.Settings w1 and w2 on Load and written back on every text change and
' by ToolStripButton7.
Public Partial Class Form11

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        Dim dialog As New System.Windows.Forms.OpenFileDialog
        Dim sr As IO.StreamReader
        'Filtering
        dialog.Filter = " Plain Text Files (*.txt)|*.txt" & _
            "| Rich Text Files (*.rtf)|*.rtf" & _
            "| All files (*.*)|*.*"
        'Validation
        dialog.CheckFileExists = True

        dialog.Title = "Open File..."
        ' The dialog result is not checked. On Cancel, FileName is empty, so OpenFile throws and
        ' the empty Catch leaves the box unchanged.
        dialog.ShowDialog(Me)

        Try
            ' Opening and closing the stream first makes an unreadable file throw before TextBox1
            ' is touched, so the box keeps its old text.
            dialog.OpenFile().Close()
            sr = IO.File.OpenText(dialog.FileName)
            ' The file is read whole as text whatever filter was chosen, so a .rtf file shows its
            ' raw markup rather than formatted text.
            TextBox1.Text = sr.ReadToEnd()
            sr.Close()

        Catch exp As Exception
        End Try
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        Dim dialog As New System.Windows.Forms.SaveFileDialog()
        Dim sw As IO.StreamWriter
        'Filtering
        dialog.Filter = " Plain Text Files (*.txt)|*.txt" & _
            "| Rich Text Files (*.rtf)|*.rtf" & _
            "| All files (*.*)|*.*"

        'Validation
        dialog.CheckPathExists = True
        dialog.Title = "Save File..."
        dialog.ShowDialog(Me)

        ' On Cancel the file name is empty, so CreateText throws and nothing is written. An
        ' existing file is overwritten with the editor's text; a failed write is shown.
        Try
            sw = IO.File.CreateText(dialog.FileName)
            sw.Write(TextBox1.Text)
            sw.Flush()
            sw.Close()
        Catch exp As Exception
            ' The message box only appears when a name was chosen, so a Cancel, which leaves
            ' FileName empty, fails silently.
            If dialog.FileName <> "" Then MsgBox(exp.Message, MsgBoxStyle.Exclamation, dialog.Title)
            ' A writer left open after a failed write tries it again when collected, which ends the
            ' program; closing it releases the file (and raises the same error once more).
            Try
                If sw IsNot Nothing Then sw.Close()
            Catch
            End Try
        End Try
    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    Private Sub ToolStripButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrintPreviewDialog1.ShowDialog(Me)
    End Sub

    Private Sub PrintToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrintDialog1.ShowDialog(Me)
    End Sub

    Private Sub ToolStripButton1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Copy and Cut act on the current selection and do nothing when nothing is selected. Paste
        ' replaces the selection or inserts at the caret.
        TextBox1.Copy()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        TextBox1.Cut()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        TextBox1.Paste()
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripSplitButton1_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim dialog As New System.Windows.Forms.PrintDialog
        Dim sr As IO.StreamReader
        dialog.ShowDialog(Me)

        Try
            TextBox1.Text = sr.ReadToEnd()

        Catch exp As Exception
        End Try
    End Sub

    Private Sub ToolStripButton4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click

        ' OK Cancel Strategy
        If (FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            TextBox1.Font = FontDialog1.Font
        End If

    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        If (PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            PrintDialog1.Tag = TextBox1.Text
            ' Print raises PrintPage once per page. That handler never sets HasMorePages, so one
            ' page is printed and text past the margins is cut off.
            PrintDocument1.Print()
        End If
    End Sub

    ''' <summary>
    ''' Draws the editor's text in its font and colour inside the page margins.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The brush is created per page from the current ForeColor and disposed when the Using
        ' block ends, so a colour change shows on the next print.
        Using brush As New SolidBrush(TextBox1.ForeColor)
            ' DrawString with a rectangle wraps lines to the MarginBounds width and clips anything
            ' below its bottom edge.
            e.Graphics.DrawString(TextBox1.Text, TextBox1.Font, brush, e.MarginBounds)
        End Using
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripButton6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ' Like the font, the colour changes only on OK and is persisted by the settings handlers
        ' below.
        If (ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            TextBox1.ForeColor = ColorDialog1.Color
        End If
    End Sub


    Private Sub Form11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The font and colour stored in w1 and w2 by TextChanged or ToolStripButton7 are restored
        ' here when the form loads.
        TextBox1.Font = My.Settings.w1
        TextBox1.ForeColor = My.Settings.w2


    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        My.Settings.w1 = TextBox1.Font
        My.Settings.w2 = TextBox1.ForeColor
        My.Settings.w3 = TextBox1.Size

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Any edit, even one keystroke, copies the current font and colour into My.Settings. So a
        ' font or colour change is kept once any text is typed afterwards.
        My.Settings.w1 = TextBox1.Font
        My.Settings.w2 = TextBox1.ForeColor
    End Sub

    Private Sub ToolStripButton7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        My.Settings.w1 = TextBox1.Font
        My.Settings.w2 = TextBox1.ForeColor
    End Sub

    ''' <summary>
    ''' Despite its name, this runs on the form's Enter event: each time it fires, it shows Form1
    ''' and closes Form15.
    ''' </summary>
    Private Sub Form11_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Enter
        Form1.Show()
        Form15.Close()

    End Sub
End Class
