Public Class AddpassTests

    <Fact>
    Public Sub TwoNewEntriesLandInStepInAllFourListsAndChangeComesBack()
        Ui.Run(Sub()
                   Settings.Regel = "=="
                   Settings.stname = "std"
                   Settings.stpass = "stdpass"
                   Dim main = Forms.Loggedin
                   main.Show()
                   main.add.PerformClick()
                   Assert.False(main.Button3.Enabled)
                   Forms.Addpass.TextBox2.Text = "a.example"
                   Forms.Addpass.TextBox1.Text = "ann"
                   Forms.Addpass.TextBox3.Text = "pa"
                   Forms.Addpass.add.PerformClick()
                   Assert.True(main.Button3.Enabled)

                   main.add.PerformClick()
                   Forms.Addpass.Button1.PerformClick()
                   Assert.Equal({"std", "stdpass"}, {Forms.Addpass.TextBox1.Text, Forms.Addpass.TextBox3.Text})
                   Forms.Addpass.TextBox2.Text = "b.example"
                   Forms.Addpass.add.PerformClick()

                   Assert.Equal({"a.example", "b.example"}, Items(main.ListBox2))
                   Assert.Equal({"ann", "std"}, Items(main.ListBox1))
                   Assert.Equal({"pa", "stdpass"}, Items(main.ListBox3))
                   Assert.Equal({"==", "=="}, Items(main.ListBox4))
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangeReplacesTheSelectedRowOnly()
        Ui.Run(Sub()
                   Ui.SaveTwoEntries()
                   Dim main = Forms.Loggedin
                   main.Show()
                   main.ListBox2.SelectedIndex = 1
                   main.Button3.PerformClick()
                   Assert.False(main.add.Enabled)
                   Dim form = Forms.Addpass
                   Assert.Equal({"b.example", "bob", "pb"}, {form.TextBox2.Text, form.TextBox1.Text, form.TextBox3.Text})
                   form.TextBox3.Text = "new"
                   form.add.PerformClick()

                   Assert.True(main.add.Enabled)
                   Assert.Equal({"a.example", "b.example"}, Items(main.ListBox2))
                   Assert.Equal({"ann", "bob"}, Items(main.ListBox1))
                   Assert.Equal({"pa", "new"}, Items(main.ListBox3))
                   Assert.Equal({"--", "--"}, Items(main.ListBox4))
                   Assert.Equal("new", main.TextBox3.Text)
               End Sub)
    End Sub
End Class
