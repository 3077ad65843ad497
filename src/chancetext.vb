''' <summary>
''' Lets a user change the stored login password, hint and email, and generate a random string of
''' letters and digits. Load copies colors and the saved password, hint and email from My.Settings
''' into the controls. Button2, or closing the form while My.Settings.one is True, runs one chain of
''' checks; when every check passes, it writes the fields back to My.Settings and saves them.
''' CheckBox1 switches the form into a no-password mode: it fills both password boxes with
''' NOPASSWORD and persists My.Settings.nopass, and TextBox1's change handler can turn that mode on.
''' Messages go either to a balloon tip on Loggedin.NotifyIcon1 or to a message box, chosen by
''' My.Settings.balloon. My.Settings.top decides whether this form or Loggedin is kept on top.
''' </summary>
Public Class chancetext
    ''' <summary>
    ''' Builds iLength characters from 0-9, A-Z and a-z with RNGCryptoServiceProvider, drawing again
    ''' until each character falls in those ranges; a zero or negative length skips the loop and
    ''' returns an empty string.
    ''' </summary>
    Function Pwd(ByVal iLength As Integer) As String
        Dim strPassword As String = String.Empty
        Dim iCharCode As Integer
        Dim bValidChar As Boolean
        Dim rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
        ' Dim buffer(3) declares indices 0 to 3, so four bytes, exactly one UInt32 per draw.
        Dim buffer(3) As Byte

        For i As Integer = 1 To iLength
            Do
                rng.GetBytes(buffer)
                ' Dividing the UInt32 by 2^32 gives a value in [0,1); times 75 plus 48 lies in
                ' [48,123), so Int yields 48 to 122. For example, 2147483648 / 2^32 = 0.5, 75*0.5
                ' + 48 = 85.5, giving 85, which Chr turns into U.
                iCharCode = Int(75 * (BitConverter.ToUInt32(buffer, 0) / 4294967296.0) + 48)
                ' 62 of the 75 possible codes are digits or letters; the other 13 (58-64 and
                ' 91-96) leave bValidChar False and the Do loop draws again.
                Select Case iCharCode
                    Case 48 To 57, 65 To 90, 97 To 122
                        bValidChar = True
                    Case Else
                        bValidChar = False
                End Select
            Loop While bValidChar = False
            bValidChar = False
            strPassword = strPassword & Chr(iCharCode)
        Next
        rng.Dispose()
        Pwd = strPassword
    End Function

    ''' <summary>
    ''' Raised whenever the form is about to close, including through the Me.Close calls in this
    ''' class. While My.Settings.one is True it asks whether to save. Yes runs the same checks as
    ''' Button2_Click and cancels the close on any failure, No closes without saving, and Cancel
    ''' keeps the form open. A limit or message changed here needs the matching change in
    ''' Button2_Click.
    ''' </summary>
    Private Sub chancetext_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Every save in this class sets one to False, so after a save the prompt is skipped and
        ' the form closes directly.
        If My.Settings.one = True Then
            Dim answer As Integer
            answer = MsgBox("Do You Want To Save Changes?" & vbNewLine & " " & vbNewLine & "And Do You Want Next time to Login With Your Text Password!", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Did You Save?")
            If answer = MsgBoxResult.Yes Then
                ' Checks run in a fixed order and only the first failure is reported: mismatch
                ' with the confirmation box, password over 15 characters, hint over 20, empty
                ' email. An empty password is then handled apart from the normal save.
                If TextBox1.Text = TextBox5.Text Then
                    If TextBox1.TextLength > 15 Then
                        If My.Settings.balloon = True Then
                            Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                            Loggedin.NotifyIcon1.BalloonTipTitle = "Your password is to long!"
                            Loggedin.NotifyIcon1.BalloonTipText = "Your password cannot be longer than 15 characters."
                            Loggedin.NotifyIcon1.ShowBalloonTip(0)
                            ' Setting e.Cancel keeps the form open so the field can be corrected;
                            ' each failing check below does the same.
                            e.Cancel = True
                        Else
                            MsgBox("Your password cannot be longer than 15 characters", MsgBoxStyle.Information, "Your password is to long")
                            e.Cancel = True
                        End If

                    ElseIf TextBox4.TextLength > 20 Then
                        If My.Settings.balloon = True Then
                            Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                            Loggedin.NotifyIcon1.BalloonTipTitle = "Your hint is to long!"
                            Loggedin.NotifyIcon1.BalloonTipText = "Your password hint cannot be longer than 20 characters."
                            Loggedin.NotifyIcon1.ShowBalloonTip(0)
                            e.Cancel = True
                        Else
                            MsgBox("Your password hint cannot be longer than 20 characters", MsgBoxStyle.Information, "Your hint is to long")
                            e.Cancel = True
                        End If


                    ElseIf TextBox6.Text = "" Then
                        If My.Settings.balloon = True Then
                            Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                            Loggedin.NotifyIcon1.BalloonTipTitle = "Please Fill in your Email address!"
                            Loggedin.NotifyIcon1.BalloonTipText = "We need your email address to send you your Lost your password."
                            Loggedin.NotifyIcon1.ShowBalloonTip(0)
                            e.Cancel = True
                        Else
                            MsgBox("We need your email address to send you your Lost your password", MsgBoxStyle.Information, "Please Fill in your Email address!")
                            e.Cancel = True
                        End If

                    ElseIf TextBox1.Text.Length = 0 Then
                        ' An empty password is saved as no-password mode. If CheckBox1 was
                        ' unchecked, its CheckedChanged handler runs here and writes NOPASSWORD
                        ' into TextBox1, so the next assignment stores NOPASSWORD rather than an
                        ' empty string.
                        CheckBox1.Checked = True
                        My.Settings.pwd = TextBox1.Text
                        My.Settings.one = False
                        My.Settings.passhint = TextBox4.Text
                        My.Settings.Email = TextBox6.Text
                        ' Clearing lost stops the next Load from showing the lost-password warning
                        ' and unchecking CheckBox1.
                        My.Settings.lost = False
                        My.Settings.Save()
                        ' NOPASSWORD is the marker the CheckBox1 handler writes for no-password
                        ' mode; any other value is echoed back in the confirmation.
                        If TextBox1.Text = "NOPASSWORD" Then
                            If My.Settings.balloon = True Then
                                Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                                Loggedin.NotifyIcon1.BalloonTipTitle = "Saved!"
                                Loggedin.NotifyIcon1.BalloonTipText = "Next Time You Can Login Without Password."
                                Loggedin.NotifyIcon1.ShowBalloonTip(0)
                            Else
                                MsgBox("Changes Saved!" & vbNewLine & " " & vbNewLine & "Next Time You Can Login Without Password", MsgBoxStyle.Information, "Saved!")
                            End If
                            Me.Close()
                        Else
                            If My.Settings.balloon = True Then
                                Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                                Loggedin.NotifyIcon1.BalloonTipTitle = "Saved!"
                                Loggedin.NotifyIcon1.BalloonTipText = "Next Time You Can Login With: ( " & TextBox1.Text & " )"
                                Loggedin.NotifyIcon1.ShowBalloonTip(0)
                            Else
                                MsgBox("Changes Saved!" & vbNewLine & " " & vbNewLine & "Next Time You Can Login With: ( " & TextBox1.Text & " )", MsgBoxStyle.Information, "Saved!")
                            End If
                            Me.Close()
                        End If

                    Else
                        ' Normal save: the same settings as the empty-password branch, but
                        ' CheckBox1 is left as it is.
                        My.Settings.lost = False
                        My.Settings.pwd = TextBox1.Text
                        My.Settings.one = False
                        My.Settings.passhint = TextBox4.Text
                        My.Settings.Email = TextBox6.Text
                        My.Settings.Save()

                        If TextBox1.Text = "NOPASSWORD" Then
                            If My.Settings.balloon = True Then
                                Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                                Loggedin.NotifyIcon1.BalloonTipTitle = "Saved!"
                                Loggedin.NotifyIcon1.BalloonTipText = "Next Time You Can Login Without Password."
                                Loggedin.NotifyIcon1.ShowBalloonTip(0)
                            Else
                                MsgBox("Changes Saved!" & vbNewLine & " " & vbNewLine & "Next Time You Can Login Without Password", MsgBoxStyle.Information, "Saved!")
                            End If
                            Me.Close()
                        Else
                            If My.Settings.balloon = True Then
                                Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                                Loggedin.NotifyIcon1.BalloonTipTitle = "Saved!"
                                Loggedin.NotifyIcon1.BalloonTipText = "Next Time You Can Login With: ( " & TextBox1.Text & " )"
                                Loggedin.NotifyIcon1.ShowBalloonTip(0)
                            Else
                                MsgBox("Changes Saved!" & vbNewLine & " " & vbNewLine & "Next Time You Can Login With: ( " & TextBox1.Text & " )", MsgBoxStyle.Information, "Saved!")
                            End If
                            Me.Close()
                        End If

                    End If
                Else
                    ' On a mismatch nothing is written to My.Settings.
                    If My.Settings.balloon = True Then
                        Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                        Loggedin.NotifyIcon1.BalloonTipTitle = "Wrong Passwords!"
                        Loggedin.NotifyIcon1.BalloonTipText = "Your passwords are not the same!"
                        Loggedin.NotifyIcon1.ShowBalloonTip(0)
                        e.Cancel = True
                    Else
                        MsgBox("Your passwords are not the same!", MsgBoxStyle.Information, "Wrong Passwords")
                        e.Cancel = True
                    End If
                End If

            ElseIf answer = MsgBoxResult.Cancel Then
                ' Cancel keeps the form open and hands the topmost state back to Loggedin.
                e.Cancel = True
                If My.Settings.top = True Then
                    Me.TopMost = False
                    Loggedin.TopMost = True
                End If
            End If
        End If


        ' Runs on every path through the handler, including a skipped prompt or a cancelled close,
        ' and reverses the topmost swap made in Load.
        If My.Settings.top = True Then
            Me.TopMost = False
            Loggedin.TopMost = True
        End If
    End Sub


    ''' <summary>
    ''' Order matters here. CheckBox1 is set first, and its CheckedChanged handler fires only if the
    ''' value actually changes, filling or clearing both password boxes. Only after that are the
    ''' boxes overwritten with the stored password.
    ''' </summary>
    Private Sub chancetext_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        If My.Settings.nopass = True Then

            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If

        ' With top set, this form stays above Loggedin until it closes.
        If My.Settings.top = True Then
            Me.TopMost = True
            Loggedin.TopMost = False
        End If

        Me.BackColor = My.Settings.bgcolor
        TextBox3.BackColor = My.Settings.txtcolor
        TextBox2.BackColor = My.Settings.txtcolor
        TextBox5.BackColor = My.Settings.txtcolor
        TextBox4.BackColor = My.Settings.txtcolor
        TextBox6.BackColor = My.Settings.txtcolor
        TextBox1.BackColor = My.Settings.txtcolor
        Button1.BackColor = My.Settings.btncolor
        Button2.BackColor = My.Settings.btncolor
        ' TextBox5 is the confirmation box, so it starts equal to TextBox1 and an untouched form
        ' passes the mismatch check.
        TextBox1.Text = My.Settings.pwd
        TextBox5.Text = My.Settings.pwd
        TextBox4.Text = My.Settings.passhint
        TextBox6.Text = My.Settings.Email
        ' When lost is set, no-password mode is turned off. If CheckBox1 was checked, unchecking
        ' it fires CheckedChanged, which empties TextBox1 and TextBox5 and saves nopass as False,
        ' so a new password has to be typed.
        If My.Settings.lost = True Then
            My.Settings.nopass = False

            CheckBox1.Checked = False
            If My.Settings.balloon = True Then
                Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                Loggedin.NotifyIcon1.BalloonTipTitle = "Change Your Locky password!"
                Loggedin.NotifyIcon1.BalloonTipText = "You lost your old locky password" & vbNewLine & "You must change locky password and save all!"
                Loggedin.NotifyIcon1.ShowBalloonTip(0)
            Else
                MsgBox("You lost your old locky password" & vbNewLine & "You must change locky password and save all!", MsgBoxStyle.Information, "Change password!")
            End If
            ' TopMost is cleared after the warning whatever My.Settings.top says.
            Me.TopMost = False
        End If


    End Sub

    ''' <summary>
    ''' Puts a random string in TextBox2 whose length is the number typed in TextBox3. Comparing the
    ''' Text with 15 converts it to a number, so non-numeric input throws and the Catch resets
    ''' TextBox3 to 5 without generating anything. Values above 15 are clamped to 15, and 0 or less
    ''' gives an empty result because Pwd's loop never runs.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If TextBox3.Text > 15 Then
                TextBox3.Text = "15"
            End If
            TextBox2.Text = Pwd(TextBox3.Text)
        Catch ex As Exception
            TextBox3.Text = "5"
        End Try

    End Sub

    Private Sub TextBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.Click
        ' Selects the whole generated string on click so it can be copied in one step.
        TextBox2.SelectAll()
    End Sub

    ''' <summary>
    ''' Same checks and saves as the Yes branch of FormClosing, but a failure only shows a warning
    ''' and the form stays open. After a save, Me.Close raises FormClosing again; My.Settings.one is
    ''' already False by then, so no second prompt appears.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click


        If TextBox1.Text = TextBox5.Text Then

            If TextBox1.TextLength > 15 Then
                If My.Settings.balloon = True Then
                    Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                    Loggedin.NotifyIcon1.BalloonTipTitle = "Your password is to long!"
                    Loggedin.NotifyIcon1.BalloonTipText = "Your password cannot be longer than 15 characters."
                    Loggedin.NotifyIcon1.ShowBalloonTip(0)
                Else
                    MsgBox("Your password cannot be longer than 15 characters", MsgBoxStyle.Information, "Your password is to long")

                End If

            ElseIf TextBox4.TextLength > 20 Then
                If My.Settings.balloon = True Then
                    Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                    Loggedin.NotifyIcon1.BalloonTipTitle = "Your hint is to long!"
                    Loggedin.NotifyIcon1.BalloonTipText = "Your password hint cannot be longer than 20 characters."
                    Loggedin.NotifyIcon1.ShowBalloonTip(0)
                Else
                    MsgBox("Your password hint cannot be longer than 20 characters", MsgBoxStyle.Information, "Your hint is to long")

                End If

            ElseIf TextBox6.Text = "" Then
                If My.Settings.balloon = True Then
                    Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                    Loggedin.NotifyIcon1.BalloonTipTitle = "Please Fill in your Email address!"
                    Loggedin.NotifyIcon1.BalloonTipText = "We need your email address to send you your Lost your password."
                    Loggedin.NotifyIcon1.ShowBalloonTip(0)
                Else
                    MsgBox("We need your email address to send you your Lost your password", MsgBoxStyle.Information, "Please Fill in your Email address!")

                End If

            ElseIf TextBox1.Text.Length = 0 Then
                ' As on closing, checking the box here may rewrite TextBox1 to NOPASSWORD before
                ' it is stored.
                CheckBox1.Checked = True
                My.Settings.pwd = TextBox1.Text
                My.Settings.one = False
                My.Settings.passhint = TextBox4.Text
                My.Settings.Email = TextBox6.Text
                My.Settings.lost = False
                My.Settings.Save()
                If TextBox1.Text = "NOPASSWORD" Then
                    If My.Settings.balloon = True Then
                        Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                        Loggedin.NotifyIcon1.BalloonTipTitle = "Saved!"
                        Loggedin.NotifyIcon1.BalloonTipText = "Next Time You Can Login Without Password."
                        Loggedin.NotifyIcon1.ShowBalloonTip(0)
                    Else
                        MsgBox("Changes Saved!" & vbNewLine & " " & vbNewLine & "Next Time You Can Login Without Password", MsgBoxStyle.Information, "Saved!")
                    End If
                    Me.Close()
                Else
                    If My.Settings.balloon = True Then
                        Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                        Loggedin.NotifyIcon1.BalloonTipTitle = "Saved!"
                        Loggedin.NotifyIcon1.BalloonTipText = "Next Time You Can Login With: ( " & TextBox1.Text & " )"
                        Loggedin.NotifyIcon1.ShowBalloonTip(0)
                    Else
                        MsgBox("Changes Saved!" & vbNewLine & " " & vbNewLine & "Next Time You Can Login With: ( " & TextBox1.Text & " )", MsgBoxStyle.Information, "Saved!")
                    End If
                    Me.Close()
                End If

            Else
                ' Normal save path; CheckBox1 keeps its current state.
                My.Settings.lost = False
                My.Settings.pwd = TextBox1.Text
                My.Settings.one = False
                My.Settings.passhint = TextBox4.Text
                My.Settings.Email = TextBox6.Text
                My.Settings.Save()
                If TextBox1.Text = "NOPASSWORD" Then
                    If My.Settings.balloon = True Then
                        Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                        Loggedin.NotifyIcon1.BalloonTipTitle = "Saved!"
                        Loggedin.NotifyIcon1.BalloonTipText = "Next Time You Can Login Without Password."
                        Loggedin.NotifyIcon1.ShowBalloonTip(0)
                    Else
                        MsgBox("Changes Saved!" & vbNewLine & " " & vbNewLine & "Next Time You Can Login Without Password", MsgBoxStyle.Information, "Saved!")
                    End If
                    Me.Close()
                Else
                    If My.Settings.balloon = True Then
                        Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                        Loggedin.NotifyIcon1.BalloonTipTitle = "Saved!"
                        Loggedin.NotifyIcon1.BalloonTipText = "Next Time You Can Login With: ( " & TextBox1.Text & " )"
                        Loggedin.NotifyIcon1.ShowBalloonTip(0)
                    Else
                        MsgBox("Changes Saved!" & vbNewLine & " " & vbNewLine & "Next Time You Can Login With: ( " & TextBox1.Text & " )", MsgBoxStyle.Information, "Saved!")
                    End If
                    Me.Close()
                End If
            End If
        Else
            ' Nothing is saved and the form stays open, so the boxes can be corrected.
            If My.Settings.balloon = True Then
                Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                Loggedin.NotifyIcon1.BalloonTipTitle = "Wrong Passwords!"
                Loggedin.NotifyIcon1.BalloonTipText = "Your passwords are not the same!"
                Loggedin.NotifyIcon1.ShowBalloonTip(0)
            Else
                MsgBox("Your passwords are not the same!", MsgBoxStyle.Information, "Wrong Passwords")
            End If
        End If
    End Sub

    ''' <summary>
    ''' A password containing a space is rejected by wiping both password boxes. That assignment
    ''' raises TextChanged again, and the second pass finds no space.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text.Contains(" ") Then
            If My.Settings.balloon = True Then
                Loggedin.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
                Loggedin.NotifyIcon1.BalloonTipTitle = "No Spaces allowed!"
                Loggedin.NotifyIcon1.BalloonTipText = "You can`t use a space in your password!"
                Loggedin.NotifyIcon1.ShowBalloonTip(0)
            Else
                MsgBox("You can`t use a space in your password", MsgBoxStyle.Information, "No Spaces allowed")
            End If
            TextBox1.Text = ""
            TextBox5.Text = ""
        End If
        ' Typing NOPASSWORD turns on no-password mode. Checking the box fires CheckedChanged,
        ' which writes NOPASSWORD into TextBox1 again; any re-entry here finds the box already
        ' checked, so no further CheckedChanged follows.
        If TextBox1.Text = "NOPASSWORD" Then
            CheckBox1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Persists nopass at once on each toggle, apart from the save checks. Checked disables the
    ''' password, confirmation and hint boxes and fills both password boxes with the NOPASSWORD
    ''' marker the save paths test for. Unchecked re-enables them and clears both password boxes,
    ''' but leaves the hint text as it is.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            My.Settings.nopass = True
            My.Settings.Save()
            TextBox1.Enabled = False
            TextBox5.Enabled = False
            TextBox4.Enabled = False
            TextBox1.Text = "NOPASSWORD"
            TextBox5.Text = "NOPASSWORD"
        Else
            My.Settings.nopass = False
            My.Settings.Save()
            TextBox1.Enabled = True
            TextBox5.Enabled = True
            TextBox4.Enabled = True
            TextBox1.Text = ""
            TextBox5.Text = ""
        End If
    End Sub


End Class
