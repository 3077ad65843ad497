' Handles the logged-in window's row reordering, clipboard copying, showing and hiding of the
' password list, tray-icon actions, and a countdown that types a username, a Tab and a password
' into whichever window has focus. The up and down buttons act only while ListBox1, ListBox2 and
' ListBox3 share one selected index, and then they move the selected row in all five lists
' together so the rows stay aligned. Menu items, taskbar thumbnail buttons and the mouse wheel
' call the form's buttons through PerformClick, so the real work happens in each button's handler.
' Timer4 runs the paste countdown. It counts down Button7's caption while the form is visible and
' ToolStripMenuItem3's text while it is hidden, and VisibleChanged copies the username and
' password into tray text boxes for the hidden case. The My.Settings values show, balloon, win7
' and copy choose between branches, and any setting changed here is saved at once.
Imports System
Imports System.Text.RegularExpressions
Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Imports System.Net.Mail
Imports System.Windows
Imports Microsoft.WindowsAPICodePack.Taskbar

Partial Public Class Loggedin
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the selected row up one place in each of the five lists. The nested checks compare the
    ''' selected indexes of ListBox1, ListBox2 and ListBox3. If any pair differs, the lists are out
    ''' of step, so both move buttons are disabled and nothing moves.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If ListBox2.SelectedIndex = ListBox3.SelectedIndex Then
            If ListBox1.SelectedIndex = ListBox3.SelectedIndex Then
                If ListBox3.SelectedIndex = ListBox1.SelectedIndex Then
                    If ListBox2.SelectedIndex = ListBox1.SelectedIndex Then
                        If ListBox3.SelectedIndex = ListBox2.SelectedIndex Then

                            If ListBox1.SelectedIndex = ListBox2.SelectedIndex Then
                                Try
                                    ' CheckBox1 stays checked only while the rows move, and the
                                    ' Finally clears it whether the moves finish or throw.
                                    CheckBox1.Checked = True
                                    Dim index As Integer
                                    Dim index2 As Integer
                                    Dim index3 As Integer
                                    Dim index4 As Integer
                                    Dim index5 As Integer
                                    If ListBox2.Items.Count >= 0 Then
                                        ' Example: with row 3 selected, index is 2. A copy is
                                        ' inserted at 2, the old row (pushed down to 4) is
                                        ' removed, and row 2 is selected. With row 0 or no
                                        ' selection, index is below 0 and this list is left alone.
                                        index = ListBox2.SelectedIndex - 1
                                        If index >= 0 Then
                                            ListBox2.Items.Insert(index, ListBox2.SelectedItem)
                                            ' After the insert, the original row has been pushed
                                            ' from index + 1 to index + 2, so that is the position
                                            ' to remove.
                                            ListBox2.Items.RemoveAt(index + 2)
                                            ListBox2.SelectedIndex = index

                                        End If
                                    End If
                                    If ListBox3.Items.Count >= 0 Then
                                        index2 = ListBox3.SelectedIndex - 1
                                        If index2 >= 0 Then
                                            ListBox3.Items.Insert(index2, ListBox3.SelectedItem)
                                            ListBox3.Items.RemoveAt(index2 + 2)
                                            ListBox3.SelectedIndex = index2

                                        End If
                                    End If

                                    If ListBox1.Items.Count >= 0 Then
                                        index3 = ListBox1.SelectedIndex - 1
                                        If index3 >= 0 Then
                                            ListBox1.Items.Insert(index3, ListBox1.SelectedItem)
                                            ListBox1.Items.RemoveAt(index3 + 2)
                                            ListBox1.SelectedIndex = index3
                                        End If
                                    End If
                                    ' The selection check does not include ListBox4 or ListBox5,
                                    ' so each of them moves whatever row it has selected, by its
                                    ' own index.
                                    If ListBox4.Items.Count >= 0 Then
                                        index4 = ListBox4.SelectedIndex - 1
                                        If index4 >= 0 Then
                                            ListBox4.Items.Insert(index4, ListBox4.SelectedItem)
                                            ListBox4.Items.RemoveAt(index4 + 2)
                                            ListBox4.SelectedIndex = index4
                                        End If
                                    End If
                                    If ListBox5.Items.Count >= 0 Then
                                        index5 = ListBox5.SelectedIndex - 1
                                        If index5 >= 0 Then
                                            ListBox5.Items.Insert(index5, ListBox5.SelectedItem)
                                            ListBox5.Items.RemoveAt(index5 + 2)
                                            ListBox5.SelectedIndex = index5
                                        End If
                                    End If
                                    ' If a list throws, the Catch ends the move part-way and later
                                    ' lists keep their old order.
                                Catch ex As Exception
                                Finally
                                    CheckBox1.Checked = False
                                End Try

                            Else
                                Button5.Enabled = False
                                Button6.Enabled = False
                            End If
                        Else
                            Button5.Enabled = False
                            Button6.Enabled = False
                        End If
                    Else
                        Button5.Enabled = False
                        Button6.Enabled = False
                    End If
                Else
                    Button5.Enabled = False
                    Button6.Enabled = False
                End If
            Else
                Button5.Enabled = False
                Button6.Enabled = False
            End If
        Else
            Button5.Enabled = False
            Button6.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected row down one place in each of the five lists. It uses the same test as
    ''' the up move: the lists must share a selection, or both move buttons are disabled.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If ListBox2.SelectedIndex = ListBox3.SelectedIndex Then
            If ListBox1.SelectedIndex = ListBox3.SelectedIndex Then
                If ListBox3.SelectedIndex = ListBox1.SelectedIndex Then
                    If ListBox2.SelectedIndex = ListBox1.SelectedIndex Then
                        If ListBox3.SelectedIndex = ListBox2.SelectedIndex Then

                            If ListBox1.SelectedIndex = ListBox2.SelectedIndex Then
                                Try
                                    CheckBox1.Checked = True
                                    Dim index As Integer
                                    Dim index2 As Integer
                                    Dim index3 As Integer
                                    Dim index4 As Integer
                                    Dim index5 As Integer
                                    If ListBox1.Items.Count > 0 Then
                                        ' Example: with row 3 selected in 6 items, index is 4. A
                                        ' copy is inserted at 5, below the original, so the
                                        ' original stays at 3. Removing row 3 then leaves the copy
                                        ' at 4, which becomes the selection. On the last row,
                                        ' index equals Count, and with no selection it is 0: the
                                        ' list is left alone.
                                        index = ListBox1.SelectedIndex + 1
                                        ' The And here is not short-circuiting, so both
                                        ' comparisons are always evaluated; neither of them can
                                        ' throw.
                                        If index > 0 And index <= ListBox1.Items.Count - 1 Then
                                            ListBox1.Items.Insert(index + 1, ListBox1.SelectedItem)
                                            ' SelectedIndex still points at the original row here,
                                            ' because the copy was inserted below it.
                                            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
                                            ListBox1.SelectedIndex = index
                                        End If
                                    End If

                                    ' This move starts with ListBox1, while the up move starts
                                    ' with ListBox2. If a list throws, the lists before it in this
                                    ' order have moved and the lists after it have not.
                                    If ListBox2.Items.Count > 0 Then
                                        index2 = ListBox2.SelectedIndex + 1
                                        If index2 > 0 And index2 <= ListBox2.Items.Count - 1 Then
                                            ListBox2.Items.Insert(index2 + 1, ListBox2.SelectedItem)
                                            ListBox2.Items.RemoveAt(ListBox2.SelectedIndex)
                                            ListBox2.SelectedIndex = index2
                                        End If
                                    End If
                                    If ListBox3.Items.Count > 0 Then
                                        index3 = ListBox3.SelectedIndex + 1
                                        If index3 > 0 And index3 <= ListBox3.Items.Count - 1 Then
                                            ListBox3.Items.Insert(index3 + 1, ListBox3.SelectedItem)
                                            ListBox3.Items.RemoveAt(ListBox3.SelectedIndex)
                                            ListBox3.SelectedIndex = index3
                                        End If
                                    End If
                                    ' As in the up move, ListBox4 and ListBox5 move by their own
                                    ' selection, which the check above does not compare.
                                    If ListBox4.Items.Count > 0 Then
                                        index4 = ListBox4.SelectedIndex + 1
                                        If index4 > 0 And index4 <= ListBox4.Items.Count - 1 Then
                                            ListBox4.Items.Insert(index4 + 1, ListBox4.SelectedItem)
                                            ListBox4.Items.RemoveAt(ListBox4.SelectedIndex)
                                            ListBox4.SelectedIndex = index4
                                        End If
                                    End If
                                    If ListBox5.Items.Count > 0 Then
                                        index5 = ListBox5.SelectedIndex + 1
                                        If index5 > 0 And index5 <= ListBox5.Items.Count - 1 Then
                                            ListBox5.Items.Insert(index5 + 1, ListBox5.SelectedItem)
                                            ListBox5.Items.RemoveAt(ListBox5.SelectedIndex)
                                            ListBox5.SelectedIndex = index5
                                        End If
                                    End If
                                Catch ex As Exception
                                Finally
                                    CheckBox1.Checked = False
                                End Try

                            Else
                                Button5.Enabled = False
                                Button6.Enabled = False
                            End If
                        Else
                            Button5.Enabled = False
                            Button6.Enabled = False
                        End If
                    Else
                        Button5.Enabled = False
                        Button6.Enabled = False
                    End If
                Else
                    Button5.Enabled = False
                    Button6.Enabled = False
                End If
            Else
                Button5.Enabled = False
                Button6.Enabled = False
            End If
        Else
            Button5.Enabled = False
            Button6.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Clicking ListBox4 or ListBox5 clears CheckBox1, just as the Finally blocks of the move
    ''' handlers do.
    ''' </summary>
    Private Sub ListBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox4.Click
        CheckBox1.Checked = False
    End Sub

    Private Sub ListBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox5.Click
        CheckBox1.Checked = False
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        setInfo.Show()
    End Sub

    ''' <summary>
    ''' Switches the password views. Checking the box makes ListBox6, TextBox4 and coppy.TextBox2
    ''' visible, starts Timer3 and saves three settings as True. Unchecking the box either opens
    ''' showe or hides those views and saves the settings as False.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Both branches of My.Settings.show do the same work, so that setting only matters when
        ' the box is unchecked.
        If CheckBox2.Checked = True Then
            If My.Settings.show = True Then
                ListBox6.Visible = True
                TextBox4.Visible = True
                Timer3.Start()
                coppy.TextBox2.Visible = True
                My.Settings.showpass = True
                My.Settings.passtxt = True
                My.Settings.passcopy = True
                My.Settings.Save()

            Else
                ListBox6.Visible = True
                TextBox4.Visible = True
                Timer3.Start()
                coppy.TextBox2.Visible = True
                My.Settings.showpass = True
                My.Settings.passtxt = True
                My.Settings.passcopy = True
                My.Settings.Save()
            End If

        Else
            ' When show is set, unchecking opens showe and changes nothing else. The views stay
            ' visible and showpass, passtxt and passcopy stay True.
            If My.Settings.show = True Then
                showe.Show()
            Else
                ListBox6.Visible = False
                TextBox4.Visible = False
                Label8.Visible = False
                PictureBox1.Visible = False
                PictureBox2.Visible = False
                Timer3.Stop()
                ' Label9 holds Timer3's tick count as text. Resetting it to 0 makes the next start
                ' count a full three ticks.
                Label9.Text = 0
                coppy.TextBox2.Visible = False
                My.Settings.showpass = False
                My.Settings.passtxt = False
                My.Settings.passcopy = False
                My.Settings.Save()
            End If


        End If
    End Sub

    ''' <summary>
    ''' Both branches copy all of TextBox3 and open coppy. They differ only in whether
    ''' coppy.TextBox2 is visible, which follows CheckBox2.
    ''' </summary>
    Private Sub CopyPasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyPasswordToolStripMenuItem.Click
        If CheckBox2.Checked = True Then
            coppy.TextBox2.Visible = True
            TextBox3.SelectAll()
            TextBox3.Copy()
            coppy.Show()
        Else
            coppy.TextBox2.Visible = False
            TextBox3.SelectAll()
            TextBox3.Copy()
            coppy.Show()
        End If

    End Sub

    ''' <summary>
    ''' SelectAll comes before Copy because Copy puts only the current selection on the clipboard.
    ''' </summary>
    Private Sub CopyUsernameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyUsernameToolStripMenuItem.Click
        TextBox1.SelectAll()
        TextBox1.Copy()
        coppy.Show()
    End Sub

    Private Sub CopyWebsiteUrlToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyWebsiteUrlToolStripMenuItem.Click
        TextBox2.SelectAll()
        TextBox2.Copy()
        coppy.Show()
    End Sub

    ''' <summary>
    ''' This menu item and the ones below it click a form button instead of doing the work
    ''' themselves, so each action runs in one place.
    ''' </summary>
    Private Sub RemoveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveToolStripMenuItem.Click
        remove.PerformClick()
    End Sub

    Private Sub SaveAsStandardInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsStandardInfoToolStripMenuItem.Click
        Button4.PerformClick()
    End Sub

    Private Sub OpenWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenWebsiteToolStripMenuItem.Click
        Button2.PerformClick()
    End Sub

    Private Sub ChangeSelectedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeSelectedToolStripMenuItem.Click
        Button3.PerformClick()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Button1.PerformClick()
    End Sub

    ''' <summary>
    ''' PerformClick raises Click only on a button that is visible and enabled. Once a mismatched
    ''' selection disables Button5 and Button6, the Up and Down items and the mouse wheel stop
    ''' moving rows as well.
    ''' </summary>
    Private Sub UpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpToolStripMenuItem.Click
        Button5.PerformClick()
    End Sub

    Private Sub DownToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownToolStripMenuItem.Click
        Button6.PerformClick()
    End Sub

    Private Sub AddNewPasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewPasswordToolStripMenuItem.Click
        add.PerformClick()
    End Sub

    ''' <summary>
    ''' Removes leading and trailing whitespace whether the text is typed, pasted or set by code.
    ''' Assigning Text raises TextChanged once more, and that second pass ends because the text is
    ''' already trimmed and the assignment changes nothing.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        TextBox2.Text = TextBox2.Text.Trim
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        TextBox1.Text = TextBox1.Text.Trim
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        TextBox3.Text = TextBox3.Text.Trim
    End Sub

    ''' <summary>
    ''' A positive wheel delta (scrolling up) moves the row up. Any other delta, zero included,
    ''' moves it down.
    ''' </summary>
    Private Sub ListBox6_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox6.MouseWheel
        If e.Delta > 0 Then
            Button5.PerformClick()
        Else
            Button6.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Label9's text is used as a number: += 1 converts it to a number and back to text. Starting
    ''' from 0, the ticks count 1, 2 and 3, and on the third tick Label8 and both picture boxes are
    ''' hidden, the timer stops and the count goes back to 0.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Label9.Text += 1
        ' Under VB's loose typing the text is converted to a number before it is compared with 3.
        If Label9.Text = 3 Then
            Label8.Visible = False
            PictureBox1.Visible = False
            PictureBox2.Visible = False
            Timer3.Stop()
            Label9.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' These three menu items behave like radio options. Each one clears ToolStripTextBox1, checks
    ''' exactly one of CheckBox7, CheckBox9 and CheckBox10, and gives the orangefolder image only to
    ''' the chosen item.
    ''' </summary>
    Private Sub WebsiteUrlsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebsiteUrlsToolStripMenuItem.Click
        ToolStripTextBox1.Text = ""
        CheckBox7.Checked = True
        CheckBox9.Checked = False
        CheckBox10.Checked = False
        WebsiteUrlsToolStripMenuItem.Image = My.Resources.orangefolder
        UsernamesToolStripMenuItem.Image = My.Resources.XXX
        PasswordsToolStripMenuItem.Image = My.Resources.XXX
    End Sub

    Private Sub UsernamesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsernamesToolStripMenuItem.Click
        ToolStripTextBox1.Text = ""
        CheckBox7.Checked = False
        CheckBox9.Checked = True
        CheckBox10.Checked = False
        WebsiteUrlsToolStripMenuItem.Image = My.Resources.XXX
        UsernamesToolStripMenuItem.Image = My.Resources.orangefolder
        PasswordsToolStripMenuItem.Image = My.Resources.XXX
    End Sub

    Private Sub PasswordsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasswordsToolStripMenuItem.Click
        ToolStripTextBox1.Text = ""
        CheckBox7.Checked = False
        CheckBox9.Checked = False
        CheckBox10.Checked = True
        WebsiteUrlsToolStripMenuItem.Image = My.Resources.XXX
        UsernamesToolStripMenuItem.Image = My.Resources.XXX
        PasswordsToolStripMenuItem.Image = My.Resources.orangefolder
    End Sub

    Private Sub NotifyIcon1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick
        ' A right click does nothing in this handler.
        If e.Button = Windows.Forms.MouseButtons.Right Then

        Else
            ' The window is restored only when it is hidden. A click on a visible window leaves
            ' its state as it is, and a window that was minimized or maximized comes back as
            ' Normal.
            If Me.Visible = False Then
                Me.Visible = True
                If WindowState = Windows.Forms.FormWindowState.Minimized Then
                    WindowState = Windows.Forms.FormWindowState.Normal
                End If
                If WindowState = Windows.Forms.FormWindowState.Maximized Then
                    WindowState = Windows.Forms.FormWindowState.Normal
                End If
            End If
        End If

    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        ' Setting Checked to True runs CheckBox2_CheckedChanged only if the box was unchecked. The
        ' balloon is shown in either case.
        CheckBox2.Checked = True
        If My.Settings.balloon = True Then
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon1.BalloonTipTitle = "Passwords hidden!"
            NotifyIcon1.BalloonTipText = "All your passwords are hidden."
            NotifyIcon1.ShowBalloonTip(0)
        End If

    End Sub

    ''' <summary>
    ''' Starts the visible-window paste countdown, using Button7's own caption as the counter and
    ''' seeding it from My.Settings.copy. When show is set and CheckBox2 is checked, the click
    ''' unchecks CheckBox2 instead, which opens showe through its handler. Clicking again during a
    ''' countdown puts the count back to the setting value.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If My.Settings.show = True Then
            If CheckBox2.Checked = True Then
                CheckBox2.Checked = False
            Else
                Button7.Text = My.Settings.copy
                Timer4.Start()

            End If
        Else
            Button7.Text = My.Settings.copy
            Timer4.Start()

        End If

    End Sub

    ''' <summary>
    ''' Each tick subtracts one from the counter text. The form's visibility at the moment of the
    ''' tick decides which counter is used. With copy set to 5, the ticks show 4, 3, 2, 1 and 0, and
    ''' at 0 the username, a Tab and the password are typed.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        If Me.Visible = True Then
            Button7.Text -= 1
            If My.Settings.win7 = True Then
                TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.Indeterminate)
            End If
            If My.Settings.balloon = True Then
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                NotifyIcon1.BalloonTipTitle = "Username and password paste countdown!"
                NotifyIcon1.BalloonTipText = Button7.Text
                NotifyIcon1.ShowBalloonTip(0)
            End If
            If Button7.Text = 0 Then
                If My.Settings.balloon = True Then
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "Username and Password paste!"
                    NotifyIcon1.BalloonTipText = "Paste"
                    NotifyIcon1.ShowBalloonTip(0)
                End If
                Try

                    ' The regex puts braces around each character that SendKeys treats as special,
                    ' so that character is typed literally. For example, "a+b" becomes "a{+}b" and
                    ' "(x)" becomes "{(}x{)}".
                    SendKeys.Send(Regex.Replace(TextBox1.Text, "[+^%~(){}\[\]]", "{$0}"))
                    SendKeys.Send("{TAB}")
                    SendKeys.Send(Regex.Replace(TextBox3.Text, "[+^%~(){}\[\]]", "{$0}"))
                    ' Puts back Button7's four-line caption, which the countdown had replaced with
                    ' numbers.
                    Button7.Text = "Copy" & vbCrLf & "username" & vbCrLf & "+ Tab +" & vbCrLf & "Password"
                    Timer4.Stop()
                    If My.Settings.win7 = True Then
                        TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.NoProgress)
                    End If
                Catch ex As Exception
                    If My.Settings.win7 = True Then
                        TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.NoProgress)
                    End If
                    Timer4.Stop()

                End Try

            End If
        Else
            ' While the form is hidden, the count is kept in ToolStripMenuItem3's text, and the
            ' text typed comes from the tray copies made when the form was hidden.
            ToolStripMenuItem3.Text -= 1
            If My.Settings.win7 = True Then
                TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.Indeterminate)
            End If
            If My.Settings.balloon = True Then
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                NotifyIcon1.BalloonTipTitle = "Username and password paste countdown!"
                NotifyIcon1.BalloonTipText = ToolStripMenuItem3.Text
                NotifyIcon1.ShowBalloonTip(0)
            End If
            If ToolStripMenuItem3.Text = 0 Then
                If My.Settings.balloon = True Then
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "Username and password paste!"
                    NotifyIcon1.BalloonTipText = "Paste"
                    NotifyIcon1.ShowBalloonTip(0)
                End If
                Try

                    SendKeys.Send(Regex.Replace(ToolStripTextBox2.Text, "[+^%~(){}\[\]]", "{$0}"))
                    SendKeys.Send("{TAB}")
                    SendKeys.Send(Regex.Replace(ToolStripTextBox3.Text, "[+^%~(){}\[\]]", "{$0}"))
                    ' After a successful paste, the tray counter is set to 5 and hidden.
                    ' CopyUsernamePasswordToolStripMenuItem_Click seeds it from the setting again
                    ' before the next countdown.
                    ToolStripMenuItem3.Text = 5
                    ToolStripMenuItem3.Visible = False
                    Timer4.Stop()
                    If My.Settings.win7 = True Then
                        TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.NoProgress)
                    End If

                Catch ex As Exception
                    If My.Settings.win7 = True Then
                        TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.NoProgress)
                    End If
                    Timer4.Stop()

                End Try

            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike a tray-icon click, this always makes the form visible and puts a minimized or
    ''' maximized window back to Normal.
    ''' </summary>
    Private Sub ShowLockyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowLockyToolStripMenuItem.Click
        Me.Visible = True
        If WindowState = Windows.Forms.FormWindowState.Minimized Then
            WindowState = Windows.Forms.FormWindowState.Normal
        End If
        If WindowState = Windows.Forms.FormWindowState.Maximized Then
            WindowState = Windows.Forms.FormWindowState.Normal
        End If
    End Sub

    Private Sub HidePasswordsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HidePasswordsToolStripMenuItem.Click
        CheckBox2.Checked = True
    End Sub

    Private Sub HelpCenterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpCenterToolStripMenuItem.Click
        HelpToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' The Button7 click only takes effect while the form is visible, because PerformClick does
    ''' nothing on a button that cannot be selected. While the form is hidden, the tray countdown
    ''' starts instead. It is skipped when show is set and ToolStripMenuItem3 is checked, which
    ''' means CheckBox2 was checked when the form was hidden.
    ''' </summary>
    Private Sub CopyUsernamePasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyUsernamePasswordToolStripMenuItem.Click
        Button7.PerformClick()
        If Me.Visible = False Then

            If My.Settings.show = True Then
                If ToolStripMenuItem3.Checked = True Then

                Else
                    ToolStripMenuItem3.Visible = True
                    ToolStripMenuItem3.Text = My.Settings.copy
                    Timer4.Start()

                End If
            Else
                ToolStripMenuItem3.Visible = True
                ToolStripMenuItem3.Text = My.Settings.copy
                Timer4.Start()

            End If
        End If

    End Sub

    Private Sub SaveToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem1.Click
        Button1.PerformClick()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        ' While the form is disabled, this item, the Hide item and knop5 all ignore the request.
        If Me.Enabled = False Then

        Else
            Me.Close()
        End If

    End Sub

    Private Sub HideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideToolStripMenuItem.Click
        If Me.Enabled = False Then

        Else
            Me.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Only when the win7 setting is on: minimizing starts Timer5, and any other size change stops
    ''' it. With the setting off, Timer5 is not started or stopped here.
    ''' </summary>
    Private Sub Loggedin_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        If My.Settings.win7 = True Then
            If WindowState = Windows.Forms.FormWindowState.Minimized Then
                Timer5.Start()
            Else
                Timer5.Stop()
            End If
        End If
    End Sub

    ''' <summary>
    ''' On hiding, the state of CheckBox2 and the username and password texts are copied into tray
    ''' items, so the hidden countdown uses the values from the moment of hiding. Menu items that
    ''' only work with the window open are hidden until it shows again.
    ''' </summary>
    Private Sub Loggedin_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible = False Then
            If CheckBox2.Checked = True Then
                ToolStripMenuItem3.Checked = True
            Else
                ToolStripMenuItem3.Checked = False
            End If
            ToolStripTextBox2.Text = TextBox1.Text
            ToolStripTextBox3.Text = TextBox3.Text
            HidePasswordsToolStripMenuItem.Visible = False
            SaveToolStripMenuItem1.Visible = False
        Else
            HidePasswordsToolStripMenuItem.Visible = True
            SaveToolStripMenuItem1.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Each thumbnail button clicks a form button, so it follows the same enabled and visible rule
    ''' as the menu items.
    ''' </summary>
    Private Sub knop1_Click(ByVal sender As System.Object, ByVal e As Microsoft.WindowsAPICodePack.Taskbar.ThumbnailButtonClickedEventArgs) Handles knop1.Click
        Button7.PerformClick()
    End Sub

    Private Sub knop2_Click(ByVal sender As System.Object, ByVal e As Microsoft.WindowsAPICodePack.Taskbar.ThumbnailButtonClickedEventArgs) Handles knop2.Click
        add.PerformClick()
    End Sub

    Private Sub knop3_Click(ByVal sender As System.Object, ByVal e As Microsoft.WindowsAPICodePack.Taskbar.ThumbnailButtonClickedEventArgs) Handles knop3.Click
        Button1.PerformClick()
    End Sub

    Private Sub knop4_Click(ByVal sender As System.Object, ByVal e As Microsoft.WindowsAPICodePack.Taskbar.ThumbnailButtonClickedEventArgs) Handles knop4.Click
        Button2.PerformClick()
    End Sub

    Private Sub knop5_Click(ByVal sender As System.Object, ByVal e As Microsoft.WindowsAPICodePack.Taskbar.ThumbnailButtonClickedEventArgs) Handles knop5.Click
        If Me.Enabled = False Then

        Else
            Me.Hide()
        End If

    End Sub

    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        If CheckBox11.Checked = True Then
            Try
                knop1.Visible = True
                knop2.Visible = True
                knop3.Visible = True
                knop4.Visible = True
                knop5.Visible = True
                ' The buttons are registered in the order knop1, knop4, knop3, knop5, knop2. Any
                ' exception is swallowed, which leaves them marked visible.
                TaskbarManager.Instance.ThumbnailToolbars.AddButtons(Me.Handle, Me.knop1, Me.knop4, Me.knop3, Me.knop5, Me.knop2)
            Catch ex As Exception
            End Try
        Else
            ' Unchecking only hides the buttons; they stay registered with the taskbar.
            knop1.Visible = False
            knop2.Visible = False
            knop3.Visible = False
            knop4.Visible = False
            knop5.Visible = False
        End If
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' The value becomes the starting count for both the Button7 countdown and the tray
        ' countdown, and it is saved on every change.
        My.Settings.copy = NumericUpDown1.Value
        My.Settings.Save()
    End Sub

    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        ' The win7 setting is checked again on every tick, so turning it off stops the blinken
        ' calls even while Timer5 keeps running.
        If My.Settings.win7 = True Then
            blinken(Me.Handle, 1)
        End If
    End Sub

    Private Sub ListBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox6.SelectedIndexChanged

    End Sub
End Class
