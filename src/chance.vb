Public Class chance

    ''' <summary>
    ''' Keeps the advanced password when both boxes hold the same, non-empty text. It has none of the
    ''' text password's limits. one = True makes the next start ask for it in lock1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Not TextBox1.Text = "" Then
            If TextBox1.Text = TextBox2.Text Then
                My.Settings.advpwd = TextBox1.Text
                My.Settings.one = True
                My.Settings.lost = False
                My.Settings.Save()
                If My.Settings.balloon = True Then
                    Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    Loggedin.NotifyIcon1.BalloonTipTitle = "Saved!"
                    Loggedin.NotifyIcon1.BalloonTipText = "Next time you login with your advanced password."
                    Loggedin.NotifyIcon1.ShowBalloonTip(0)
                Else
                    MsgBox("Changes Saved!" & vbNewLine & " " & vbNewLine & "Next time you login with your advanced password", MsgBoxStyle.Information, "Saved!")
                End If
                Me.Close()
            Else
                If My.Settings.balloon = True Then
                    Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                    Loggedin.NotifyIcon1.BalloonTipTitle = "Wrong Passwords!"
                    Loggedin.NotifyIcon1.BalloonTipText = "Your passwords are not the same!"
                    Loggedin.NotifyIcon1.ShowBalloonTip(0)
                Else
                    MsgBox("Your passwords are not the same!", MsgBoxStyle.Information, "Wrong Passwords")
                End If
            End If
        Else
            If My.Settings.balloon = True Then
                Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                Loggedin.NotifyIcon1.BalloonTipTitle = "Empty passwords!"
                Loggedin.NotifyIcon1.BalloonTipText = "Your password is empty!"
                Loggedin.NotifyIcon1.ShowBalloonTip(0)
            Else
                MsgBox("Your password is empty!", MsgBoxStyle.Information, "Empty!")
            End If
        End If
    End Sub

    Private Sub chance_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If My.Settings.top = True Then
            Me.TopMost = False
            Loggedin.TopMost = True
        End If
    End Sub

    Private Sub chance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.top = True Then
            Me.TopMost = True
            Loggedin.TopMost = False
        End If
        Me.BackColor = My.Settings.bgcolor
        TextBox1.BackColor = My.Settings.txtcolor
        TextBox2.BackColor = My.Settings.txtcolor
        Button1.BackColor = My.Settings.btncolor
    End Sub
End Class
