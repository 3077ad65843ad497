Imports System.IO
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Loggedin
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls and WithEvents fields are Nothing until InitializeComponent returns, so any setup
    ''' that touches them must come after this call.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws, so the
        ' window handle is still released.
        Try
            ' disposing is False when the finalizer calls this. Then only the base class runs,
            ' because managed objects may already be finalized.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Taskbar"
    ''' <summary>
    ''' Field initializers run before the constructor body, so these buttons exist, with their
    ''' resource icons loaded, before InitializeComponent. The second argument is the tooltip shown
    ''' on the taskbar thumbnail. Windows allows at most seven thumbnail buttons per window.
    ''' </summary>
    Public WithEvents knop1 As New Microsoft.WindowsAPICodePack.Taskbar.ThumbnailToolbarButton(My.Resources.copypass, "Copy and Paste Selected")
    Public WithEvents knop2 As New Microsoft.WindowsAPICodePack.Taskbar.ThumbnailToolbarButton(My.Resources.adduser, "Add New Password")
    Public WithEvents knop3 As New Microsoft.WindowsAPICodePack.Taskbar.ThumbnailToolbarButton(My.Resources.saveuser, "Save")
    Public WithEvents knop4 As New Microsoft.WindowsAPICodePack.Taskbar.ThumbnailToolbarButton(My.Resources.web, "Open Selected Website")
    Public WithEvents knop5 As New Microsoft.WindowsAPICodePack.Taskbar.ThumbnailToolbarButton(My.Resources.hide, "Hide Locky")

#End Region

    Dim count As Integer = 0

#Region "flash window"
    ''' <summary>
    ''' DllImport maps the name blinken to the Win32 FlashWindow function. The empty body never
    ''' runs, because calls go straight to the native code. A nonzero binvert flips the caption and
    ''' taskbar button once, and zero restores them.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="FlashWindow")>
    Public Shared Function blinken(ByVal hwnd As Int32, ByVal binvert As Int32) As Int32

    End Function
#End Region
#Region "Form disposed"
    Dim w As StreamWriter
    Dim o As StreamReader


#End Region

#Region "Keydetecter"

    ''' <summary>
    ''' Alias binds key to GetAsyncKeyState, which reads the key's state at the moment of the call,
    ''' whichever window has focus. Polling it from a timer only sees presses that are still held or
    ''' were recorded since the last call.
    ''' </summary>
    Private Declare Function key Lib "User32" Alias "GetAsyncKeyState" (ByVal vKey As System.Windows.Forms.Keys) As System.Windows.Forms.Keys
#End Region

End Class
