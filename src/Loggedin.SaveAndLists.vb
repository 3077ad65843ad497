Imports Microsoft.WindowsAPICodePack.Taskbar

Partial Public Class Loggedin
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Text = "Locky (" & My.Settings.username & ") - Saving..."
        If My.Settings.balloon = True Then
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon1.BalloonTipTitle = "Saving..."
            NotifyIcon1.BalloonTipText = "Saving all your passwords."
            NotifyIcon1.ShowBalloonTip(0)
        End If
        If My.Settings.show = True Then
            If CheckBox2.Checked = True Then
                CheckBox3.Checked = True
                showe.Show()
                HelpToolStripMenuItem.Enabled = False
                setInfo.Close()
            Else
                Try
                    If My.Settings.win7 = True Then
                        TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.Indeterminate)
                    End If
                    My.Settings.strings.Clear()
                    For Each item As String In ListBox1.Items
                        My.Settings.strings.Add(item.ToString)
                        My.Settings.Save()
                    Next
                    My.Settings.strings2.Clear()
                    For Each item As String In ListBox2.Items
                        My.Settings.strings2.Add(item.ToString)
                        My.Settings.Save()
                    Next
                    My.Settings.strings3.Clear()
                    For Each item As String In ListBox3.Items
                        My.Settings.strings3.Add(item.ToString)
                        My.Settings.Save()
                    Next
                    My.Settings.bar.Clear()
                    For Each item As String In ListBox4.Items
                        My.Settings.bar.Add(item.ToString)
                        My.Settings.Save()
                    Next
                    Me.Text = "Locky (" & My.Settings.username & ")"
                    If My.Settings.balloon = True Then
                        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                        NotifyIcon1.BalloonTipTitle = "Saving completed!"
                        NotifyIcon1.BalloonTipText = "All your passwords have been saved successfully."
                        NotifyIcon1.ShowBalloonTip(0)
                    End If
                    If My.Settings.win7 = True Then
                        TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.NoProgress)
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                    Me.Text = "Locky (" & My.Settings.username & ")"
                    If My.Settings.balloon = True Then
                        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
                        NotifyIcon1.BalloonTipTitle = "Error saving!"
                        NotifyIcon1.BalloonTipText = "All your passwords have failed to saved try again!"
                        NotifyIcon1.ShowBalloonTip(0)
                    End If
                    If My.Settings.win7 = True Then
                        TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.NoProgress)
                    End If
                End Try
            End If
        Else
            Try
                If My.Settings.win7 = True Then
                    TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.Indeterminate)
                End If
                My.Settings.strings.Clear()
                For Each item As String In ListBox1.Items
                    My.Settings.strings.Add(item.ToString)
                    My.Settings.Save()
                Next
                My.Settings.strings2.Clear()
                For Each item As String In ListBox2.Items
                    My.Settings.strings2.Add(item.ToString)
                    My.Settings.Save()
                Next
                My.Settings.strings3.Clear()
                For Each item As String In ListBox3.Items
                    My.Settings.strings3.Add(item.ToString)
                    My.Settings.Save()
                Next
                My.Settings.bar.Clear()
                For Each item As String In ListBox4.Items
                    My.Settings.bar.Add(item.ToString)
                    My.Settings.Save()
                Next
                Me.Text = "Locky (" & My.Settings.username & ")"
                If My.Settings.balloon = True Then
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "Saving completed!"
                    NotifyIcon1.BalloonTipText = "All your passwords have been saved successfully."
                    NotifyIcon1.ShowBalloonTip(0)
                End If
                If My.Settings.win7 = True Then
                    TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.NoProgress)
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
                Me.Text = "Locky (" & My.Settings.username & ")"
                If My.Settings.balloon = True Then
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
                    NotifyIcon1.BalloonTipTitle = "Error saving!"
                    NotifyIcon1.BalloonTipText = "All your passwords have failed to saved try again!"
                    NotifyIcon1.ShowBalloonTip(0)
                End If
                If My.Settings.win7 = True Then
                    TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.NoProgress)
                End If
            End Try
        End If
    End Sub

    Private Sub ListBox1_Click(sender As Object, e As EventArgs) Handles ListBox1.Click
        CheckBox1.Checked = False
        If CheckBox1.Checked = False Then
            On Error Resume Next
            ListBox2.TopIndex = ListBox1.TopIndex
            On Error Resume Next
            ListBox3.TopIndex = ListBox1.TopIndex
            On Error Resume Next
        End If
    End Sub

    Private Sub ListBox1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles ListBox1.MouseDoubleClick
        If CheckBox2.Checked = True Then
            coppy.TextBox2.Visible = False
            TextBox1.SelectAll()
            TextBox1.Copy()
            coppy.Show()
        Else
            coppy.TextBox2.Visible = False
            TextBox1.SelectAll()
            TextBox1.Copy()
            coppy.Show()
        End If
    End Sub


    Private Sub ListBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles ListBox1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.ListBox1.SelectedIndex = Me.ListBox1.IndexFromPoint(e.X, e.Y)
        End If
    End Sub

    Private Sub ListBox1_MouseHover(sender As Object, e As EventArgs) Handles ListBox1.MouseHover
        If CheckBox1.Checked = False Then
            On Error Resume Next
            ListBox2.TopIndex = ListBox1.TopIndex
            On Error Resume Next
            ListBox3.TopIndex = ListBox1.TopIndex
            On Error Resume Next
        End If
    End Sub

    Private Sub ListBox1_MouseWheel(sender As Object, e As MouseEventArgs) Handles ListBox1.MouseWheel
        Try
            If CheckBox1.Checked = False Then
                If e.Delta > 0 Then
                    ListBox1.SelectedIndex = ListBox1.SelectedIndex - 1
                ElseIf e.Delta < 0 Then
                    ListBox1.SelectedIndex = ListBox1.SelectedIndex + 1
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        If CheckBox1.Checked = False Then
            On Error Resume Next
            ListBox2.SelectedIndex = ListBox1.SelectedIndex
            On Error Resume Next
            ListBox3.SelectedIndex = ListBox1.SelectedIndex
            On Error Resume Next
            ListBox4.SelectedIndex = ListBox1.SelectedIndex
        End If
        If ListBox2.SelectedIndex = ListBox3.SelectedIndex Then
            If ListBox1.SelectedIndex = ListBox3.SelectedIndex Then
                If ListBox3.SelectedIndex = ListBox1.SelectedIndex Then
                    If ListBox2.SelectedIndex = ListBox1.SelectedIndex Then
                        If ListBox3.SelectedIndex = ListBox2.SelectedIndex Then
                            If ListBox1.SelectedIndex = ListBox2.SelectedIndex Then
                                Button5.Enabled = True
                                Button6.Enabled = True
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
        TextBox1.Text = ""
        On Error Resume Next
        TextBox1.Text += ListBox1.SelectedItems(0).ToString
        On Error Resume Next
        TextBox3.Text = ""
        On Error Resume Next
        TextBox3.Text += ListBox3.SelectedItems(0).ToString
        On Error Resume Next
        TextBox2.Text = ""
        On Error Resume Next
        TextBox2.Text += ListBox2.SelectedItems(0).ToString
        On Error Resume Next
    End Sub

    Private Sub ListBox2_Click(sender As Object, e As EventArgs) Handles ListBox2.Click
        CheckBox1.Checked = False
        If CheckBox1.Checked = False Then
            On Error Resume Next
            ListBox3.TopIndex = ListBox2.TopIndex
            On Error Resume Next
            ListBox1.TopIndex = ListBox2.TopIndex
            On Error Resume Next
        End If
    End Sub

    Private Sub ListBox2_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ListBox2.DrawItem
    End Sub

    Private Sub ListBox2_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles ListBox2.MouseDoubleClick
        If CheckBox2.Checked = True Then
            coppy.TextBox2.Visible = False
            TextBox2.SelectAll()
            TextBox2.Copy()
            coppy.Show()
        Else
            coppy.TextBox2.Visible = False
            TextBox2.SelectAll()
            TextBox2.Copy()
            coppy.Show()
        End If
    End Sub

    Private Sub ListBox2_MouseDown(sender As Object, e As MouseEventArgs) Handles ListBox2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.ListBox2.SelectedIndex = Me.ListBox2.IndexFromPoint(e.X, e.Y)
        End If
    End Sub

    Private Sub ListBox2_MouseHover(sender As Object, e As EventArgs) Handles ListBox2.MouseHover
        If CheckBox1.Checked = False Then
            On Error Resume Next
            ListBox3.TopIndex = ListBox2.TopIndex
            On Error Resume Next
            ListBox1.TopIndex = ListBox2.TopIndex
            On Error Resume Next
        End If
    End Sub

    Private Sub ListBox2_MouseWheel(sender As Object, e As MouseEventArgs) Handles ListBox2.MouseWheel
        Try
            If CheckBox1.Checked = False Then
                If e.Delta > 0 Then
                    ListBox2.SelectedIndex = ListBox2.SelectedIndex - 1
                ElseIf e.Delta < 0 Then
                    ListBox2.SelectedIndex = ListBox2.SelectedIndex + 1
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox2.SelectedIndexChanged
        If ListBox2.SelectedIndex = -1 And ListBox2.Items.Count > 0 Then
            ListBox2.SelectedIndex = 0
        End If
        If CheckBox1.Checked = False Then
            On Error Resume Next
            ListBox3.SelectedIndex = ListBox2.SelectedIndex
            On Error Resume Next
            ListBox1.SelectedIndex = ListBox2.SelectedIndex
            On Error Resume Next
            ListBox4.SelectedIndex = ListBox2.SelectedIndex
            Addpass.Close()
        End If
        If ListBox2.SelectedIndex = ListBox3.SelectedIndex Then
            If ListBox1.SelectedIndex = ListBox3.SelectedIndex Then
                If ListBox3.SelectedIndex = ListBox1.SelectedIndex Then
                    If ListBox2.SelectedIndex = ListBox1.SelectedIndex Then
                        If ListBox3.SelectedIndex = ListBox2.SelectedIndex Then
                            If ListBox1.SelectedIndex = ListBox2.SelectedIndex Then
                                Button5.Enabled = True
                                Button6.Enabled = True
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
        TextBox1.Text = ""
        On Error Resume Next
        TextBox1.Text += ListBox1.SelectedItems(0).ToString
        On Error Resume Next
        TextBox3.Text = ""
        On Error Resume Next
        TextBox3.Text += ListBox3.SelectedItems(0).ToString
        On Error Resume Next
        TextBox2.Text = ""
        On Error Resume Next
        TextBox2.Text += ListBox2.SelectedItems(0).ToString
        On Error Resume Next
    End Sub

    Private Sub ListBox3_Click(sender As Object, e As EventArgs) Handles ListBox3.Click
        CheckBox1.Checked = False
        If CheckBox1.Checked = False Then
            On Error Resume Next
            ListBox2.TopIndex = ListBox3.TopIndex
            On Error Resume Next
            ListBox1.TopIndex = ListBox3.TopIndex
            On Error Resume Next
        End If
    End Sub

    Private Sub ListBox3_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles ListBox3.MouseDoubleClick
        TextBox3.SelectAll()
        TextBox3.Copy()
        coppy.Show()
    End Sub

    Private Sub ListBox3_MouseDown(sender As Object, e As MouseEventArgs) Handles ListBox3.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.ListBox3.SelectedIndex = Me.ListBox3.IndexFromPoint(e.X, e.Y)
        End If
    End Sub

    Private Sub ListBox3_MouseHover(sender As Object, e As EventArgs) Handles ListBox3.MouseHover
        If CheckBox1.Checked = False Then
            On Error Resume Next
            ListBox2.TopIndex = ListBox3.TopIndex
            On Error Resume Next
            ListBox1.TopIndex = ListBox3.TopIndex
            On Error Resume Next
        End If
    End Sub

    Private Sub ListBox3_MouseWheel(sender As Object, e As MouseEventArgs) Handles ListBox3.MouseWheel
        Try
            If CheckBox1.Checked = False Then
                If e.Delta > 0 Then
                    ListBox3.SelectedIndex = ListBox3.SelectedIndex - 1
                    ListBox3.TopIndex = ListBox3.TopIndex - 1
                ElseIf e.Delta < 0 Then
                    ListBox3.SelectedIndex = ListBox3.SelectedIndex + 1
                    ListBox3.TopIndex = ListBox3.TopIndex + 1
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ListBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox3.SelectedIndexChanged
        If CheckBox1.Checked = False Then
            On Error Resume Next
            ListBox2.SelectedIndex = ListBox3.SelectedIndex
            On Error Resume Next
            ListBox1.SelectedIndex = ListBox3.SelectedIndex
            On Error Resume Next
            ListBox4.SelectedIndex = ListBox3.SelectedIndex
        End If
        If ListBox2.SelectedIndex = ListBox3.SelectedIndex Then
            If ListBox1.SelectedIndex = ListBox3.SelectedIndex Then
                If ListBox3.SelectedIndex = ListBox1.SelectedIndex Then
                    If ListBox2.SelectedIndex = ListBox1.SelectedIndex Then
                        If ListBox3.SelectedIndex = ListBox2.SelectedIndex Then
                            If ListBox1.SelectedIndex = ListBox2.SelectedIndex Then
                                Button5.Enabled = True
                                Button6.Enabled = True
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
        TextBox1.Text = ""
        On Error Resume Next
        TextBox1.Text += ListBox1.SelectedItems(0).ToString
        On Error Resume Next
        TextBox3.Text = ""
        On Error Resume Next
        TextBox3.Text += ListBox3.SelectedItems(0).ToString
        On Error Resume Next
        TextBox2.Text = ""
        On Error Resume Next
        TextBox2.Text += ListBox2.SelectedItems(0).ToString
        On Error Resume Next
    End Sub


    Private Sub AdvancedPasswordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdvancedPasswordToolStripMenuItem.Click
        If My.Settings.show = True Then
            If CheckBox2.Checked = True Then
                CheckBox5.Checked = True
                showe.Show()
                HelpToolStripMenuItem.Enabled = False
                setInfo.Close()
            Else
                chance.Show()
            End If
        Else
            chance.Show()
        End If

    End Sub

    Private Sub TextPasswordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TextPasswordToolStripMenuItem.Click
        If My.Settings.show = True Then
            If CheckBox2.Checked = True Then
                CheckBox8.Checked = True
                showe.Show()
                HelpToolStripMenuItem.Enabled = False
                setInfo.Close()
            Else
                chancetext.Show()
            End If
        Else
            chancetext.Show()
        End If
    End Sub

    Private Sub ClearAllToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ClearAllToolStripMenuItem1.Click
        Me.Text = "Locky (" & My.Settings.username & ") - Remove all..."
        If My.Settings.balloon = True Then
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon1.BalloonTipTitle = "Remove all..."
            NotifyIcon1.BalloonTipText = "Remove all your passwords."
            NotifyIcon1.ShowBalloonTip(0)
        End If
        Try
            If My.Settings.win7 = True Then
                TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.Indeterminate)
            End If
            ListBox1.Items.Clear()
            ListBox2.Items.Clear()
            ListBox3.Items.Clear()
            ListBox4.Items.Clear()
            TextBox3.Clear()
            TextBox1.Clear()
            TextBox2.Clear()
            If My.Settings.balloon = True Then
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                NotifyIcon1.BalloonTipTitle = "Remove all completed!"
                NotifyIcon1.BalloonTipText = "All your passwords have been removed successfully."
                NotifyIcon1.ShowBalloonTip(0)
            End If
            Me.Text = "Locky (" & My.Settings.username & ")"
            If My.Settings.win7 = True Then
                TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.NoProgress)
            End If
        Catch ex As Exception
            Me.Text = "Locky (" & My.Settings.username & ")"
            If My.Settings.balloon = True Then
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
                NotifyIcon1.BalloonTipTitle = "Error removing all!"
                NotifyIcon1.BalloonTipText = "Failed to remove all your passwords."
                NotifyIcon1.ShowBalloonTip(0)
            End If
            If My.Settings.win7 = True Then
                TaskbarManager.Instance.SetProgressState(TaskbarProgressBarState.NoProgress)
            End If
        End Try
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Text = "Locky (" & My.Settings.username & ") - Change password..."
        If My.Settings.balloon = True Then
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon1.BalloonTipTitle = "Change password..."
            NotifyIcon1.BalloonTipText = "Change your selected password."
            NotifyIcon1.ShowBalloonTip(0)
        End If
        setInfo.Close()
        Addpass.TextBox1.Text = ""
        On Error Resume Next
        Addpass.TextBox1.Text += ListBox1.SelectedItems(0).ToString
        On Error Resume Next
        Addpass.TextBox3.Text = ""
        On Error Resume Next
        Addpass.TextBox3.Text += ListBox3.SelectedItems(0).ToString
        On Error Resume Next
        Addpass.TextBox2.Text = ""
        On Error Resume Next
        Addpass.TextBox2.Text += ListBox2.SelectedItems(0).ToString
        On Error Resume Next
        Addpass.add.Text = "Change password"
        Addpass.Text = "Change password"
        Addpass.Button1.Visible = False
        Addpass.Show()
        add.Enabled = False
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            If TextBox2.Text = "" Then
            Else
                Process.Start(TextBox2.Text)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error opening website!")
        End Try
    End Sub

    Private Sub TextBox1_DoubleClick(sender As Object, e As EventArgs) Handles TextBox1.DoubleClick
        If CheckBox2.Checked = True Then
            coppy.TextBox2.Visible = False
            TextBox1.SelectAll()
            TextBox1.Copy()
            coppy.Show()
        Else
            coppy.TextBox2.Visible = False
            TextBox1.SelectAll()
            TextBox1.Copy()
            coppy.Show()
        End If
    End Sub

    Private Sub TextBox2_DoubleClick(sender As Object, e As EventArgs) Handles TextBox2.DoubleClick
        If CheckBox2.Checked = True Then
            coppy.TextBox2.Visible = False
            TextBox2.SelectAll()
            TextBox2.Copy()
            coppy.Show()
        Else
            coppy.TextBox2.Visible = False
            TextBox2.SelectAll()
            TextBox2.Copy()
            coppy.Show()
        End If
    End Sub

    Private Sub TextBox3_DoubleClick(sender As Object, e As EventArgs) Handles TextBox3.DoubleClick
        TextBox3.SelectAll()
        TextBox3.Copy()
        coppy.Show()
    End Sub
End Class
