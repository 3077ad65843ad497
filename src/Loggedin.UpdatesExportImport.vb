Imports System
Imports System.Net
Imports System.Net.Mail
Imports System.Diagnostics
Imports System.IO
Imports Microsoft.WindowsAPICodePack.Taskbar
Imports Microsoft.WindowsAPICodePack.Dialogs
Imports Microsoft.WindowsAPICodePack.Shell
Partial Public Class Loggedin
    Inherits System.Windows.Forms.Form

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Text = "Locky (" & My.Settings.username & ")" & " - Saving standard information..."
        If My.Settings.balloon = True Then
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon1.BalloonTipTitle = "Saving standard information..."
            NotifyIcon1.BalloonTipText = "Saving standard username and password."
            NotifyIcon1.ShowBalloonTip(0)
        End If
        My.Settings.stname = TextBox1.Text
        My.Settings.stpass = TextBox3.Text
        setInfo.TextBox6.Text = My.Settings.stname
        setInfo.TextBox5.Text = My.Settings.stpass
        My.Settings.Save()
        Dim tbpass As String
        If CheckBox2.Checked = True Then
            tbpass = "ѺѺѺѺѺѺѺ"
        Else
            tbpass = TextBox3.Text
        End If
        Me.Text = "Locky (" & My.Settings.username & ")"
        If My.Settings.balloon = True Then
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon1.BalloonTipTitle = "Saving standard information completed!"
            NotifyIcon1.BalloonTipText = "Standard information saved successfully" & vbNewLine & "Username: " & TextBox1.Text & vbNewLine & "Password: " & tbpass & vbNewLine
            NotifyIcon1.ShowBalloonTip(0)
        Else
            MsgBox("Standard information saved!" & vbNewLine & vbNewLine & "Username: " & TextBox1.Text & vbNewLine & "Password: " & tbpass, MsgBoxStyle.Information, "Saved!")
        End If
    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        CheckForUpdates()
    End Sub
    Sub CheckForUpdates()
        Try
            Me.Text = "Locky (" & My.Settings.username & ")" & " - Checking for updates..."
            If My.Settings.balloon Then
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                NotifyIcon1.BalloonTipTitle = "Checking for updates..."
                NotifyIcon1.BalloonTipText = "Checking for a new version of Locky."
                NotifyIcon1.ShowBalloonTip(0)
            End If
            If My.Settings.win7 = True Then
                TaskbarManager.Instance.SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.Indeterminate)
            End If
            Dim request As WebRequest = WebRequest.Create("http://downloads.lockyapp.example/Locky-version.txt")
            Dim response As WebResponse = request.GetResponse()
            Dim reader As New StreamReader(response.GetResponseStream())
            Dim latestVersion As String = reader.ReadToEnd()
            response.Close()
            If latestVersion.Contains(Application.ProductVersion) Then
                If My.Settings.balloon Then
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "Check for updates complete!"
                    NotifyIcon1.BalloonTipText = "No updates available your uptodate."
                    NotifyIcon1.ShowBalloonTip(0)
                Else
                    MsgBox("No updates available your uptodate")
                End If
                If My.Settings.win7 = True Then
                    TaskbarManager.Instance.SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.NoProgress)
                End If
            Else
                If My.Settings.balloon = True Then
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "Check for updates complete!"
                    NotifyIcon1.BalloonTipText = "New update available."
                    NotifyIcon1.ShowBalloonTip(0)
                    Process.Start("http://www.lockyapp.example/")
                Else
                    MsgBox("New update available")
                    Process.Start("http://www.lockyapp.example/")
                End If
                If My.Settings.win7 = True Then
                    TaskbarManager.Instance.SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.NoProgress)
                End If
            End If
            Me.Text = "Locky (" & My.Settings.username & ")"
        Catch ex As Exception
            Me.Text = "Locky (" & My.Settings.username & ")"
            If My.Settings.balloon Then
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
                NotifyIcon1.BalloonTipTitle = "Eror checking for updates try again!"
                NotifyIcon1.BalloonTipText = "Try again or check http://www.lockyapp.example"
                NotifyIcon1.ShowBalloonTip(0)
            Else
                MsgBox("Try again or check http://www.lockyapp.example", MsgBoxStyle.Exclamation, "Eror checking for updates try again!")
            End If
            If My.Settings.win7 = True Then
                TaskbarManager.Instance.SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.NoProgress)
            End If
        End Try
    End Sub
    Private Sub OpenInTextFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenInTextFileToolStripMenuItem.Click
        If My.Settings.show = True Then
            If CheckBox2.Checked = True Then
                Me.Text = "Locky (" & My.Settings.username & ")" & " - Exporting..."
                If My.Settings.balloon = True Then
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "Exporting..."
                    NotifyIcon1.BalloonTipText = "Exporting all your passwords."
                    NotifyIcon1.ShowBalloonTip(0)
                End If
                CheckBox4.Checked = True
                showe.Show()
                HelpToolStripMenuItem.Enabled = False
                setInfo.Close()
            Else
                If My.Settings.win7 = True Then
                    TaskbarManager.Instance.SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.Indeterminate)
                End If
                Try
                    If My.Settings.balloon = True Then
                        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                        NotifyIcon1.BalloonTipTitle = "Exporting..."
                        NotifyIcon1.BalloonTipText = "Exporting all your passwords."
                        NotifyIcon1.ShowBalloonTip(0)
                    End If
                    Label7.Text = DateValue(Now)
                    Label7.Text = Label7.Text.Replace("/", "-")
                    Me.Text = "Locky (" & My.Settings.username & ")" & " - Exporting..."
                    sFile.FileName = "Locky BackUp " & Label7.Text
                    sFile.Filter = "Locky File (*.Locky) | *.Locky"
                    If (sFile.ShowDialog() = Windows.Forms.DialogResult.Cancel) Then
                        If My.Settings.balloon = True Then
                            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
                            NotifyIcon1.BalloonTipTitle = "Canceled exporting!"
                            NotifyIcon1.BalloonTipText = "All your passwords not been exported!"
                            NotifyIcon1.ShowBalloonTip(0)
                        End If
                        If My.Settings.win7 = True Then
                            TaskbarManager.Instance.SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.NoProgress)
                        End If
                        Exit Sub
                    Else
                    End If
                    w = New StreamWriter(sFile.FileName)
                    For i As Integer = 0 To ListBox2.Items.Count - 1
                        w.WriteLine(ListBox2.Items.Item(i))
                        w.WriteLine(ListBox1.Items.Item(i))
                        w.WriteLine(ListBox3.Items.Item(i))
                        w.WriteLine(My.Settings.Regel)
                    Next i
                    w.Close()
                    My.Settings.backup = Label7.Text
                    My.Settings.Save()
                    Me.Text = "Locky (" & My.Settings.username & ")"
                    If My.Settings.balloon = True Then
                        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                        NotifyIcon1.BalloonTipTitle = "Exporting completed!"
                        NotifyIcon1.BalloonTipText = "All your passwords have been exported successfully."
                        NotifyIcon1.ShowBalloonTip(0)
                    End If
                    If My.Settings.win7 = True Then
                        TaskbarManager.Instance.SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.NoProgress)
                    End If
                Catch ex As Exception
                    Me.Text = "Locky (" & My.Settings.username & ")"
                    If My.Settings.balloon = True Then
                        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
                        NotifyIcon1.BalloonTipTitle = "Error exporting!"
                        NotifyIcon1.BalloonTipText = "All your passwords have failed to export."
                        NotifyIcon1.ShowBalloonTip(0)
                    Else
                        MsgBox("All your passwords have failed to export.", MsgBoxStyle.Exclamation, "Error exporting!")
                    End If
                    If My.Settings.win7 = True Then
                        TaskbarManager.Instance.SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.NoProgress)
                    End If
                End Try
            End If
        Else
            Try
                If My.Settings.balloon = True Then
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "Exporting..."
                    NotifyIcon1.BalloonTipText = "Exporting all your passwords."
                    NotifyIcon1.ShowBalloonTip(0)
                End If
                If My.Settings.win7 = True Then
                    TaskbarManager.Instance.SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.Indeterminate)
                End If
                Label7.Text = DateValue(Now)
                Label7.Text = Label7.Text.Replace("/", "-")
                Me.Text = "Locky (" & My.Settings.username & ")" & " - Exporting..."
                sFile.FileName = "Locky BackUp " & Label7.Text
                sFile.Filter = "Locky File (*.Locky) | *.Locky"
                If (sFile.ShowDialog() = Windows.Forms.DialogResult.Cancel) Then
                    If My.Settings.balloon = True Then
                        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
                        NotifyIcon1.BalloonTipTitle = "Canceled exporting!"
                        NotifyIcon1.BalloonTipText = "All your passwords not been exported!"
                        NotifyIcon1.ShowBalloonTip(0)
                    End If
                    If My.Settings.win7 = True Then
                        TaskbarManager.Instance.SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.NoProgress)
                    End If
                    Exit Sub
                Else
                End If
                w = New StreamWriter(sFile.FileName)
                For i As Integer = 0 To ListBox2.Items.Count - 1
                    w.WriteLine(ListBox2.Items.Item(i))
                    w.WriteLine(ListBox1.Items.Item(i))
                    w.WriteLine(ListBox3.Items.Item(i))
                    w.WriteLine(My.Settings.Regel)
                Next i
                w.Close()
                My.Settings.backup = Label7.Text
                My.Settings.Save()
                Me.Text = "Locky (" & My.Settings.username & ")"
                If My.Settings.balloon = True Then
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "Exporting completed!"
                    NotifyIcon1.BalloonTipText = "All your passwords have been exported successfully."
                    NotifyIcon1.ShowBalloonTip(0)
                End If
                If My.Settings.win7 = True Then
                    TaskbarManager.Instance.SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.NoProgress)
                End If
            Catch ex As Exception
                Me.Text = "Locky (" & My.Settings.username & ")"
                If My.Settings.balloon = True Then
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
                    NotifyIcon1.BalloonTipTitle = "Error exporting!"
                    NotifyIcon1.BalloonTipText = "All your passwords have failed to export."
                    NotifyIcon1.ShowBalloonTip(0)
                Else
                    MsgBox("All your passwords have failed to export.", MsgBoxStyle.Exclamation, "Error exporting!")
                End If
                If My.Settings.win7 = True Then
                    TaskbarManager.Instance.SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.NoProgress)
                End If
            End Try
        End If
    End Sub
    Private Sub LoadTextFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadTextFileToolStripMenuItem.Click
        Me.Text = "Locky (" & My.Settings.username & ")" & " - Importing..."
        If My.Settings.balloon = True Then
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon1.BalloonTipTitle = "Importing..."
            NotifyIcon1.BalloonTipText = "Importing new passwords."
            NotifyIcon1.ShowBalloonTip(0)
        End If
        If My.Settings.win7 = True Then
            TaskbarManager.Instance.SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.Indeterminate)
        End If
        oFile.FileName = "Locky File Name"
        oFile.Filter = "Locky File (*.Locky) | *.Locky|Text File (*.txt) | *.txt"
        If (oFile.ShowDialog() = Windows.Forms.DialogResult.Cancel) Then
            If My.Settings.balloon = True Then
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
                NotifyIcon1.BalloonTipTitle = "Canceled importing!"
                NotifyIcon1.BalloonTipText = "All your new passwords have not been imported!"
                NotifyIcon1.ShowBalloonTip(0)
            End If
            If My.Settings.win7 = True Then
                TaskbarManager.Instance.SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.NoProgress)
            End If
            Me.Text = "Locky (" & My.Settings.username & ")"
            Exit Sub
        Else
        End If
        Try
            Dim r As New StreamReader(oFile.FileName)
            Dim str As String
            str = r.ReadToEnd
            r.Close()
            Dim lns() As String
            lns = str.Replace(vbCr, "").Split(vbLf)
            ListBox5.Items.AddRange(lns)
            Do While ListBox5.Items.Count >= 4
                ListBox5.SelectedIndex = 0
                ListBox2.Items.Add(ListBox5.SelectedItem)
                ListBox5.Items.RemoveAt(ListBox5.SelectedIndex)
                ListBox5.SelectedIndex = 0
                ListBox1.Items.Add(ListBox5.SelectedItem)
                ListBox5.Items.RemoveAt(ListBox5.SelectedIndex)
                ListBox5.SelectedIndex = 0
                ListBox3.Items.Add(ListBox5.SelectedItem)
                ListBox5.Items.RemoveAt(ListBox5.SelectedIndex)
                ListBox5.SelectedIndex = 0
                ListBox4.Items.Add(ListBox5.SelectedItem)
                ListBox5.Items.RemoveAt(ListBox5.SelectedIndex)
            Loop
            ListBox5.Items.Clear()
            If My.Settings.balloon = True Then
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                NotifyIcon1.BalloonTipTitle = "Importing completed!"
                NotifyIcon1.BalloonTipText = "All your new passwords have been imported successfully."
                NotifyIcon1.ShowBalloonTip(0)
            End If
            If My.Settings.win7 = True Then
                TaskbarManager.Instance.SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.NoProgress)
            End If
        Catch ex As Exception
            If My.Settings.balloon = True Then
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
                NotifyIcon1.BalloonTipTitle = "Error importing!"
                NotifyIcon1.BalloonTipText = "All your new passwords have failed to import."
                NotifyIcon1.ShowBalloonTip(0)
            Else
                MsgBox("All your new passwords have failed to import.", MsgBoxStyle.Exclamation, "Error importing!")
            End If
            If My.Settings.win7 = True Then
                TaskbarManager.Instance.SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.NoProgress)
            End If
        End Try
        Me.Text = "Locky (" & My.Settings.username & ")"
    End Sub
    Private Sub ReloadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadToolStripMenuItem.Click
        Me.Text = "Locky (" & My.Settings.username & ")" & " - Reloading..."
        If My.Settings.balloon = True Then
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            NotifyIcon1.BalloonTipTitle = "Reloading..."
            NotifyIcon1.BalloonTipText = "Reloading all your passwords."
            NotifyIcon1.ShowBalloonTip(0)
        End If
        If My.Settings.win7 = True Then
            TaskbarManager.Instance.SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.Indeterminate)
        End If
        Try
            ListBox1.Items.Clear()
            ListBox2.Items.Clear()
            ListBox3.Items.Clear()
            ListBox4.Items.Clear()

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
            Me.Text = "Locky (" & My.Settings.username & ")"
            If My.Settings.balloon = True Then
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                NotifyIcon1.BalloonTipTitle = "Reloading complete!"
                NotifyIcon1.BalloonTipText = "Reloaded all your passwords successfully."
                NotifyIcon1.ShowBalloonTip(0)
            End If
            If My.Settings.win7 = True Then
                TaskbarManager.Instance.SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.NoProgress)
            End If
        Catch ex As Exception
            If My.Settings.win7 = True Then
                TaskbarManager.Instance.SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.NoProgress)
            End If
        End Try
    End Sub
    Private Sub ToolStripTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.TextChanged
        If CheckBox7.Checked = True Then
            For vCount2 As Integer = 0 To ListBox2.Items.Count - 1
                Dim word2 As String = ListBox2.Items(vCount2)
                If InStr(word2.ToLower, ToolStripTextBox1.Text.ToLower) Then
                    ListBox2.SelectedItem = word2
                End If
            Next vCount2
        End If
        If CheckBox9.Checked = True Then
            For vCount1 As Integer = 0 To ListBox1.Items.Count - 1
                Dim word As String = ListBox1.Items(vCount1)
                If InStr(word.ToLower, ToolStripTextBox1.Text.ToLower) Then
                    ListBox1.SelectedItem = word
                End If
            Next vCount1
        End If
        If CheckBox10.Checked = True Then
            For vCount3 As Integer = 0 To ListBox3.Items.Count - 1
                Dim word3 As String = ListBox3.Items(vCount3)
                If InStr(word3.ToLower, ToolStripTextBox1.Text.ToLower) Then
                    ListBox3.SelectedItem = word3
                End If
            Next vCount3
        End If
    End Sub
    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
