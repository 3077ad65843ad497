Imports System.Net.Mail

Partial Public Class setInfo
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Regeltxt As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents Button14 As System.Windows.Forms.Button

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            Loggedin.RemoveToolStripMenuItem.Visible = True
            My.Settings.m4 = True
        Else
            Loggedin.RemoveToolStripMenuItem.Visible = False
            My.Settings.m4 = False
        End If
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked = True Then
            Loggedin.AddNewPasswordToolStripMenuItem.Visible = True
            My.Settings.m2 = True
        Else
            Loggedin.AddNewPasswordToolStripMenuItem.Visible = False
            My.Settings.m2 = False
        End If
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked = True Then
            Loggedin.ChangeSelectedToolStripMenuItem.Visible = True
            My.Settings.m1 = True
        Else
            Loggedin.ChangeSelectedToolStripMenuItem.Visible = False
            My.Settings.m1 = False
        End If
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked = True Then
            Loggedin.SaveToolStripMenuItem.Visible = True
            My.Settings.m3 = True
        Else
            Loggedin.SaveToolStripMenuItem.Visible = False
            My.Settings.m3 = False
        End If
    End Sub

    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        If CheckBox11.Checked = True Then
            Loggedin.SaveAsStandardInfoToolStripMenuItem.Visible = True
            My.Settings.m5 = True
        Else
            Loggedin.SaveAsStandardInfoToolStripMenuItem.Visible = False
            My.Settings.m5 = False
        End If

    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Checked = True Then
            Loggedin.OpenWebsiteToolStripMenuItem.Visible = True
            My.Settings.m6 = True
        Else
            Loggedin.OpenWebsiteToolStripMenuItem.Visible = False
            My.Settings.m6 = False
        End If
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked = True Then
            Loggedin.CopyPasswordToolStripMenuItem.Visible = True
            My.Settings.m7 = True
        Else
            Loggedin.CopyPasswordToolStripMenuItem.Visible = False
            My.Settings.m7 = False
        End If
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked = True Then
            Loggedin.CopyUsernameToolStripMenuItem.Visible = True
            My.Settings.m8 = True
        Else
            Loggedin.CopyUsernameToolStripMenuItem.Visible = False
            My.Settings.m8 = False
        End If
    End Sub

    Private Sub CheckBox14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14.CheckedChanged
        If CheckBox14.Checked = True Then
            Loggedin.CopyWebsiteUrlToolStripMenuItem.Visible = True
            My.Settings.m9 = True
        Else
            Loggedin.CopyWebsiteUrlToolStripMenuItem.Visible = False
            My.Settings.m9 = False
        End If
    End Sub
    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        If CheckBox12.Checked = True Then
            Loggedin.UpToolStripMenuItem.Visible = True
            My.Settings.m10 = True
        Else
            Loggedin.UpToolStripMenuItem.Visible = False
            My.Settings.m10 = False
        End If
    End Sub

    Private Sub CheckBox13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged
        If CheckBox13.Checked = True Then
            Loggedin.DownToolStripMenuItem.Visible = True
            My.Settings.m11 = True
        Else
            Loggedin.DownToolStripMenuItem.Visible = False
            My.Settings.m11 = False
        End If
    End Sub
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        Loggedin.LoadTextFileToolStripMenuItem.PerformClick()
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Loggedin.OpenInTextFileToolStripMenuItem.PerformClick()
    End Sub
    Private Sub CheckBox15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox15.CheckedChanged
        If CheckBox15.Checked = True Then
            If Not CheckBox16.Checked Then
                showe.Show()
            End If
        Else
            If Not CheckBox16.Checked Then
                showe.Show()
            End If
        End If
    End Sub
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            TextBox7.Select()
            e.Handled = True
        End If
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Try
            If Not TextBox1.Text = "" Then
                If TextBox1.Text = TextBox7.Text Then
                    My.Settings.showtxt = TextBox1.Text
                    TextBox1.Enabled = False
                    TextBox7.Enabled = False
                    CheckBox16.Checked = True
                    CheckBox15.Checked = True
                    CheckBox15.Enabled = True
                    Button14.Enabled = False
                    My.Settings.show = True
                    CheckBox16.Checked = False
                    CheckBox4.Checked = False
                    CheckBox4.Enabled = False
                    CheckBox3.Checked = False
                    CheckBox8.Checked = False
                    CheckBox8.Enabled = False
                    GroupBox8.Enabled = False
                    GroupBox7.Enabled = False
                    GroupBox6.Enabled = False
                    GroupBox4.Enabled = False
                    GroupBox9.Enabled = False
                    TextBox8.PasswordChar = "Ѻ"
                    PictureBox3.Image = My.Resources.menupass
                    If My.Settings.balloon Then
                        Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                        Loggedin.NotifyIcon1.BalloonTipTitle = "(Show passwords) Password saved!"
                        Loggedin.NotifyIcon1.BalloonTipText = "Now you have to enter a password to show all your passwords."
                        Loggedin.NotifyIcon1.ShowBalloonTip(0)
                    Else
                        MsgBox("Password saved!", vbInformation, "Saved!")
                    End If
                Else
                    If My.Settings.balloon Then
                        Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                        Loggedin.NotifyIcon1.BalloonTipTitle = "Wrong passwords!"
                        Loggedin.NotifyIcon1.BalloonTipText = "Your passwords are not the same!"
                        Loggedin.NotifyIcon1.ShowBalloonTip(0)
                    Else
                        MsgBox("Your passwords are not the same!", vbInformation, "Wrong passwords")
                    End If
                End If
            Else
                If My.Settings.balloon Then
                    Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                    Loggedin.NotifyIcon1.BalloonTipTitle = "Empty passwords!"
                    Loggedin.NotifyIcon1.BalloonTipText = "Your password is empty!"
                    Loggedin.NotifyIcon1.ShowBalloonTip(0)
                Else
                    MsgBox("Your password is empty!", vbInformation, "Empty!")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Try
            Dim mailMessage As New MailMessage()

            mailMessage.From = New MailAddress("passwords@mailer.example")
            mailMessage.[To].Add(My.Settings.Email)
            mailMessage.Subject = "Here Are Your Locky Passwords"
            mailMessage.Body = ControlChars.CrLf & "Your Locky Password = ( " & My.Settings.pwd & " )" & ControlChars.CrLf & "Your Show/Hide Password = (" & My.Settings.showtxt & ")"
            Dim smtpClient As New SmtpClient("smtp.gmail.com")

            smtpClient.Port = 587
            smtpClient.Credentials = New System.Net.NetworkCredential("passwords@mailer.example", "YOUR_SMTP_PASSWORD")

            smtpClient.EnableSsl = True
            smtpClient.Send(mailMessage)
            If My.Settings.balloon Then
                Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                Loggedin.NotifyIcon1.BalloonTipTitle = "Your passwords are sent!"
                Loggedin.NotifyIcon1.BalloonTipText = "Your passwords are sucsessfully sent to " + My.Settings.Email
                Loggedin.NotifyIcon1.ShowBalloonTip(0)
            Else
                MsgBox("Your passwords are sucsessfully sent to " + My.Settings.Email, vbInformation, "Information")
            End If
        Catch ex As Exception
            If My.Settings.balloon Then
                Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
                Loggedin.NotifyIcon1.BalloonTipTitle = "Error sending!"
                Loggedin.NotifyIcon1.BalloonTipText = "Error sending passwords please check your email address!"
                Loggedin.NotifyIcon1.ShowBalloonTip(0)
            Else
                MsgBox(ex.Message, vbCritical, "Error sending passwords please check your email address!")
            End If
        End Try
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Process.Start("http://www.author-site.example/")
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        My.Settings.username = TextBox3.Text
        My.Settings.Email = TextBox4.Text
        Loggedin.Text = "Locky (" + My.Settings.username + ")"
        chancetext.TextBox6.Text = My.Settings.Email
        TextBox2.Text = My.Settings.Email
        My.Settings.Save()
        If My.Settings.balloon Then
            Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            Loggedin.NotifyIcon1.BalloonTipTitle = "Saved!"
            Loggedin.NotifyIcon1.BalloonTipText = "User information has been saved."
            Loggedin.NotifyIcon1.ShowBalloonTip(0)
        Else
            MsgBox("User information saved!", vbInformation, "Saved!")
        End If
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        My.Settings.stname = TextBox6.Text
        My.Settings.stpass = TextBox5.Text
        My.Settings.Save()
        If My.Settings.balloon Then
            Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            Loggedin.NotifyIcon1.BalloonTipTitle = "Saved!"
            Loggedin.NotifyIcon1.BalloonTipText = "Sandard information has been saved."
            Loggedin.NotifyIcon1.ShowBalloonTip(0)
        Else
            MsgBox("Sandard information saved!", vbInformation, "Saved!")
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            My.Settings.top = True
            My.Settings.Save()
            Loggedin.TopMost = True
            Me.TopMost = True
        Else
            My.Settings.top = False
            My.Settings.Save()
            Loggedin.TopMost = False
            Me.TopMost = False
        End If
    End Sub

    Private Sub CheckBox16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox16.CheckedChanged

    End Sub

    Private Sub CheckBox18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
        Try
            If CheckBox18.Checked = True Then
                Dim os As OperatingSystem = Environment.OSVersion
                If (os.Version.Major = 6) AndAlso (os.Version.Minor = 1) Then
                    My.Settings.win7 = True
                    My.Settings.Save()
                    Loggedin.CheckBox11.Checked = True
                Else
                    CheckBox18.Checked = False
                    Loggedin.CheckBox11.Checked = False
                    My.Settings.win7 = False
                    My.Settings.Save()
                    If My.Settings.balloon Then
                        Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                        Loggedin.NotifyIcon1.BalloonTipTitle = "Unsupported system!"
                        Loggedin.NotifyIcon1.BalloonTipText = "Your operating system is not compatible."
                        Loggedin.NotifyIcon1.ShowBalloonTip(0)
                    Else
                        MsgBox("Your operating system is not compatible", vbCritical, "Unsupported system")
                    End If
                End If
            Else
                My.Settings.win7 = False
                My.Settings.Save()
                Loggedin.CheckBox11.Checked = False
            End If
        Catch ex As Exception
            My.Settings.win7 = False
            My.Settings.Save()
            Loggedin.CheckBox11.Checked = False
            If My.Settings.balloon Then
                Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                Loggedin.NotifyIcon1.BalloonTipTitle = "Unsupported system!"
                Loggedin.NotifyIcon1.BalloonTipText = "Your operating system is not compatible."
                Loggedin.NotifyIcon1.ShowBalloonTip(0)
            Else
                MsgBox("Your operating system is not compatible", vbCritical, "Unsupported system")
            End If
        End Try
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBox8.Text = ""
            TextBox8.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub CheckBox19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox19.CheckedChanged
        If Not CheckBox19.Checked = True Then
            My.Settings.autoback = False
            My.Settings.Save()
        Else
            If TextBox8.Text = "" Then
                If My.Settings.balloon Then
                    Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                    Loggedin.NotifyIcon1.BalloonTipTitle = "No folder selected!"
                    Loggedin.NotifyIcon1.BalloonTipText = "Please select a folder to save your backups."
                    Loggedin.NotifyIcon1.ShowBalloonTip(0)
                Else
                    MsgBox("Please select a folder to save your backups", vbInformation, "No folder selected")
                End If
                CheckBox19.Checked = False
            Else
                My.Settings.autoback = True
                My.Settings.Save()
                Label15.Text = Month(Now)
                My.Settings.month = Label15.Text
                CheckBox19.Checked = True
            End If
        End If
    End Sub

    Private Sub TextBox8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox8.TextChanged
        My.Settings.plek = TextBox8.Text
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        Try
            IO.Directory.CreateDirectory("C:\Locky Backup Folder\")
            TextBox8.Text = "C:\Locky Backup Folder"
            If My.Settings.balloon Then
                Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                Loggedin.NotifyIcon1.BalloonTipTitle = "Folder created!"
                Loggedin.NotifyIcon1.BalloonTipText = "Created folder successfully."
                Loggedin.NotifyIcon1.ShowBalloonTip(0)
            Else
                MsgBox("Created folder successfully", vbInformation, "Folder created!")
            End If
        Catch ex As Exception
            If My.Settings.balloon Then
                Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Error
                Loggedin.NotifyIcon1.BalloonTipTitle = "Error creating folder!"
                Loggedin.NotifyIcon1.BalloonTipText = "Creating folder failed!"
                Loggedin.NotifyIcon1.ShowBalloonTip(0)
            Else
                MsgBox("Creating folder failed!", vbInformation, "Error creating folder!")
            End If
        End Try
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        If CheckBox3.Checked = True Then
            CheckBox3.Checked = False
        Else
            CheckBox3.Checked = True
        End If
    End Sub
    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click
        If CheckBox2.Checked = True Then
            CheckBox2.Checked = False
        Else
            CheckBox2.Checked = True
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        My.Settings.resave = CheckBox3.Checked
        My.Settings.Save()
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        My.Settings.question = CheckBox2.Checked
        My.Settings.Save()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        My.Settings.Regel = Regeltxt.Text
        My.Settings.Save()
    End Sub

    Private Sub CheckBox20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox20.CheckedChanged
        If CheckBox20.Checked = True Then
            My.Settings.balloon = True
            My.Settings.Save()
        Else
            My.Settings.balloon = False
            My.Settings.Save()
        End If
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID")
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        Regeltxt.Text = ""
    End Sub

    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        TextBox3.Text = ""
    End Sub

    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        TextBox4.Text = ""
    End Sub

    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        TextBox6.Text = ""
    End Sub

    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Click
        TextBox5.Text = ""
    End Sub

    Private Sub PictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox11.Click
        TextBox2.Text = ""
    End Sub
    Private Sub TextBox7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox7.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            Button14.PerformClick()
            e.Handled = True
        End If
    End Sub
    Private Sub Button14_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Button14.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            CheckBox15.Select()
            e.Handled = True
        End If
    End Sub
    Private Sub Regeltxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Regeltxt.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            Button2.PerformClick()
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            TextBox4.Select()
            e.Handled = True
        End If
    End Sub
    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            Button16.PerformClick()
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox6.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            TextBox5.Select()
            e.Handled = True
        End If
    End Sub
    Private Sub TextBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            Button17.PerformClick()
            e.Handled = True
        End If
    End Sub


End Class
