''' <summary>
''' Edits a list of seventeen media file paths, each held in a setting named media1 through media17
''' and shown in TextBox1 through TextBox17. Loading the form copies every setting into its matching
''' box. Each numbered browse button from 1 to 17 fills only its own box from a file picker, and the
''' boxes can also be typed into directly. Button18 writes all seventeen boxes back to the settings
''' and hands the first path to the player control on Form20, while Button19 closes without writing
''' anything.
''' </summary>
Public Class Form28

    ''' <summary>
    ''' Every browse handler from here through Button17 follows the same pattern. Each click creates
    ''' a fresh dialog with no file filter, so any file type can be picked, and the chosen path goes
    ''' only into the box with the same number as the button.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim OpenFileDialog1 As OpenFileDialog
        OpenFileDialog1 = New OpenFileDialog
        ' RestoreDirectory puts the process working directory back after the dialog closes, so
        ' browsing to another folder does not change how relative paths resolve elsewhere in the
        ' program.
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Title = "Open Location of a Media File..."
        ' If the user cancels or closes the picker, the box keeps whatever it held, whether that
        ' is the value loaded from settings or text typed earlier.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' FileName is the full path of the chosen file. Nothing checks that it is playable
            ' media, and it is stored exactly as shown when Button18 is pressed.
            TextBox1.Text = OpenFileDialog1.FileName
        End If

    End Sub


    ''' <summary>
    ''' Button12 sits out of numeric order but is wired the same way, writing to TextBox12.
    ''' Reordering handlers is harmless as long as each Handles clause and its target box keep the
    ''' same number.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click

        Dim OpenFileDialog1 As OpenFileDialog
        OpenFileDialog1 = New OpenFileDialog
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Title = "Open Location of a Media File..."
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox12.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' This handler writes to TextBox2. A button and box with different numbers would silently put
    ''' a path into the wrong row, and that row would then be saved under the wrong setting.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim OpenFileDialog1 As OpenFileDialog
        OpenFileDialog1 = New OpenFileDialog
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Title = "Open Location of a Media File..."
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox2.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim OpenFileDialog1 As OpenFileDialog
        OpenFileDialog1 = New OpenFileDialog
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Title = "Open Location of a Media File..."
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox3.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim OpenFileDialog1 As OpenFileDialog
        OpenFileDialog1 = New OpenFileDialog
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Title = "Open Location of a Media File..."
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox4.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' This is the same pattern, targeting TextBox5 and therefore setting media5 on save.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim OpenFileDialog1 As OpenFileDialog
        OpenFileDialog1 = New OpenFileDialog
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Title = "Open Location of a Media File..."
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox5.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim OpenFileDialog1 As OpenFileDialog
        OpenFileDialog1 = New OpenFileDialog
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Title = "Open Location of a Media File..."
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox6.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim OpenFileDialog1 As OpenFileDialog
        OpenFileDialog1 = New OpenFileDialog
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Title = "Open Location of a Media File..."
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox7.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim OpenFileDialog1 As OpenFileDialog
        OpenFileDialog1 = New OpenFileDialog
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Title = "Open Location of a Media File..."
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox8.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim OpenFileDialog1 As OpenFileDialog
        OpenFileDialog1 = New OpenFileDialog
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Title = "Open Location of a Media File..."
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox9.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' This is the same pattern, targeting TextBox10 and therefore setting media10 on save.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim OpenFileDialog1 As OpenFileDialog
        OpenFileDialog1 = New OpenFileDialog
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Title = "Open Location of a Media File..."
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox10.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim OpenFileDialog1 As OpenFileDialog
        OpenFileDialog1 = New OpenFileDialog
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Title = "Open Location of a Media File..."
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox11.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' This is the same pattern, targeting TextBox13 and therefore setting media13 on save.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim OpenFileDialog1 As OpenFileDialog
        OpenFileDialog1 = New OpenFileDialog
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Title = "Open Location of a Media File..."
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox13.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim OpenFileDialog1 As OpenFileDialog
        OpenFileDialog1 = New OpenFileDialog
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Title = "Open Location of a Media File..."
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox14.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Dim OpenFileDialog1 As OpenFileDialog
        OpenFileDialog1 = New OpenFileDialog
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Title = "Open Location of a Media File..."
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox15.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Dim OpenFileDialog1 As OpenFileDialog
        OpenFileDialog1 = New OpenFileDialog
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Title = "Open Location of a Media File..."
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox16.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' This is the last browse handler, targeting TextBox17 and so the highest-numbered setting,
    ''' media17.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Dim OpenFileDialog1 As OpenFileDialog
        OpenFileDialog1 = New OpenFileDialog
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Title = "Open Location of a Media File..."
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox17.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Copies every box into its matching setting in the same order that Form28_Load reads them, so
    ''' rows 1 to 17 stay aligned. Typed text is stored with no check that the file exists. Nothing
    ''' here calls My.Settings.Save, so whether the list outlasts the session depends on the
    ''' project's save-on-exit option.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' Manipulates the tracklist in Artemis Media player by customized and custom settings
        My.Settings.media1 = TextBox1.Text
        My.Settings.media2 = TextBox2.Text
        My.Settings.media3 = TextBox3.Text
        My.Settings.media4 = TextBox4.Text
        My.Settings.media5 = TextBox5.Text
        My.Settings.media6 = TextBox6.Text
        My.Settings.media7 = TextBox7.Text
        My.Settings.media8 = TextBox8.Text
        My.Settings.media9 = TextBox9.Text
        My.Settings.media10 = TextBox10.Text
        My.Settings.media11 = TextBox11.Text
        My.Settings.media12 = TextBox12.Text
        My.Settings.media13 = TextBox13.Text
        My.Settings.media14 = TextBox14.Text
        My.Settings.media15 = TextBox15.Text
        My.Settings.media16 = TextBox16.Text
        My.Settings.media17 = TextBox17.Text
        ' Only the first row reaches the player. Setting URL on the default instance of Form20
        ' points its player control at TextBox1's path, while rows 2 to 17 are only stored by this
        ' form.
        Form20.AxWindowsMediaPlayer1.URL = TextBox1.Text
        ' The settings and the player URL are both assigned before the form closes, so closing
        ' this dialog does not undo either change.
        Me.Close()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Each row shows the path stored in its setting mediaN, so OK keeps the rows left untouched.
    ''' </summary>
    Private Sub Form28_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The load order here mirrors Button18's write order. A box read here without a matching
        ' write in Button18 would show a value that pressing OK never updates.
        TextBox1.Text = My.Settings.media1
        TextBox2.Text = My.Settings.media2
        TextBox3.Text = My.Settings.media3
        TextBox4.Text = My.Settings.media4
        TextBox5.Text = My.Settings.media5
        TextBox6.Text = My.Settings.media6
        TextBox7.Text = My.Settings.media7
        TextBox8.Text = My.Settings.media8
        TextBox9.Text = My.Settings.media9
        TextBox10.Text = My.Settings.media10
        TextBox11.Text = My.Settings.media11
        TextBox12.Text = My.Settings.media12
        TextBox13.Text = My.Settings.media13
        TextBox14.Text = My.Settings.media14
        TextBox15.Text = My.Settings.media15
        TextBox16.Text = My.Settings.media16
        TextBox17.Text = My.Settings.media17
    End Sub

    ''' <summary>
    ''' Cancel closes the dialog and stores nothing.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ' Closing without touching My.Settings leaves media1 through media17 as they were, even if
        ' boxes were edited, and the player on Form20 keeps its current URL.
        Me.Close()
    End Sub

End Class
