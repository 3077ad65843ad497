Public Class MainWindowTests

    Private Shared Sub SaveThreeEntries()
        Settings.strings = List("ann", "bob", "cat")
        Settings.strings2 = List("a.example", "b.example", "c.example")
        Settings.strings3 = List("pa", "pb", "pc")
        Settings.bar = List("-a-", "-b-", "-c-")
    End Sub

    Private Shared Function ShowThreeEntries() As Evdelor.Loggedin
        SaveThreeEntries()
        Dim main = Forms.Loggedin
        main.Show()
        Return main
    End Function

    Private Shared Sub AssertRows(main As Evdelor.Loggedin, ParamArray letters As String())
        Assert.Equal(letters.Select(Function(l) l & ".example"), Items(main.ListBox2))
        Assert.Equal(letters.Select(Function(l) {"ann", "bob", "cat"}.First(Function(n) n.StartsWith(l))), Items(main.ListBox1))
        Assert.Equal(letters.Select(Function(l) "p" & l), Items(main.ListBox3))
        Assert.Equal(letters.Select(Function(l) "-" & l & "-"), Items(main.ListBox4))
    End Sub

    Private Shared Sub AssertSelected(main As Evdelor.Loggedin, row As Integer, website As String, username As String, password As String)
        Assert.Equal({row, row, row}, {main.ListBox2.SelectedIndex, main.ListBox1.SelectedIndex, main.ListBox3.SelectedIndex})
        Assert.Equal({website, username, password}, {main.TextBox2.Text, main.TextBox1.Text, main.TextBox3.Text})
    End Sub

    <Fact>
    Public Sub SelectingARowKeepsTheListsInStepAndUpAndDownMoveItInEveryList()
        Ui.Run(Sub()
                   Dim main = ShowThreeEntries()
                   main.ListBox1.SelectedIndex = 2
                   AssertSelected(main, 2, "c.example", "cat", "pc")
                   main.ListBox3.SelectedIndex = 0
                   AssertSelected(main, 0, "a.example", "ann", "pa")
                   main.ListBox2.SelectedIndex = 1
                   AssertSelected(main, 1, "b.example", "bob", "pb")

                   main.Button5.PerformClick()
                   AssertRows(main, "b", "a", "c")
                   AssertSelected(main, 0, "b.example", "bob", "pb")
                   main.Button6.PerformClick()
                   main.Button6.PerformClick()
                   AssertRows(main, "a", "c", "b")
                   AssertSelected(main, 2, "b.example", "bob", "pb")
               End Sub)
    End Sub

    <Fact>
    Public Sub RemoveTakesTheSelectedRowOfEveryListRemoveAllAndSaveThenReload()
        Ui.Run(Sub()
                   ' c.example shares its username and password with a.example.
                   Settings.strings = List("ann", "bob", "ann")
                   Settings.strings2 = List("a.example", "b.example", "c.example")
                   Settings.strings3 = List("pa", "pb", "pa")
                   Settings.bar = List("-a-", "-b-", "-c-")
                   Dim main = Forms.Loggedin
                   main.Show()
                   main.ListBox2.SelectedIndex = 2
                   main.remove.PerformClick()
                   AssertRows(main, "a", "b")
                   main.remove.PerformClick()
                   AssertRows(main, "b")
                   Assert.Equal({0, 0, 0, 0}, {main.ListBox1.SelectedIndex, main.ListBox2.SelectedIndex, main.ListBox3.SelectedIndex, main.ListBox4.SelectedIndex})
                   main.Button1.PerformClick()
                   Assert.Equal({"bob"}, Settings.strings.Cast(Of String)())
                   Assert.Equal({"-b-"}, Settings.bar.Cast(Of String)())

                   main.ClearAllToolStripMenuItem1.PerformClick()
                   AssertRows(main)
                   main.ReloadToolStripMenuItem.PerformClick()
                   AssertRows(main, "b")
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchFindsARowByWebsiteUsernameOrPassword()
        Ui.Run(Sub()
                   Dim main = ShowThreeEntries()
                   main.ToolStripTextBox1.Text = "B.EX"
                   AssertSelected(main, 1, "b.example", "bob", "pb")
                   main.UsernamesToolStripMenuItem.PerformClick()
                   Assert.Equal("", main.ToolStripTextBox1.Text)
                   main.ToolStripTextBox1.Text = "ca"
                   AssertSelected(main, 2, "c.example", "cat", "pc")
                   main.ToolStripTextBox1.Text = "pa"
                   AssertSelected(main, 2, "c.example", "cat", "pc")
                   main.PasswordsToolStripMenuItem.PerformClick()
                   main.ToolStripTextBox1.Text = "pa"
                   AssertSelected(main, 0, "a.example", "ann", "pa")
               End Sub)
    End Sub

    <Fact>
    Public Sub CopyPutsTheFieldOnTheClipboardAndCoppyShowsItMaskedWhileHiddenAndClosesByItself()
        Ui.Run(Sub()
                   Settings.balloon = False
                   Dim main = ShowThreeEntries()
                   main.ListBox2.SelectedIndex = 1
                   main.CopyUsernameToolStripMenuItem.PerformClick()
                   Dim box = Forms.coppy
                   Assert.Equal("bob", Clipboard.GetText())
                   Assert.Equal("bob", box.TextBox1.Text)
                   Assert.False(box.TextBox2.Visible)
                   Ui.WaitUntil(Function() box.IsDisposed)

                   main.CopyWebsiteUrlToolStripMenuItem.PerformClick()
                   box = Forms.coppy
                   Assert.Equal("b.example", Clipboard.GetText())
                   Ui.WaitUntil(Function() box.IsDisposed)

                   main.CheckBox2.Checked = True
                   main.CopyPasswordToolStripMenuItem.PerformClick()
                   box = Forms.coppy
                   Assert.Equal("pb", Clipboard.GetText())
                   Assert.True(box.TextBox2.Visible)
                   Ui.WaitUntil(Function() box.IsDisposed)

                   ' Always on top with balloon tips: the box closes in its own Load, Loggedin stays on top.
                   Settings.top = True
                   Settings.balloon = True
                   main.TopMost = True
                   main.CopyUsernameToolStripMenuItem.PerformClick()
                   Assert.True(main.TopMost)
               End Sub)
    End Sub

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (name As IntPtr) As IntPtr
    Private Declare Function XDefaultRootWindow Lib "libX11.so.6" (display As IntPtr) As IntPtr
    Private Declare Function XInternAtom Lib "libX11.so.6" (display As IntPtr, <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.LPStr)> name As String, onlyIfExists As Boolean) As IntPtr
    Private Declare Function XChangeProperty Lib "libX11.so.6" (display As IntPtr, window As IntPtr, [property] As IntPtr, type As IntPtr, format As Integer, mode As Integer, ByRef data As IntPtr, count As Integer) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (display As IntPtr) As Integer

    ''' <summary>
    ''' Does what a window manager does for the window that gets the focus: names it on the root
    ''' window as the active one, where Mono's SendKeys looks. The test display has no window manager.
    ''' </summary>
    Private Shared Sub Activate(window As Form)
        Dim display = XOpenDisplay(IntPtr.Zero)
        Dim handle = window.Handle
        XChangeProperty(display, XDefaultRootWindow(display), XInternAtom(display, "_NET_ACTIVE_WINDOW", False), XInternAtom(display, "WINDOW", False), 32, 0, handle, 1)
        XCloseDisplay(display)
    End Sub

    <Fact>
    Public Sub TheCountdownTypesUsernameTabAndPasswordIntoTheFocusedBox()
        Ui.Run(Sub()
                   Settings.balloon = False
                   Dim main = ShowThreeEntries()
                   main.ListBox2.SelectedIndex = 2
                   main.NumericUpDown1.Value = 2
                   Assert.Equal(2D, Settings.copy)
                   main.Button7.PerformClick()
                   Assert.Equal("2", main.Button7.Text)

                   ' A window of another program, with its own message loop, has the focus.
                   Dim target As New Form()
                   Dim user As New TextBox()
                   Dim pass As New TextBox() With {.Top = 30}
                   target.Controls.AddRange({user, pass})
                   AddHandler target.Shown, Sub()
                                                Activate(target)
                                                user.Focus()
                                            End Sub
                   AddHandler pass.TextChanged, Sub() If pass.Text = "pc" Then target.Close()
                   Dim giveUp As New System.Windows.Forms.Timer() With {.Interval = 10000, .Enabled = True}
                   AddHandler giveUp.Tick, Sub() target.Close()
                   target.ShowDialog()
                   Assert.Equal({"cat", "pc"}, {user.Text, pass.Text})
                   Assert.False(main.Timer4.Enabled)
                   Assert.StartsWith("Copy", main.Button7.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub BuildingTheMainWindowKeepsTheSavedCountdownLength()
        Ui.Run(Sub()
                   Settings.copy = 3
                   Dim main = Forms.Loggedin
                   main.Show()
                   Assert.Equal(3D, main.NumericUpDown1.Value)
                   Assert.Equal(3D, Settings.copy)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveAsStandardInfoAndHideAndShowThePasswords()
        Ui.Run(Sub()
                   Dim main = ShowThreeEntries()
                   main.ListBox2.SelectedIndex = 1
                   main.Button4.PerformClick()
                   Assert.Equal({"bob", "pb"}, {Settings.stname, Settings.stpass})

                   main.CheckBox2.Checked = True
                   Assert.True(main.ListBox6.Visible)
                   Assert.True(Settings.showpass)
                   main.CheckBox2.Checked = False
                   Assert.False(main.ListBox6.Visible)
                   Assert.False(Settings.showpass)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingWithAskToSaveKeepsLockyRunningOnCancelAndSavesOnYes()
        Ui.Run(Sub()
                   Settings.resave = True
                   SaveThreeEntries()
                   Dim steps As New System.Windows.Forms.Timer() With {.Interval = 500, .Enabled = True}
                   Dim cancelled = False
                   AddHandler steps.Tick, Sub()
                                              Dim main = Forms.Loggedin
                                              If Not main.Visible Then Return
                                              If Not cancelled Then
                                                  main.ListBox2.SelectedIndex = 0
                                                  main.remove.PerformClick()
                                                  Ui.AnswerDialogs("Cancel")
                                                  main.Close()
                                                  cancelled = True
                                              Else
                                                  steps.Stop()
                                                  Ui.AnswerDialogs("Yes")
                                                  main.Close()
                                              End If
                                          End Sub
                   Dim giveUp As New System.Windows.Forms.Timer() With {.Interval = 15000, .Enabled = True}
                   AddHandler giveUp.Tick, Sub() Application.ExitThread()
                   ' The program's own start: the login, then Loggedin, until every form has closed.
                   Dim app As New Evdelor.My.MyApplication()
                   app.Run({})
                   Assert.True(cancelled)
                   Assert.Equal({"b.example", "c.example"}, Settings.strings2.Cast(Of String)())
               End Sub)
    End Sub

    <Fact>
    Public Sub TheAutomaticBackupIsWrittenOnceAMonthAndFailsWithoutItsFolder()
        Dim folder = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        Ui.Run(Sub()
                   Settings.autoback = True
                   Settings.plek = IO.Path.Combine(folder, "missing")
                   Dim main = ShowThreeEntries()
                   Assert.Equal("", Settings.month)
                   main.Close()

                   Settings.plek = folder
                   Forms.Loggedin.Show()
                   Assert.Equal(CStr(Now.Month), Settings.month)
                   Dim backup = IO.Directory.GetFiles(folder).Single()
                   Assert.Equal("Locky Automatic BackUp " & Settings.backup & ".Locky", IO.Path.GetFileName(backup))
                   Forms.Loggedin.Close()
                   IO.File.Delete(backup)

                   Forms.Loggedin.Show()
                   Assert.Empty(IO.Directory.GetFiles(folder))
               End Sub)
        IO.Directory.Delete(folder, True)
    End Sub
End Class
