' Stand-in for Microsoft.WindowsAPICodePack.Taskbar (the Windows taskbar, a host not present
' here): TaskbarManager keeps the progress state and value and the thumbnail buttons it is given.
' The taskbar would raise a button's Click; PerformClick does the same.
Namespace Microsoft.WindowsAPICodePack.Taskbar

    ''' <summary>
    ''' Only three states exist here, while the Code Pack's enum also has Error and Paused, so code
    ''' built against this one cannot name those two.
    ''' </summary>
    Public Enum TaskbarProgressBarState
        NoProgress
        Indeterminate
        Normal
    End Enum

    Public Class TaskbarManager
        Private Shared ReadOnly TheInstance As New TaskbarManager()

        Public Shared ReadOnly Property Instance As TaskbarManager
            Get
                Return TheInstance
            End Get
        End Property

        Public ReadOnly Property ThumbnailToolBars As New ThumbnailToolBarManager()
        Public ReadOnly Property ProgressState As TaskbarProgressBarState
        Public ReadOnly Property ProgressValue As Integer
        Public ReadOnly Property ProgressMaximum As Integer

        Public Sub SetProgressState(state As TaskbarProgressBarState)
            _ProgressState = state
        End Sub

        Public Sub SetProgressValue(currentValue As Integer, maximumValue As Integer)
            _ProgressValue = currentValue
            _ProgressMaximum = maximumValue
        End Sub
    End Class

    Public Class ThumbnailToolBarManager
        ' The buttons added for each window handle.
        Public ReadOnly Property Buttons As New Dictionary(Of IntPtr, List(Of ThumbnailToolBarButton))

        Public Sub AddButtons(windowHandle As IntPtr, ParamArray buttons As ThumbnailToolBarButton())
            If Not Me.Buttons.ContainsKey(windowHandle) Then Me.Buttons(windowHandle) = New List(Of ThumbnailToolBarButton)
            Me.Buttons(windowHandle).AddRange(buttons)
        End Sub
    End Class

    Public Class ThumbnailToolBarButton
        Public Sub New(icon As Icon, tooltip As String)
            Me.Icon = icon
            Me.Tooltip = tooltip
        End Sub

        Public Property Icon As Icon
        Public Property Tooltip As String

        Public Event Click As EventHandler(Of ThumbnailButtonClickedEventArgs)

        Public Sub PerformClick()
            RaiseEvent Click(Me, New ThumbnailButtonClickedEventArgs(Me))
        End Sub
    End Class

    Public Class ThumbnailButtonClickedEventArgs
        Inherits EventArgs

        Public Sub New(button As ThumbnailToolBarButton)
            ThumbnailButton = button
        End Sub

        Public ReadOnly Property ThumbnailButton As ThumbnailToolBarButton
    End Class

End Namespace
