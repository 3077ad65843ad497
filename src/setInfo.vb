' Settings dialog that, on opening, copies stored My.Settings values into its check boxes, text
' boxes and colour panels. While it is open it disables the Loggedin form, and disables the
' CheckBox2 on both Loggedin and Addpass. FormClosing turns those back on. My.Settings.show
' chooses between two layouts. When show is set, most groups and buttons are disabled, the folder
' text is masked and the stored show text is passed through showe and then cleared. Otherwise
' those controls are enabled and two more options are loaded. CheckBox17 stays checked from load
' until closing, and CheckBox16 is checked only while Load runs.
Imports Microsoft.WindowsAPICodePack.Taskbar

Partial Public Class setInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Control fields declared WithEvents so Handles clauses in this class can bind to their
    ''' events.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Taskbar thumbnail toolbar buttons from the Windows API Code Pack, declared Public WithEvents
    ''' so outside code can reach them and their events can be bound with Handles clauses.
    ''' </summary>
    Public WithEvents knop1 As Microsoft.WindowsAPICodePack.Taskbar.ThumbnailToolbarButton
    Public WithEvents knop2 As Microsoft.WindowsAPICodePack.Taskbar.ThumbnailToolbarButton
    Public WithEvents knop3 As Microsoft.WindowsAPICodePack.Taskbar.ThumbnailToolbarButton
    Public WithEvents knop4 As Microsoft.WindowsAPICodePack.Taskbar.ThumbnailToolbarButton
    Public WithEvents knop5 As Microsoft.WindowsAPICodePack.Taskbar.ThumbnailToolbarButton

    ''' <summary>
    ''' Undoes the locks set in Load and clears CheckBox17, which Load checked. Without this,
    ''' Loggedin and both CheckBox2 controls would stay disabled after the dialog closes.
    ''' </summary>
    Private Sub setInfo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CheckBox17.Checked = False
        Loggedin.CheckBox2.Enabled = True
        Loggedin.Enabled = True
        Addpass.CheckBox2.Enabled = True

    End Sub

    ''' <summary>
    ''' Rebuilds the whole view from My.Settings each time the form loads. Nothing in this method
    ''' writes settings back.
    ''' </summary>
    Private Sub setInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CheckBox16 is True only while this method runs and is reset on its last line, marking
        ' the phase in which settings are copied into controls.
        CheckBox16.Checked = True
        CheckBox17.Checked = True

        ' These stay disabled until FormClosing re-enables them, so the other forms can't be used
        ' while this dialog is open.
        Loggedin.Enabled = False
        Loggedin.CheckBox2.Enabled = False
        Addpass.CheckBox2.Enabled = False
        ' The label shows the stored backup value after a fixed prefix, and TextBox8 gets the
        ' stored plek value.
        Label13.Text = "Last Backup: " & My.Settings.backup
        TextBox8.Text = My.Settings.plek
        If My.Settings.autoback = True Then
            CheckBox19.Checked = True
        Else
            CheckBox19.Checked = False
        End If

        If My.Settings.balloon = True Then
            CheckBox20.Checked = True
        Else
            CheckBox20.Checked = False
        End If


        ' Example: with show True, CheckBox15 is checked and groups 4, 6, 7, 8 and 9 are disabled.
        ' With show False, CheckBox15 is unchecked and also disabled, so it can't be switched on
        ' from here.
        If My.Settings.show = True Then
            CheckBox15.Checked = True
            Button14.Enabled = False
            TextBox1.Enabled = False
            TextBox7.Enabled = False
            CheckBox4.Checked = False
            CheckBox4.Enabled = False
            CheckBox8.Checked = False
            CheckBox8.Enabled = False
            ' This False holds only when resave is False, because CheckBox3 is set again from
            ' My.Settings.resave further down.
            CheckBox3.Checked = False
            GroupBox8.Enabled = False
            GroupBox7.Enabled = False
            GroupBox6.Enabled = False
            GroupBox4.Enabled = False
            GroupBox9.Enabled = False
            ' Masks the folder text so it can't be read in the locked layout.
            TextBox8.PasswordChar = "Ѻ"
            Button9.Enabled = False
            PictureBox3.Image = My.Resources.Resources.menupass
            ' The stored show text is put into showe's TextBox1 and a click on showe.Button1 is
            ' raised from code. The box is then emptied so the text doesn't stay there.
            showe.TextBox1.Text = My.Settings.showtxt
            showe.Button1.PerformClick()
            showe.TextBox1.Text = ""
        Else
            CheckBox15.Checked = False
            CheckBox15.Enabled = False
            ' CheckBox4 and CheckBox8 are enabled before m4 and m7 are applied. In the locked
            ' layout they stay unchecked, whatever m4 and m7 hold.
            CheckBox4.Enabled = True
            CheckBox8.Enabled = True
            GroupBox8.Enabled = True
            GroupBox4.Enabled = True
            GroupBox9.Enabled = True
            TextBox8.PasswordChar = ""
            GroupBox7.Enabled = True
            GroupBox6.Enabled = True
            Button9.Enabled = True
            PictureBox3.Image = My.Resources.Resources.menu

            If My.Settings.m4 = True Then
                CheckBox4.Checked = True
            Else
                CheckBox4.Checked = False
            End If

            If My.Settings.m7 = True Then
                CheckBox8.Checked = True
            Else
                CheckBox8.Checked = False
            End If
            Button14.Enabled = True
            TextBox1.Enabled = True
            TextBox7.Enabled = True
        End If

        ' From here on the settings are applied in both layouts. Each check box mirrors its
        ' Boolean setting.
        If My.Settings.win7 = True Then
            CheckBox18.Checked = True
        Else
            CheckBox18.Checked = False
        End If

        If My.Settings.top = True Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If

        If My.Settings.question = True Then
            CheckBox2.Checked = True

        Else
            CheckBox2.Checked = False
        End If
        If My.Settings.resave = True Then
            CheckBox3.Checked = True
        Else
            CheckBox3.Checked = False

        End If
        If My.Settings.m1 = True Then
            CheckBox7.Checked = True

        Else
            CheckBox7.Checked = False
        End If
        If My.Settings.m2 = True Then
            CheckBox6.Checked = True

        Else
            CheckBox6.Checked = False
        End If
        If My.Settings.m3 = True Then
            CheckBox5.Checked = True

        Else
            CheckBox5.Checked = False
        End If
        If My.Settings.m5 = True Then
            CheckBox11.Checked = True

        Else
            CheckBox11.Checked = False
        End If
        If My.Settings.m6 = True Then
            CheckBox10.Checked = True

        Else
            CheckBox10.Checked = False
        End If
        If My.Settings.m8 = True Then
            CheckBox9.Checked = True

        Else
            CheckBox9.Checked = False
        End If
        If My.Settings.m9 = True Then
            CheckBox14.Checked = True

        Else
            CheckBox14.Checked = False
        End If
        If My.Settings.m10 = True Then
            CheckBox12.Checked = True

        Else
            CheckBox12.Checked = False
        End If
        If My.Settings.m11 = True Then
            CheckBox13.Checked = True

        Else
            CheckBox13.Checked = False
        End If
        ' Text fields are filled in both layouts. In the locked layout, TextBox1 and TextBox7
        ' still receive showtxt but stay disabled.
        TextBox4.Text = My.Settings.Email
        TextBox2.Text = My.Settings.Email
        TextBox1.Text = My.Settings.showtxt
        TextBox7.Text = My.Settings.showtxt
        TextBox3.Text = My.Settings.username
        TextBox6.Text = My.Settings.stname
        TextBox5.Text = My.Settings.stpass


        Regeltxt.Text = My.Settings.Regel


        ' Loads a fixed site into the embedded browser on every load.
        WebBrowser1.Navigate("http://www.vendor-site.example/")


        ' The panels display the stored text, button and background colours as their back colours.
        txtcolorpanel.BackColor = My.Settings.txtcolor
        btncolorpanel.BackColor = My.Settings.btncolor
        bgcolorpanel.BackColor = My.Settings.bgcolor

        ' Ends the loading phase started by checking CheckBox16 at the top of this method.
        CheckBox16.Checked = False

    End Sub
End Class
