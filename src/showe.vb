Public Class showe

    ''' <summary>
    ''' True once the right show password was given; closing without it puts back what was clicked.
    ''' </summary>
    Dim allowed As Boolean = False

    ''' <summary>
    ''' The flag Loggedin checked tells what opened this window; no flag means Hide passwords was
    ''' unchecked. CheckBox17 is checked while the settings window is open, and then its CheckBox15
    ''' (the guard on or off) opened it. With the guard off for this once, Loggedin's own code does
    ''' what was asked.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = My.Settings.showtxt Then
            allowed = True
            If setInfo.CheckBox17.Checked = True Then
                My.Settings.show = setInfo.CheckBox15.Checked
                If My.Settings.show = False Then
                    ' The settings window opens again unlocked, as its Load does with show off.
                    setInfo.Close()
                    setInfo.Show()
                End If
            Else
                My.Settings.show = False
                If Loggedin.CheckBox3.Checked = True Then
                    Loggedin.Button1.PerformClick()
                ElseIf Loggedin.CheckBox4.Checked = True Then
                    Loggedin.OpenInTextFileToolStripMenuItem.PerformClick()
                ElseIf Loggedin.CheckBox5.Checked = True Then
                    chance.Show()
                ElseIf Loggedin.CheckBox6.Checked = True Then
                    Loggedin.remove.PerformClick()
                ElseIf Loggedin.CheckBox8.Checked = True Then
                    chancetext.Show()
                Else
                    ' Loggedin shows the passwords when Hide passwords goes from checked to unchecked.
                    Loggedin.CheckBox2.Checked = True
                    Loggedin.CheckBox2.Checked = False
                End If
                My.Settings.show = True
            End If
            My.Settings.Save()
            Me.Close()
        Else
            If My.Settings.balloon = True Then
                Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                Loggedin.NotifyIcon1.BalloonTipTitle = "Wrong password!"
                Loggedin.NotifyIcon1.BalloonTipText = "Your show password is wrong."
                Loggedin.NotifyIcon1.ShowBalloonTip(0)
            Else
                MsgBox("Your show password is wrong", MsgBoxStyle.Information, "Wrong password")
            End If
        End If
    End Sub

    Private Sub showe_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If allowed = False Then
            If setInfo.CheckBox17.Checked = True Then
                setInfo.CheckBox16.Checked = True
                setInfo.CheckBox15.Checked = My.Settings.show
                setInfo.CheckBox16.Checked = False
            Else
                Loggedin.CheckBox2.Checked = True
            End If
        End If
        Loggedin.CheckBox3.Checked = False
        Loggedin.CheckBox4.Checked = False
        Loggedin.CheckBox5.Checked = False
        Loggedin.CheckBox6.Checked = False
        Loggedin.CheckBox8.Checked = False
        Loggedin.HelpToolStripMenuItem.Enabled = True
        Loggedin.Text = "Locky (" & My.Settings.username & ")"
    End Sub
End Class
