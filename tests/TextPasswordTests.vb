Public Class TextPasswordTests

    Private Shared Function OpenTextPassword() As Evdelor.chancetext
        Settings.nopass = False
        Forms.Loggedin.Show()
        Forms.Loggedin.TextPasswordToolStripMenuItem.PerformClick()
        Return Forms.chancetext
    End Function

    <Fact>
    Public Sub TheTextPasswordIsSavedOnlyWithinItsRules()
        Ui.Run(Sub()
                   Dim form = OpenTextPassword()
                   Dim refused = Sub(password As String, again As String, hint As String, email As String, title As String)
                                     form.TextBox1.Text = password
                                     form.TextBox5.Text = again
                                     form.TextBox4.Text = hint
                                     form.TextBox6.Text = email
                                     form.Button2.PerformClick()
                                     Assert.Equal(title, Forms.Loggedin.NotifyIcon1.BalloonTipTitle)
                                     Assert.Equal("", Settings.pwd)
                                     Assert.True(form.Visible)
                                 End Sub
                   refused("secret", "secreT", "", "me@mail.example", "Wrong Passwords!")
                   refused("sixteen-letters!", "sixteen-letters!", "", "me@mail.example", "Your password is to long!")
                   refused("secret", "secret", "a hint of 21 letters!", "me@mail.example", "Your hint is to long!")
                   refused("secret", "secret", "", "", "Please Fill in your Email address!")
                   form.TextBox1.Text = "my secret"
                   Assert.Equal("No Spaces allowed!", Forms.Loggedin.NotifyIcon1.BalloonTipTitle)
                   Assert.Equal({"", ""}, {form.TextBox1.Text, form.TextBox5.Text})

                   Settings.one = True
                   form.TextBox1.Text = "fifteen-letters"
                   form.TextBox5.Text = "fifteen-letters"
                   form.TextBox4.Text = "a hint of 20 letters"
                   form.TextBox6.Text = "me@mail.example"
                   form.Button2.PerformClick()
                   Assert.True(form.IsDisposed)
                   Assert.Equal({"fifteen-letters", "a hint of 20 letters", "me@mail.example"}, {Settings.pwd, Settings.passhint, Settings.Email})
                   Assert.False(Settings.one)
               End Sub)
    End Sub

    <Fact>
    Public Sub NoPasswordSavesNopasswordAndNopass()
        Ui.Run(Sub()
                   Dim form = OpenTextPassword()
                   form.CheckBox1.Checked = True
                   Assert.True(Settings.nopass)
                   Assert.False(form.TextBox1.Enabled)
                   form.TextBox6.Text = "me@mail.example"
                   form.Button2.PerformClick()
                   Assert.Equal("NOPASSWORD", Settings.pwd)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheRandomPasswordHasTheAskedLengthAtMostFifteen()
        Ui.Run(Sub()
                   Dim form = OpenTextPassword()
                   form.TextBox3.Text = "8"
                   form.Button1.PerformClick()
                   Assert.Matches("^[0-9A-Za-z]{8}$", form.TextBox2.Text)
                   form.TextBox3.Text = "40"
                   form.Button1.PerformClick()
                   Assert.Equal("15", form.TextBox3.Text)
                   Assert.Matches("^[0-9A-Za-z]{15}$", form.TextBox2.Text)
                   form.TextBox3.Text = "many"
                   form.Button1.PerformClick()
                   Assert.Equal("5", form.TextBox3.Text)
               End Sub)
    End Sub
End Class
