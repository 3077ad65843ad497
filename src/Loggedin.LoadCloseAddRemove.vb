Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports Microsoft.WindowsAPICodePack.Taskbar
Partial Public Class Loggedin
    Inherits System.Windows.Forms.Form

    Private Sub Loggedin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Text = "Locky (" & My.Settings.username & ")" & " - Closing..."
        Dim bevestig As Integer
        If (My.Settings.balloon = True) Then
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon1.BalloonTipTitle = "Closing..."
            NotifyIcon1.BalloonTipText = ("Closing Locky.")
            NotifyIcon1.ShowBalloonTip(0)
        End If
        Dim reg As String
        Dim reg2 As String
        Dim reg3 As String
        Dim reg4 As String
        If My.Settings.resave = True Then
            bevestig = MsgBox("Do you want to save your password changes?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Did you save?")
            If bevestig = vbYes Then
                If (My.Settings.balloon = True) Then
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "Saving..."
                    NotifyIcon1.BalloonTipText = ("Saving all your passwords.")
                    NotifyIcon1.ShowBalloonTip(0)
                End If
                My.Settings.strings.Clear()
                For Each reg In ListBox1.Items
                    My.Settings.strings.Add(reg.ToString())
                    My.Settings.Save()
                Next
                My.Settings.strings2.Clear()
                For Each reg2 In ListBox2.Items
                    My.Settings.strings2.Add(reg2.ToString())
                    My.Settings.Save()
                Next
                My.Settings.strings3.Clear()
                For Each reg3 In ListBox3.Items
                    My.Settings.strings3.Add(reg3.ToString())
                    My.Settings.Save()
                Next
                My.Settings.bar.Clear()
                For Each reg4 In ListBox4.Items
                    My.Settings.bar.Add(reg4.ToString())
                    My.Settings.Save()
                Next
                NotifyIcon1.Visible = False
            End If
            If bevestig = vbNo Then
                NotifyIcon1.Visible = False
            End If
            If bevestig = vbCancel Then
                e.Cancel = True 'Closing event gets canceled.
                Me.Text = "Locky (" & My.Settings.username & ")"
                If (My.Settings.balloon = True) Then
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "Closing canceled!"
                    NotifyIcon1.BalloonTipText = ("Closing Locky canceled.")
                    NotifyIcon1.ShowBalloonTip(0)
                End If
            End If
        Else
            Me.Text = "Locky (" & My.Settings.username & ")"
        End If
        If My.Settings.show = True Then
            CheckBox2.Checked = True
        End If
        If e.Cancel Then Exit Sub
        Addpass.Close()
        coppy.Close()
        setInfo.Close()
        textpassword.Close()
        lock1.Close()
        chance.Close()
        chancetext.Close()
        showe.Close()
    End Sub

    Private Sub Loggedin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Locky (" & My.Settings.username & ")" & " - Loading..."
        If (My.Settings.balloon = True) Then
            If My.Settings.lost = True Then
            Else
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                NotifyIcon1.BalloonTipTitle = "Loading..."
                NotifyIcon1.BalloonTipText = ("Loading your Locky setting and passwords.")
                NotifyIcon1.ShowBalloonTip(0)
            End If
        End If
        Me.BackColor = My.Settings.bgcolor
        ToolStripTextBox1.BackColor = My.Settings.txtcolor
        ListBox1.BackColor = My.Settings.txtcolor
        ListBox2.BackColor = My.Settings.txtcolor
        ListBox3.BackColor = My.Settings.txtcolor
        ListBox6.BackColor = My.Settings.txtcolor
        TextBox2.BackColor = My.Settings.txtcolor
        TextBox1.BackColor = My.Settings.txtcolor
        TextBox3.BackColor = My.Settings.txtcolor
        TextBox4.BackColor = My.Settings.txtcolor
        add.BackColor = My.Settings.btncolor
        Button3.BackColor = My.Settings.btncolor
        Button7.BackColor = My.Settings.btncolor
        Button2.BackColor = My.Settings.btncolor
        Button4.BackColor = My.Settings.btncolor
        remove.BackColor = My.Settings.btncolor
        Button1.BackColor = My.Settings.btncolor
        Button5.BackColor = My.Settings.btncolor
        Button6.BackColor = My.Settings.btncolor
        MenuStrip1.BackColor = My.Settings.bgcolor
        ContextMenuStrip1.BackColor = My.Settings.bgcolor
        WebsiteUrlsToolStripMenuItem.BackColor = My.Settings.bgcolor
        UsernamesToolStripMenuItem.BackColor = My.Settings.bgcolor
        PasswordsToolStripMenuItem.BackColor = My.Settings.bgcolor
        AdvancedPasswordToolStripMenuItem.BackColor = My.Settings.bgcolor
        TextPasswordToolStripMenuItem.BackColor = My.Settings.bgcolor
        ToolStripMenuItem2.BackColor = My.Settings.bgcolor
        ContextMenuStrip2.BackColor = My.Settings.bgcolor
        NumericUpDown1.BackColor = My.Settings.txtcolor
        If My.Settings.top = True Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
        Dim str As String
        For Each str In My.Settings.strings
            ListBox1.Items.Add(str)
            count += 1
        Next

        Dim str2 As String
        For Each str2 In My.Settings.strings2
            ListBox2.Items.Add(str2)
            count += 1
        Next

        Dim str3 As String
        For Each str3 In My.Settings.strings3
            ListBox3.Items.Add(str3)
            count += 1
        Next

        Dim str4 As String
        For Each str4 In My.Settings.bar
            ListBox4.Items.Add(str4)
            count += 1
        Next
        If My.Settings.showpass = True Then
            CheckBox2.Checked = True
            Label8.Visible = True
            PictureBox1.Visible = True
            PictureBox2.Visible = True
        Else
            CheckBox2.Checked = False
            Label8.Visible = False
            PictureBox1.Visible = False
            PictureBox2.Visible = False
        End If

        If My.Settings.m1 = True Then
            ChangeSelectedToolStripMenuItem.Visible = True
        Else
            ChangeSelectedToolStripMenuItem.Visible = False
        End If

        If My.Settings.m2 = True Then
            AddNewPasswordToolStripMenuItem.Visible = True
        Else
            AddNewPasswordToolStripMenuItem.Visible = False
        End If

        If My.Settings.m3 = True Then
            SaveToolStripMenuItem.Visible = True
        Else
            SaveToolStripMenuItem.Visible = False
        End If

        If My.Settings.m4 = True Then
            RemoveToolStripMenuItem.Visible = True
        Else
            RemoveToolStripMenuItem.Visible = False
        End If

        If My.Settings.m5 = True Then
            SaveAsStandardInfoToolStripMenuItem.Visible = True
        Else
            SaveAsStandardInfoToolStripMenuItem.Visible = False
        End If

        If My.Settings.m6 = True Then
            OpenWebsiteToolStripMenuItem.Visible = True
        Else
            OpenWebsiteToolStripMenuItem.Visible = False
        End If

        If My.Settings.m7 = True Then
            CopyPasswordToolStripMenuItem.Visible = True
        Else
            CopyPasswordToolStripMenuItem.Visible = False
        End If

        If My.Settings.m8 = True Then
            CopyUsernameToolStripMenuItem.Visible = True
        Else
            CopyUsernameToolStripMenuItem.Visible = False
        End If

        If My.Settings.m9 = True Then
            CopyWebsiteUrlToolStripMenuItem.Visible = True
        Else
            CopyWebsiteUrlToolStripMenuItem.Visible = False
        End If

        If My.Settings.m10 = True Then
            UpToolStripMenuItem.Visible = True
        Else
            UpToolStripMenuItem.Visible = False
        End If

        If My.Settings.m11 = True Then
            DownToolStripMenuItem.Visible = True
        Else
            DownToolStripMenuItem.Visible = False
        End If

        If My.Settings.lost = True Then
            chancetext.Show()
            chancetext.TopMost = True

        End If

        If My.Settings.win7 = True Then
            CheckBox11.Checked = True
        Else
            CheckBox11.Checked = False
        End If

        If My.Settings.autoback = True Then
            Label10.Text = Month(Now)
            If My.Settings.month = Label10.Text Then
            Else
                Try
                    Label7.Text = DateValue(Now)
                    Label7.Text = Label7.Text.Replace("/", "-")
                    Dim file As System.IO.StreamWriter = New System.IO.StreamWriter(My.Settings.plek.ToString & "\Locky Automatic BackUp " & Label7.Text & ".Locky")
                    For i As Integer = 0 To ListBox2.Items.Count() - 1
                        file.WriteLine(ListBox2.Items(i))
                        file.WriteLine(ListBox1.Items(i))
                        file.WriteLine(ListBox3.Items(i))
                        file.WriteLine(ListBox4.Items(i))
                    Next
                    file.Close()
                    My.Settings.month = Label10.Text
                    My.Settings.backup = Label7.Text
                    My.Settings.Save()
                    If (My.Settings.balloon = True) Then
                        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                        NotifyIcon1.BalloonTipTitle = "Automatic backup..."
                        NotifyIcon1.BalloonTipText = ("Your automatic backup was successful.")
                        NotifyIcon1.ShowBalloonTip(0)
                    End If
                Catch ex As Exception
                    Me.Text = "Locky (" & My.Settings.username & ")"
                    If (My.Settings.balloon = True) Then
                        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
                        NotifyIcon1.BalloonTipTitle = "Error automatic backup!"
                        NotifyIcon1.BalloonTipText = ("Your automatic backup failed.")
                        NotifyIcon1.ShowBalloonTip(0)
                    End If
                End Try
            End If
        End If
        If (My.Settings.balloon = True) Then
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon1.BalloonTipTitle = "Loading completed!"
            NotifyIcon1.BalloonTipText = ("Loading your Locky setting and passwords successfully.")
            NotifyIcon1.ShowBalloonTip(0)
        End If
        NumericUpDown1.Value = My.Settings.copy
        Me.Text = "Locky (" & My.Settings.username & ")" 'Text when loading completed.
    End Sub

    Private Sub add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles add.Click
        Addpass.Button1.Visible = True
        Addpass.add.Text = "Add password"
        Addpass.Text = "Add new Password"
        Addpass.Show()
        Me.Text = "Locky (" & My.Settings.username & ")" & " - Add password..."
        If (My.Settings.balloon = True) Then
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon1.BalloonTipTitle = "Add password..."
            NotifyIcon1.BalloonTipText = ("Adding a new password.")
            NotifyIcon1.ShowBalloonTip(0)
        End If
        Button3.Enabled = False
    End Sub

    Private Sub remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles remove.Click
        If CheckBox2.Checked = True Then
            If My.Settings.show = True Then
                Me.Text = "Locky (" & My.Settings.username & ")" & " - Removing..."
                If (My.Settings.balloon = True) Then
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "Removing..."
                    NotifyIcon1.BalloonTipText = ("Removing your selected password.")
                    NotifyIcon1.ShowBalloonTip(0)
                End If
                CheckBox6.Checked = True
                showe.Show()
                HelpToolStripMenuItem.Enabled = False
                setInfo.Close()
            Else
                Me.Text = "Locky (" & My.Settings.username & ")" & " - Removing..."
                If (My.Settings.balloon = True) Then
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "Removing..."
                    NotifyIcon1.BalloonTipText = ("Removing your selected password.")
                    NotifyIcon1.ShowBalloonTip(0)
                End If
                If My.Settings.win7 = True Then
                    TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.Indeterminate)
                End If
                Try
                    CheckBox1.Checked = True
                    ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
                    ListBox2.Items.RemoveAt(ListBox2.SelectedIndex)
                    ListBox3.Items.RemoveAt(ListBox3.SelectedIndex)
                    ListBox4.Items.RemoveAt(ListBox4.SelectedIndex)
                    CheckBox1.Checked = False
                    If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
                    Me.Text = "Locky (" & My.Settings.username & ")"
                    If (My.Settings.balloon = True) Then
                        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                        NotifyIcon1.BalloonTipTitle = "Removed!"
                        NotifyIcon1.BalloonTipText = ("Removing your selected password successfully.")
                        NotifyIcon1.ShowBalloonTip(0)
                    End If
                    If My.Settings.win7 = True Then
                        TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.NoProgress)
                    End If
                Catch ex As Exception
                    Me.Text = "Locky (" & My.Settings.username & ")"
                    If (My.Settings.balloon = True) Then
                        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
                        NotifyIcon1.BalloonTipTitle = "Error removing!"
                        NotifyIcon1.BalloonTipText = ("Removing your selected password failed.")
                        NotifyIcon1.ShowBalloonTip(0)
                    End If
                    If My.Settings.win7 = True Then
                        TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.NoProgress)
                    End If
                End Try
            End If
        Else
            Me.Text = "Locky (" & My.Settings.username & ")" & " - Removing..."
            If (My.Settings.balloon = True) Then
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                NotifyIcon1.BalloonTipTitle = "Removing..."
                NotifyIcon1.BalloonTipText = ("Removing your selected password.")
                NotifyIcon1.ShowBalloonTip(0)
            End If
            If My.Settings.win7 = True Then
                TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.Indeterminate)
            End If
            Try
                CheckBox1.Checked = True
                ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
                ListBox2.Items.RemoveAt(ListBox2.SelectedIndex)
                ListBox3.Items.RemoveAt(ListBox3.SelectedIndex)
                ListBox4.Items.RemoveAt(ListBox4.SelectedIndex)
                CheckBox1.Checked = False
                If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
                Me.Text = "Locky (" & My.Settings.username & ")"
                If (My.Settings.balloon = True) Then
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "Removed!"
                    NotifyIcon1.BalloonTipText = ("Removed your selected password successfully.")
                    NotifyIcon1.ShowBalloonTip(0)
                End If
                If My.Settings.win7 = True Then
                    TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.NoProgress)
                End If
            Catch ex As Exception
                Me.Text = "Locky (" & My.Settings.username & ")"
                If (My.Settings.balloon = True) Then
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
                    NotifyIcon1.BalloonTipTitle = "Error removing!"
                    NotifyIcon1.BalloonTipText = ("Removing your selected password failed.")
                    NotifyIcon1.ShowBalloonTip(0)
                End If
                If My.Settings.win7 = True Then
                    TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.NoProgress)
                End If
            End Try
        End If
    End Sub

End Class
