''' <summary>
''' The hub's settings. Form30_Load fills the boxes; OK stores each box into the setting it came
''' from, and Cancel stores nothing.
''' </summary>
Public Class Form16

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.Home1 = TextBox1.Text
        My.Settings.User = TextBox2.Text
        My.Settings.a1 = TextBox3.Text
        My.Settings.b1 = TextBox4.Text
        My.Settings.c1 = TextBox7.Text
        My.Settings.d1 = TextBox9.Text
        My.Settings.a2 = TextBox6.Text
        My.Settings.b2 = TextBox5.Text
        My.Settings.c2 = TextBox8.Text
        My.Settings.d2 = TextBox10.Text
        My.Settings.name1 = TextBox12.Text
        My.Settings.name2 = TextBox14.Text
        My.Settings.name3 = TextBox16.Text
        My.Settings.name4 = TextBox18.Text
        My.Settings.loc111 = TextBox11.Text
        My.Settings.loc12 = TextBox13.Text
        My.Settings.loc13 = TextBox15.Text
        My.Settings.loc14 = TextBox17.Text
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
