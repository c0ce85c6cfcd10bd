''' <summary>
''' Lets the user edit forty text values kept in My.Settings, shown as five groups of eight
''' controls. On load, each control is filled from its setting. The first button writes every
''' control back to that same setting and then closes the form. The second button closes without
''' writing anything. The control-to-setting pairs in the load and save handlers must match exactly,
''' or values will move between settings on each save.
''' </summary>
Public Class Form26
    ''' <summary>
    ''' The TextBox numbers do not follow the setting groups in order. TextBox1–8 map to mes1–8,
    ''' TextBox9–16 to t11–18, TextBox17–24 to h1–8 and TextBox25–32 to t1–8. Any change here needs
    ''' the same change in Form26_Load.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.m11 = ComboBox1.Text
        My.Settings.m12 = ComboBox2.Text
        My.Settings.m13 = ComboBox3.Text
        My.Settings.m14 = ComboBox4.Text
        My.Settings.m15 = ComboBox5.Text
        My.Settings.m16 = ComboBox6.Text
        My.Settings.m17 = ComboBox7.Text
        My.Settings.m18 = ComboBox8.Text

        My.Settings.h1 = TextBox17.Text
        My.Settings.h2 = TextBox18.Text
        My.Settings.h3 = TextBox19.Text
        My.Settings.h4 = TextBox20.Text
        My.Settings.h5 = TextBox21.Text
        My.Settings.h6 = TextBox22.Text
        My.Settings.h7 = TextBox23.Text
        My.Settings.h8 = TextBox24.Text

        My.Settings.mes1 = TextBox1.Text
        My.Settings.mes2 = TextBox2.Text
        My.Settings.mes3 = TextBox3.Text
        My.Settings.mes4 = TextBox4.Text
        My.Settings.mes5 = TextBox5.Text
        My.Settings.mes6 = TextBox6.Text
        My.Settings.mes7 = TextBox7.Text
        My.Settings.mes8 = TextBox8.Text

        My.Settings.t1 = TextBox25.Text
        My.Settings.t2 = TextBox26.Text
        My.Settings.t3 = TextBox27.Text
        My.Settings.t4 = TextBox28.Text
        My.Settings.t5 = TextBox29.Text
        My.Settings.t6 = TextBox30.Text
        My.Settings.t7 = TextBox31.Text
        My.Settings.t8 = TextBox32.Text

        My.Settings.t11 = TextBox9.Text
        My.Settings.t12 = TextBox10.Text
        My.Settings.t13 = TextBox11.Text
        My.Settings.t14 = TextBox12.Text
        My.Settings.t15 = TextBox13.Text
        My.Settings.t16 = TextBox14.Text
        My.Settings.t17 = TextBox15.Text
        My.Settings.t18 = TextBox16.Text
        ' Closing comes after all forty assignments, so the form only closes once every setting
        ' has taken its control's current text, empty text included.
        Me.Close()
    End Sub


    ''' <summary>
    ''' No setting is assigned here, so any edits are dropped and the next load shows the earlier
    ''' stored values again.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This is the exact inverse of the Button1 save mapping, so opening the form and saving
    ''' without edits leaves every setting unchanged.
    ''' </summary>
    Private Sub Form26_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.Text = My.Settings.m11
        ComboBox2.Text = My.Settings.m12
        ComboBox3.Text = My.Settings.m13
        ComboBox4.Text = My.Settings.m14
        ComboBox5.Text = My.Settings.m15
        ComboBox6.Text = My.Settings.m16
        ComboBox7.Text = My.Settings.m17
        ComboBox8.Text = My.Settings.m18

        TextBox17.Text = My.Settings.h1
        TextBox18.Text = My.Settings.h2
        TextBox19.Text = My.Settings.h3
        TextBox20.Text = My.Settings.h4
        TextBox21.Text = My.Settings.h5
        TextBox22.Text = My.Settings.h6
        TextBox23.Text = My.Settings.h7
        TextBox24.Text = My.Settings.h8

        TextBox1.Text = My.Settings.mes1
        TextBox2.Text = My.Settings.mes2
        TextBox3.Text = My.Settings.mes3
        TextBox4.Text = My.Settings.mes4
        TextBox5.Text = My.Settings.mes5
        TextBox6.Text = My.Settings.mes6
        TextBox7.Text = My.Settings.mes7
        TextBox8.Text = My.Settings.mes8

        TextBox25.Text = My.Settings.t1
        TextBox26.Text = My.Settings.t2
        TextBox27.Text = My.Settings.t3
        TextBox28.Text = My.Settings.t4
        TextBox29.Text = My.Settings.t5
        TextBox30.Text = My.Settings.t6
        TextBox31.Text = My.Settings.t7
        TextBox32.Text = My.Settings.t8


        TextBox9.Text = My.Settings.t11
        TextBox10.Text = My.Settings.t12
        TextBox11.Text = My.Settings.t13
        TextBox12.Text = My.Settings.t14
        TextBox13.Text = My.Settings.t15
        TextBox14.Text = My.Settings.t16
        TextBox15.Text = My.Settings.t17
        TextBox16.Text = My.Settings.t18
    End Sub


    Private Sub TextBox25_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox25.TextChanged

    End Sub
End Class
