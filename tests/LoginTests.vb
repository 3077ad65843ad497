Public Class LoginTests

    <Fact>
    Public Sub OnlyTheTextPasswordOpensLoggedinWithTheSavedEntriesInStep()
        Ui.Run(Sub()
                   Settings.nopass = False
                   Settings.pwd = "secret"
                   Ui.SaveTwoEntries()
                   Dim login = Forms.textpassword
                   login.Show()
                   For Each wrong In {"wrong", ""}
                       login.TextBox1.Text = wrong
                       login.Button1.PerformClick()
                   Next
                   Dim main = Forms.Loggedin
                   Assert.False(main.Visible)
                   Assert.True(login.Label2.Visible)

                   login.TextBox1.Text = "secret"
                   login.Button1.PerformClick()
                   Assert.True(main.Visible)
                   Assert.False(login.Visible)
                   Assert.Equal({"a.example", "b.example"}, Items(main.ListBox2))
                   Assert.Equal({"ann", "bob"}, Items(main.ListBox1))
                   Assert.Equal({"pa", "pb"}, Items(main.ListBox3))
                   main.ListBox2.SelectedIndex = 1
                   Assert.Equal({"b.example", "bob", "pb"}, {main.TextBox2.Text, main.TextBox1.Text, main.TextBox3.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptySavedTextPasswordLetsTheEmptyBoxIn()
        Ui.Run(Sub()
                   Settings.nopass = False
                   Settings.pwd = ""
                   Dim login = Forms.textpassword
                   login.Show()
                   login.Button1.PerformClick()
                   Assert.True(Forms.Loggedin.Visible)
               End Sub)
    End Sub
End Class
