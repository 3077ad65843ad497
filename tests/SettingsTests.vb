Public Class SettingsTests

    <Fact>
    Public Sub TheNewSeparatorLineIsWhatTheExportWritesAfterEachEntry()
        Ui.Run(Sub()
                   Ui.SaveTwoEntries()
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
Public Class SettingsWindowTests

    Private Shared Function OpenSettings() As Evdelor.setInfo
        Forms.Loggedin.Show()
        Forms.Loggedin.HelpToolStripMenuItem.PerformClick()
        Return Forms.setInfo
    End Function

    <Fact>
    Public Sub UserInfoAndStandardInfoAreSaved()
        Ui.Run(Sub()
                   Dim form = OpenSettings()
                   form.TextBox3.Text = "zoe"
                   form.TextBox4.Text = "zoe@mail.example"
                   form.Button16.PerformClick()
                   Assert.Equal({"zoe", "zoe@mail.example"}, {Settings.username, Settings.Email})
                   Assert.Equal("Locky (zoe)", Forms.Loggedin.Text)
                   form.TextBox6.Text = "std"
                   form.TextBox5.Text = "stdpass"
                   form.Button17.PerformClick()
                   Assert.Equal({"std", "stdpass"}, {Settings.stname, Settings.stpass})
               End Sub)
    End Sub

    <Fact>
    Public Sub EachContextMenuBoxShowsOrHidesItsItemAndSavesIt()
        Ui.Run(Sub()
                   Settings.m4 = False
                   Dim form = OpenSettings()
                   Dim main = Forms.Loggedin
                   Assert.False(main.RemoveToolStripMenuItem.Available)
                   Assert.False(form.CheckBox4.Checked)
                   Dim boxes = {form.CheckBox7, form.CheckBox6, form.CheckBox5, form.CheckBox4, form.CheckBox11, form.CheckBox10,
                                form.CheckBox8, form.CheckBox9, form.CheckBox14, form.CheckBox12, form.CheckBox13}
                   Dim items As ToolStripItem() = {main.ChangeSelectedToolStripMenuItem, main.AddNewPasswordToolStripMenuItem, main.SaveToolStripMenuItem,
                                main.RemoveToolStripMenuItem, main.SaveAsStandardInfoToolStripMenuItem, main.OpenWebsiteToolStripMenuItem,
                                main.CopyPasswordToolStripMenuItem, main.CopyUsernameToolStripMenuItem, main.CopyWebsiteUrlToolStripMenuItem,
                                main.UpToolStripMenuItem, main.DownToolStripMenuItem}
                   For i = 0 To 10
                       For Each shown In {True, False, True}
                           boxes(i).Checked = shown
                           Assert.Equal(shown, items(i).Available)
                           Assert.Equal(shown, Settings("m" & (i + 1)))
                       Next
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub AlwaysOnTopWindows7FeaturesAndBalloonTips()
        Ui.Run(Sub()
                   Dim form = OpenSettings()
                   form.CheckBox1.Checked = True
                   Assert.True(Settings.top)
                   Assert.True(Forms.Loggedin.TopMost)
                   form.CheckBox1.Checked = False
                   Assert.False(Settings.top)
                   Assert.False(Forms.Loggedin.TopMost)

                   form.CheckBox18.Checked = True
                   Assert.False(form.CheckBox18.Checked)
                   Assert.False(Settings.win7)
                   Assert.Equal("Unsupported system!", Forms.Loggedin.NotifyIcon1.BalloonTipTitle)

                   form.CheckBox20.Checked = False
                   Assert.False(Settings.balloon)
                   form.CheckBox20.Checked = True
                   Assert.True(Settings.balloon)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheAutomaticBackupNeedsAFolderAndTheDefaultFolderIsCreated()
        Ui.Run(Sub()
                   Dim form = OpenSettings()
                   form.CheckBox19.Checked = True
                   Assert.False(form.CheckBox19.Checked)
                   Assert.False(Settings.autoback)
                   Assert.Equal("No folder selected!", Forms.Loggedin.NotifyIcon1.BalloonTipTitle)

                   form.TextBox8.Text = IO.Path.GetTempPath()
                   form.CheckBox19.Checked = True
                   Assert.True(Settings.autoback)
                   Assert.Equal(IO.Path.GetTempPath(), Settings.plek)
                   Assert.Equal(CStr(Now.Month), Settings.month)

                   form.Button20.PerformClick()
                   Assert.Equal("Folder created!", Forms.Loggedin.NotifyIcon1.BalloonTipTitle)
                   Assert.Equal("C:\Locky Backup Folder", Settings.plek)
               End Sub)
    End Sub
End Class
