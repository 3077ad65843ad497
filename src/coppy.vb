''' <summary>
''' Pastes the clipboard text into TextBox1 on load, then either announces it through the Loggedin
''' form's tray balloon and closes at once when the balloon setting is on, or shows itself in the
''' saved colours and closes on the first timer tick. With the "top" setting on, it takes topmost
''' from Loggedin while open and hands it back when closing.
''' </summary>
Public Class coppy

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub coppy_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If My.Settings.top = True Then
            Me.TopMost = False
            My.Forms.Loggedin.TopMost = True
        End If
    End Sub
    Private Sub coppy_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        TextBox1.Paste()
        ' With CheckBox2 checked the balloon shows a single space as its text instead of the
        ' pasted text.
        If My.Forms.Loggedin.CheckBox2.Checked = True Then
            If My.Settings.balloon = True Then
                My.Forms.Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                My.Forms.Loggedin.NotifyIcon1.BalloonTipTitle = "Copied to clipboard"
                My.Forms.Loggedin.NotifyIcon1.BalloonTipText = " "
                My.Forms.Loggedin.NotifyIcon1.ShowBalloonTip(0)

                ' Exit Sub stops the colours and timer below from being applied to a form that is
                ' already closing.
                Me.Close()
                Exit Sub
            End If
        Else
            If My.Settings.balloon = True Then
                My.Forms.Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                My.Forms.Loggedin.NotifyIcon1.BalloonTipTitle = "Copied to clipboard"
                My.Forms.Loggedin.NotifyIcon1.BalloonTipText = TextBox1.Text
                My.Forms.Loggedin.NotifyIcon1.ShowBalloonTip(0)
                Me.Close()
                Exit Sub
            End If
        End If
        Me.BackColor = My.Settings.bgcolor
        TextBox1.BackColor = My.Settings.txtcolor
        TextBox2.BackColor = My.Settings.txtcolor
        Button1.BackColor = My.Settings.btncolor
        Timer1.Start()
        If My.Settings.top = True Then
            Me.TopMost = True
            My.Forms.Loggedin.TopMost = False
        End If
    End Sub
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Label2 doubles as the tick counter: its text is converted to a number, so the first tick
        ' takes "0" to 1 and closes the form, and the reset readies it for the next opening.
        Label2.Text += 1
        If Label2.Text = 1 Then
            Me.Close()
            Timer1.Stop()
            Label2.Text = 0
        End If
    End Sub
End Class
