Public Class SettingsTests

    <Fact>
    Public Sub TheNewSeparatorLineIsWhatTheExportWritesAfterEachEntry()
        Ui.Run(Sub()
                   Settings.strings = List("ann", "bob")
                   Settings.strings2 = List("a.example", "b.example")
                   Settings.strings3 = List("pa", "pb")
                   Settings.bar = List("--", "--")
                   Dim main = Forms.Loggedin
                   main.Show()
                   main.HelpToolStripMenuItem.PerformClick()
                   Forms.setInfo.Regeltxt.Text = "#####"
                   Forms.setInfo.Button2.PerformClick()
                   Forms.setInfo.Close()
                   Assert.Equal("#####", Settings.Regel)

                   Dim file = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".Locky")
                   Ui.AnswerDialogs("Save", file)
                   main.OpenInTextFileToolStripMenuItem.PerformClick()
                   Assert.Equal({"a.example", "ann", "pa", "#####", "b.example", "bob", "pb", "#####"}, IO.File.ReadAllLines(file))
                   IO.File.Delete(file)
               End Sub)
    End Sub

    <Fact>
    Public Sub AskToSaveOffClosesWithoutAskingAndOnAsksAgain()
        Ui.Run(Sub()
                   Dim main = Forms.Loggedin
                   main.Show()
                   main.HelpToolStripMenuItem.PerformClick()
                   Forms.setInfo.CheckBox3.Checked = True
                   Forms.setInfo.Close()
                   Assert.True(Settings.resave)
                   Dim asked = Ui.AnswerDialogs("Cancel")
                   main.Close()
                   Assert.Equal({"Did you save?"}, asked)
                   Assert.True(main.Visible)

                   main.HelpToolStripMenuItem.PerformClick()
                   Assert.True(Forms.setInfo.CheckBox3.Checked)
                   Forms.setInfo.CheckBox3.Checked = False
                   Forms.setInfo.Close()
                   asked = Ui.AnswerDialogs("No")
                   main.Close()
                   Assert.Empty(asked)
                   Assert.True(main.IsDisposed)
               End Sub)
    End Sub
End Class
