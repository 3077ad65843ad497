Public Class AdvancedPasswordTests

    ''' <summary>The form the program's start (My.Application) makes its main form.</summary>
    Private Shared Function StartForm() As Form
        Dim app As New Evdelor.My.MyApplication()
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        app.GetType().GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Return app.GetType().GetProperty("MainForm", flags).GetValue(app)
    End Function

    <Fact>
    Public Sub SavingAnAdvancedPasswordMakesTheStartAskForItAndATextPasswordSwitchesBack()
        Ui.Run(Sub()
                   Dim main = Forms.Loggedin
                   main.Show()
                   main.AdvancedPasswordToolStripMenuItem.PerformClick()
                   Forms.chance.TextBox1.Text = "my long pass phrase"
                   Forms.chance.TextBox2.Text = "my long pass phrase!"
                   Forms.chance.Button1.PerformClick()
                   Assert.False(Settings.one)
                   Assert.Equal("", Settings.advpwd)
                   Assert.IsType(Of Evdelor.textpassword)(StartForm())

                   Forms.chance.TextBox2.Text = "my long pass phrase"
                   Forms.chance.Button1.PerformClick()
                   Assert.False(Forms.chance.Visible)
                   Assert.True(Settings.one)
                   Assert.Equal("my long pass phrase", Settings.advpwd)
                   Assert.IsType(Of Evdelor.lock1)(StartForm())

                   main.TextPasswordToolStripMenuItem.PerformClick()
                   Forms.chancetext.CheckBox1.Checked = False
                   Forms.chancetext.TextBox1.Text = "text"
                   Forms.chancetext.TextBox5.Text = "text"
                   Forms.chancetext.TextBox6.Text = "me@mail.example"
                   Forms.chancetext.Button2.PerformClick()
                   Assert.False(Settings.one)
                   Assert.IsType(Of Evdelor.textpassword)(StartForm())
               End Sub)
    End Sub

    <Fact>
    Public Sub OnlyTheAdvancedPasswordOpensLoggedin()
        Ui.Run(Sub()
                   Settings.one = True
                   Settings.advpwd = "my long pass phrase"
                   Settings.pwd = "text"
                   Dim login = Forms.lock1
                   login.Show()
                   For Each wrong In {"", "text", "my long pass"}
                       login.TextBox1.Text = wrong
                       login.Button1.PerformClick()
                       Assert.False(Forms.Loggedin.Visible)
                       Assert.True(login.Visible)
                   Next
                   login.TextBox1.Text = "my long pass phrase"
                   login.Button1.PerformClick()
                   Assert.True(Forms.Loggedin.Visible)
                   Assert.False(login.Visible)
               End Sub)
    End Sub
End Class
