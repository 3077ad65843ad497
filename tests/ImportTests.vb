Public Class ImportTests

    Private Shared Sub ClearAndImport(file As String)
        Dim main = Forms.Loggedin
        main.ClearAllToolStripMenuItem1.PerformClick()
        Assert.Empty(Items(main.ListBox2))
        Ui.AnswerDialogs("Open", file)
        main.LoadTextFileToolStripMenuItem.PerformClick()
        Assert.Equal("Importing completed!", main.NotifyIcon1.BalloonTipTitle)
        Assert.Equal({"a.example", "b.example"}, Items(main.ListBox2))
        Assert.Equal({"ann", "bob"}, Items(main.ListBox1))
        Assert.Equal({"pa", "pb"}, Items(main.ListBox3))
        Assert.Equal({"--", "--"}, Items(main.ListBox4))
    End Sub

    <Fact>
    Public Sub AnExportImportsAsTheSameEntries()
        Ui.Run(Sub()
                   Settings.Regel = "--"
                   Ui.SaveTwoEntries()
                   Forms.Loggedin.Show()
                   Dim file = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".Locky")
                   Ui.AnswerDialogs("Save", file)
                   Forms.Loggedin.OpenInTextFileToolStripMenuItem.PerformClick()
                   ClearAndImport(file)

                   IO.File.WriteAllText(file, IO.File.ReadAllText(file).Replace(vbLf, vbCrLf))
                   ClearAndImport(file)
                   IO.File.Delete(file)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheAutomaticBackupImportsAsTheSameEntries()
        Dim folder = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        Ui.Run(Sub()
                   Settings.autoback = True
                   Settings.plek = folder
                   Ui.SaveTwoEntries()
                   Forms.Loggedin.Show()
                   ClearAndImport(IO.Directory.GetFiles(folder).Single())
               End Sub)
        IO.Directory.Delete(folder, True)
    End Sub
End Class
