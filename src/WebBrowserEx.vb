' The old window's browser control: a WebBrowser with the events
' NewWindow2 and NavigateError and the properties Application and RegisterAsBrowser of the IE
' control. Mono has no IE engine: NewWindow2 is raised from the WebBrowser's NewWindow event, and
' NavigateError, which a plain WebBrowser cannot detect, is declared but not raised.
Namespace Priletix.Controls

    Public Class WebBrowserEx
        Inherits System.Windows.Forms.WebBrowser

        Public Event NewWindow2(ByVal sender As Object, ByVal e As WebBrowserNewWindow2EventArgs)
        Public Event NavigateError(ByVal sender As Object, ByVal e As WebBrowserNavigateErrorEventArgs)

        ' Registers the control as a target for windows the engine opens.
        Public Property RegisterAsBrowser As Boolean

        ' The control's automation object, handed back through ppDisp as a new window's target.
        Public ReadOnly Property Application As Object
            Get
                Return Me.ActiveXInstance
            End Get
        End Property

        Protected Overrides Sub OnNewWindow(ByVal e As System.ComponentModel.CancelEventArgs)
            MyBase.OnNewWindow(e)
            RaiseEvent NewWindow2(Me, New WebBrowserNewWindow2EventArgs)
        End Sub

    End Class

    Public Class WebBrowserNewWindow2EventArgs
        Inherits EventArgs

        Public Property ppDisp As Object
    End Class

    Public Class WebBrowserNavigateErrorEventArgs
        Inherits EventArgs
    End Class

End Namespace
