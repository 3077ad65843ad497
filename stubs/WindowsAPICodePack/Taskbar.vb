' Stand-in for the Windows API Code Pack's taskbar part, which is not served here: the Windows 7
' taskbar it drives does not exist on this system. It holds only the members Locky calls, and
' they show nothing.

Namespace Microsoft.WindowsAPICodePack.Taskbar

    Public Enum TaskbarProgressBarState
        NoProgress
        Indeterminate
    End Enum

    Public Class ThumbnailButtonClickedEventArgs
        Inherits EventArgs
    End Class

    Public Class ThumbnailToolbarButton
        Public Sub New(icon As Icon, tooltip As String)
        End Sub

        Public Property Visible As Boolean = True
        Public Event Click As EventHandler(Of ThumbnailButtonClickedEventArgs)
    End Class

    Public Class ThumbnailToolbarManager
        Public Sub AddButtons(windowHandle As IntPtr, ParamArray buttons As ThumbnailToolbarButton())
        End Sub
    End Class

    Public Class TaskbarManager
        Public Shared ReadOnly Property Instance As New TaskbarManager
        Public ReadOnly Property ThumbnailToolbars As New ThumbnailToolbarManager

        Public Sub SetProgressState(state As TaskbarProgressBarState)
        End Sub
    End Class

End Namespace
