Public Class lock1

    Private Sub lock1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "Locky (" & My.Settings.username & ")"
        Me.BackColor = My.Settings.bgcolor
        TextBox1.BackColor = My.Settings.txtcolor
        Button1.BackColor = My.Settings.btncolor
    End Sub

    ''' <summary>
    ''' The login while My.Settings.one is True: only the advanced password opens Loggedin. This form
    ''' stays open, hidden; Locky ends when all its forms have closed, and closing Loggedin closes this one.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text <> "" And TextBox1.Text = My.Settings.advpwd Then
            TextBox1.Text = ""
            Loggedin.Show()
            Me.Hide()
        Else
            If My.Settings.balloon = True Then
                Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                Loggedin.NotifyIcon1.BalloonTipTitle = "Wrong password!"
                Loggedin.NotifyIcon1.BalloonTipText = "Your advanced password is wrong."
                Loggedin.NotifyIcon1.ShowBalloonTip(0)
            Else
                MsgBox("Your advanced password is wrong", MsgBoxStyle.Information, "Wrong password")
            End If
        End If
    End Sub
End Class
