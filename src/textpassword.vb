Public Class textpassword

    Private Sub textpassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "Locky (" & My.Settings.username & ")"
        Me.BackColor = My.Settings.bgcolor
        TextBox1.BackColor = My.Settings.txtcolor
        Button1.BackColor = My.Settings.btncolor
    End Sub

    ''' <summary>
    ''' Without a password Locky goes straight on. This form stays open, hidden; Locky ends when all
    ''' its forms have closed, and closing Loggedin closes this one.
    ''' </summary>
    Private Sub textpassword_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If My.Settings.nopass = True Then
            Loggedin.Show()
            Me.Hide()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = My.Settings.pwd Then
            TextBox1.Text = ""
            Loggedin.Show()
            Me.Hide()
        Else
            Label2.Text = "Password hint: " & My.Settings.passhint
            Label2.Visible = True
            If My.Settings.balloon = True Then
                Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                Loggedin.NotifyIcon1.BalloonTipTitle = "Wrong password!"
                Loggedin.NotifyIcon1.BalloonTipText = "Your Locky password is wrong."
                Loggedin.NotifyIcon1.ShowBalloonTip(0)
            Else
                MsgBox("Your Locky password is wrong", MsgBoxStyle.Information, "Wrong password")
            End If
        End If
    End Sub
End Class
