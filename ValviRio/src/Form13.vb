''' <summary>
''' Artemis Explorer's link settings: seven caption and address pairs, s1/s2 for a up to s13/s14
''' for g. Form4_Load fills the boxes of s8 to s14; Load fills those of s1 to s7.
''' </summary>
Public Class Form13

    Private Sub Form13_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = My.Settings.s1
        TextBox2.Text = My.Settings.s2
        TextBox3.Text = My.Settings.s3
        TextBox4.Text = My.Settings.s4
        TextBox5.Text = My.Settings.s5
        TextBox6.Text = My.Settings.s6
        TextBox8.Text = My.Settings.s7
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.s1 = TextBox1.Text
        My.Settings.s2 = TextBox2.Text
        My.Settings.s3 = TextBox3.Text
        My.Settings.s4 = TextBox4.Text
        My.Settings.s5 = TextBox5.Text
        My.Settings.s6 = TextBox6.Text
        My.Settings.s7 = TextBox8.Text
        My.Settings.s8 = TextBox7.Text
        My.Settings.s9 = TextBox10.Text
        My.Settings.s10 = TextBox11.Text
        My.Settings.s11 = TextBox12.Text
        My.Settings.s12 = TextBox13.Text
        My.Settings.s13 = TextBox14.Text
        My.Settings.s14 = TextBox15.Text
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Form10.ShowDialog()
    End Sub
End Class
