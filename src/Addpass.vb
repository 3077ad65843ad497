Public Class Addpass

    ''' <summary>
    ''' A new entry goes to the end of the four lists, with the separator line in ListBox4; a change
    ''' puts the fields in place of the selected row. The lists are kept until the user saves.
    ''' </summary>
    Private Sub add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles add.Click
        If add.Text = "Change password" Then
            Dim index As Integer = Loggedin.ListBox2.SelectedIndex
            If index >= 0 Then
                Loggedin.ListBox2.Items(index) = TextBox2.Text
                Loggedin.ListBox1.Items(index) = TextBox1.Text
                Loggedin.ListBox3.Items(index) = TextBox3.Text
                Loggedin.TextBox2.Text = TextBox2.Text
                Loggedin.TextBox1.Text = TextBox1.Text
                Loggedin.TextBox3.Text = TextBox3.Text
            End If
        Else
            Loggedin.ListBox2.Items.Add(TextBox2.Text)
            Loggedin.ListBox1.Items.Add(TextBox1.Text)
            Loggedin.ListBox3.Items.Add(TextBox3.Text)
            Loggedin.ListBox4.Items.Add(My.Settings.Regel)
        End If
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TextBox1.Text = My.Settings.stname
        TextBox3.Text = My.Settings.stpass
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            TextBox3.PasswordChar = "Ѻ"
        Else
            TextBox3.PasswordChar = ""
        End If
    End Sub

    Private Sub Addpass_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Loggedin.add.Enabled = True
        Loggedin.Button3.Enabled = True
        Loggedin.Text = "Locky (" & My.Settings.username & ")"
        If My.Settings.top = True Then
            Me.TopMost = False
            Loggedin.TopMost = True
        End If
    End Sub

    Private Sub Addpass_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = My.Settings.bgcolor
        TextBox1.BackColor = My.Settings.txtcolor
        TextBox2.BackColor = My.Settings.txtcolor
        TextBox3.BackColor = My.Settings.txtcolor
        add.BackColor = My.Settings.btncolor
        Button1.BackColor = My.Settings.btncolor
        If My.Settings.top = True Then
            Me.TopMost = True
            Loggedin.TopMost = False
        End If
    End Sub
End Class
