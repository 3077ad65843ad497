Public Class ShoweTests

    Private Shared Function ShowGuardedLoggedin() As Evdelor.Loggedin
        Settings.show = True
        Settings.showtxt = "open"
        Settings.showpass = True
        Dim main = Forms.Loggedin
        main.Show()
        Return main
    End Function

    Private Shared Sub Answer(password As String)
        Forms.showe.TextBox1.Text = password
        Forms.showe.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub SaveWaitsForTheRightShowPassword()
        Ui.Run(Sub()
                   Dim main = ShowGuardedLoggedin()
                   main.ListBox2.Items.Add("a.example")
                   main.ListBox1.Items.Add("ann")
                   main.ListBox3.Items.Add("pa")
                   main.ListBox4.Items.Add("--")
                   main.Button1.PerformClick()
                   Assert.True(Forms.showe.Visible)
                   Assert.False(main.HelpToolStripMenuItem.Enabled)
                   Answer("wrong")
                   Assert.True(Forms.showe.Visible)
                   Assert.Empty(Settings.strings)

                   Answer("open")
                   Assert.False(Forms.showe.Visible)
                   Assert.Equal({"ann"}, Settings.strings.Cast(Of String)())
                   Assert.Equal({"a.example"}, Settings.strings2.Cast(Of String)())
                   Assert.False(main.CheckBox3.Checked)
                   Assert.True(main.HelpToolStripMenuItem.Enabled)
                   Assert.True(Settings.show)
                   Assert.True(main.CheckBox2.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub UncheckingHidePasswordsShowsThemAfterTheRightPasswordOnly()
        Ui.Run(Sub()
                   Dim main = ShowGuardedLoggedin()
                   main.CheckBox2.Checked = False
                   Assert.True(Forms.showe.Visible)
                   Assert.True(main.ListBox6.Visible)
                   Forms.showe.Close()
                   Assert.True(main.CheckBox2.Checked)
                   Assert.True(main.ListBox6.Visible)

                   main.Button7.PerformClick()
                   Answer("open")
                   Assert.False(main.CheckBox2.Checked)
                   Assert.False(main.ListBox6.Visible)
                   Assert.False(Settings.showpass)
                   Assert.True(Settings.show)
               End Sub)
    End Sub

    <Fact>
    Public Sub TurningTheGuardOffInTheSettingsTakesTheRightPassword()
        Ui.Run(Sub()
                   Dim main = ShowGuardedLoggedin()
                   main.HelpToolStripMenuItem.PerformClick()
                   Assert.False(Forms.setInfo.GroupBox6.Enabled)
                   Forms.setInfo.CheckBox15.Checked = False
                   Answer("wrong")
                   Forms.showe.Close()
                   Assert.True(Forms.setInfo.CheckBox15.Checked)
                   Assert.True(Settings.show)

                   Forms.setInfo.CheckBox15.Checked = False
                   Answer("open")
                   Assert.False(Settings.show)
                   Assert.True(Forms.setInfo.Visible)
                   Assert.True(Forms.setInfo.GroupBox6.Enabled)
                   Assert.False(Forms.setInfo.CheckBox15.Enabled)
               End Sub)
    End Sub
End Class
