' Stand-in for Awesomium.Windows.Forms (the web renderer's Windows Forms control, not available
' here): WebControl shows the page's text, tags stripped, in a read-only text box. Setting Source
' fetches the document off the UI thread and raises the events later on the UI thread, in load
' order: LoadingFrame, AddressChanged, TitleChanged, DocumentReady, LoadingFrameComplete
' (LoadingFrameFailed on an error). Links in the text are followed on click. No script engine.
Imports System.ComponentModel
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Awesomium.Core

Namespace Awesomium.Windows.Forms

    Public Class WebControl
        Inherits Control

        Private WithEvents View As New PageBox
        Private Context As SynchronizationContext
        Private LoadId As Integer
        Private PageUrl As Uri
        Private PendingUrl As Uri
        Private ShownHtml As String
        Private Page As New PageText
        Private CertIssuer As String = ""
        Private ReadOnly History As New List(Of Uri)
        Private HistoryIndex As Integer = -1
        Private HoveredLink As PageLink
        Private LastSelectionStart As Integer
        Private LastSelectionLength As Integer
        Private ZoomLevel As Integer = 100

        Public Event LoadingFrame(sender As Object, e As LoadingFrameEventArgs)
        Public Event AddressChanged(sender As Object, e As UrlEventArgs)
        Public Event TitleChanged(sender As Object, e As TitleChangedEventArgs)
        Public Event DocumentReady(sender As Object, e As UrlEventArgs)
        Public Event LoadingFrameComplete(sender As Object, e As FrameEventArgs)
        Public Event LoadingFrameFailed(sender As Object, e As LoadingFrameFailedEventArgs)
        Public Event TargetURLChanged(sender As Object, e As UrlEventArgs)
        Public Event ShowContextMenu(sender As Object, e As ContextMenuEventArgs)
        Public Event ShowCreatedWebView(sender As Object, e As ShowCreatedWebViewEventArgs)
        Public Event WindowClose(sender As Object, e As WindowCloseEventArgs)
        Public Event CertificateError(sender As Object, e As CertificateErrorEventArgs)
        ''' <summary>
        ''' In this stub ConsoleMessage, Crashed, WindowClose, SelectLocalFiles and PrintFailed's
        ''' siblings aside, the first four are never raised, because no script or renderer process
        ''' runs; in Awesomium they come from the page's console output, a renderer crash, a script
        ''' closing the window and file inputs.
        ''' </summary>
        Public Event ConsoleMessage(sender As Object, e As ConsoleMessageEventArgs)
        Public Event Crashed(sender As Object, e As CrashedEventArgs)
        Public Event LoginRequest(sender As Object, e As LoginRequestEventArgs)
        Public Event SelectLocalFiles(sender As Object, e As FileDialogEventArgs)
        Public Event SelectionChanged(sender As Object, e As WebSelectionEventArgs)
        Public Event ShowPageInfo(sender As Object, e As PageInfoEventArgs)
        Public Event DownloadBegin(sender As Object, e As DownloadBeginEventArgs)
        Public Event Printing(sender As Object, e As PrintOperationEventArgs)
        Public Event PrintComplete(sender As Object, e As PrintCompleteEventArgs)
        Public Event PrintFailed(sender As Object, e As PrintOperationEventArgs)

        Public Sub New()
            View.ReadOnly = True
            View.Multiline = True
            View.WordWrap = True
            View.ScrollBars = ScrollBars.Vertical
            View.BorderStyle = BorderStyle.None
            View.BackColor = SystemColors.Window
            View.Dock = DockStyle.Fill
            Controls.Add(View)
        End Sub

        Public Property Source As Uri
            Get
                Return If(PendingUrl, PageUrl)
            End Get
            Set(value As Uri)
                If value IsNot Nothing Then Navigate(value, True)
            End Set
        End Property

        Public ReadOnly Property Title As String = ""
        Public ReadOnly Property IsLoading As Boolean
        Public ReadOnly Property IsDocumentReady As Boolean
        Public ReadOnly Property HasCertificateError As Boolean
        Public ReadOnly Property IsPrinting As Boolean
        ''' <summary>
        ''' Only stored in this stub: both values show the same text box, whereas in Awesomium the
        ''' view type selects how the page is rendered.
        ''' </summary>
        Public Property ViewType As WebViewType
        ''' <summary>
        ''' Only stored in this stub: with no script engine there are no synchronous messages for
        ''' this timeout to limit.
        ''' </summary>
        Public Property SynchronousMessageTimeout As Integer

        Public ReadOnly Property WebSession As WebSession
            Get
                Return WebCore.DefaultSession
            End Get
        End Property

        Public ReadOnly Property HasTargetURL As Boolean
            Get
                Return HoveredLink IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property TargetURL As Uri
            Get
                Return If(HoveredLink Is Nothing, Nothing, HoveredLink.Url)
            End Get
        End Property

        Public ReadOnly Property Selection As Selection
            Get
                Return New Selection(View.SelectedText)
            End Get
        End Property

        Public ReadOnly Property CanGoBack As Boolean
            Get
                Return HistoryIndex > 0
            End Get
        End Property

        Public ReadOnly Property CanGoForward As Boolean
            Get
                Return HistoryIndex < History.Count - 1
            End Get
        End Property

        ' In percent: the text is drawn at this share of the control's font size.
        <DefaultValue(100)>
        Public Property Zoom As Integer
            Get
                Return ZoomLevel
            End Get
            Set(value As Integer)
                ZoomLevel = Math.Max(10, Math.Min(500, value))
                View.Font = New Font(Font.FontFamily, Font.Size * ZoomLevel / 100, Font.Style)
                PerformLayout()
            End Set
        End Property

        Public Sub ZoomIn()
            Zoom += 10
        End Sub

        Public Sub ZoomOut()
            Zoom -= 10
        End Sub

        Public Sub ResetZoom()
            Zoom = 100
        End Sub

        Public Sub GoBack()
            If Not CanGoBack Then Return
            HistoryIndex -= 1
            Navigate(History(HistoryIndex), False)
        End Sub

        Public Sub GoForward()
            If Not CanGoForward Then Return
            HistoryIndex += 1
            Navigate(History(HistoryIndex), False)
        End Sub

        ' Nothing is cached, so every reload fetches the page again.
        Public Sub Reload(ignoreCache As Boolean)
            If ShownHtml IsNot Nothing Then
                LoadHTML(ShownHtml)
            ElseIf PageUrl IsNot Nothing Then
                Navigate(PageUrl, False)
            End If
        End Sub

        Public Sub [Stop]()
            If Not IsLoading Then Return
            Context = CurrentContext()
            LoadId += 1
            Dim id As Integer = LoadId
            PendingUrl = Nothing
            _IsLoading = False
            _IsDocumentReady = PageUrl IsNot Nothing
            Post(id, Sub() RaiseEvent LoadingFrameFailed(Me, New LoadingFrameFailedEventArgs))
        End Sub

        ' Shows the given HTML in place of the page (Source becomes about:blank, no history entry).
        Public Sub LoadHTML(html As String)
            Dim id As Integer = Begin()
            PendingUrl = New Uri("about:blank")
            Post(id, Sub() RaiseEvent LoadingFrame(Me, New LoadingFrameEventArgs))
            Deliver(id, New LoadResult With {.Url = PendingUrl, .Html = If(html, "")}, False, True)
        End Sub

        ' No script engine: scripts do not run.
        Public Sub ExecuteJavascript(javascript As String)
        End Sub

        Public Sub RequestPageInfo()
            Dim status As SecurityStatus = SecurityStatus.Unauthenticated
            If Source IsNot Nothing AndAlso Source.Scheme = Uri.UriSchemeHttps Then
                status = If(HasCertificateError, SecurityStatus.AuthenticationBroken, SecurityStatus.Authenticated)
            ElseIf Source Is Nothing OrElse Source.Scheme = "about" Then
                ' No connection to judge (about: pages, HTML given to LoadHTML).
                status = SecurityStatus.Unknown
            End If
            Dim info As New PageInfo(Source, status, CertIssuer)
            CurrentContext().Post(Sub(state) RaiseEvent ShowPageInfo(Me, New PageInfoEventArgs(info)), Nothing)
        End Sub

        ' Writes the page's text to a file named after its title in the given folder.
        Public Sub PrintToFile(outputDirectory As String, config As PrintConfig)
            ' Awesomium prints the page to PDF files in the folder; this stub writes plain text to
            ' one .txt file and ignores config.
            Dim ctx As SynchronizationContext = CurrentContext()
            Dim content As String = View.Text
            Dim name As String = Regex.Replace(Title, "[^\w\s.-]", "_").Trim()
            Dim file As String = Path.Combine(outputDirectory, If(name = "", "page", name) & ".txt")
            _IsPrinting = True
            ctx.Post(Sub(state) RaiseEvent Printing(Me, New PrintOperationEventArgs), Nothing)
            ThreadPool.QueueUserWorkItem(
                Sub(state)
                    Dim failed As Boolean = False
                    Try
                        IO.File.WriteAllText(file, content)
                    Catch ex As Exception
                        failed = True
                    End Try
                    ctx.Post(
                        Sub(s)
                            _IsPrinting = False
                            If failed Then
                                RaiseEvent PrintFailed(Me, New PrintOperationEventArgs)
                            Else
                                RaiseEvent PrintComplete(Me, New PrintCompleteEventArgs)
                            End If
                        End Sub, Nothing)
                End Sub)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            View.Focus()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            Zoom = ZoomLevel
        End Sub

        ' Starts a new load: earlier loads still under way are dropped.
        Private Function Begin() As Integer
            Context = CurrentContext()
            LoadId += 1
            _IsLoading = True
            _IsDocumentReady = False
            Return LoadId
        End Function

        Private Shared Function CurrentContext() As SynchronizationContext
            Return If(SynchronizationContext.Current, New WindowsFormsSynchronizationContext)
        End Function

        ' Runs the action later on the UI thread, unless a newer load has begun.
        Private Sub Post(id As Integer, action As Action)
            Context.Post(Sub(state) If id = LoadId AndAlso Not IsDisposed Then action(), Nothing)
        End Sub

        Private Sub Navigate(url As Uri, newEntry As Boolean)
            ' A javascript: address is dropped here with no event at all, whereas Awesomium runs
            ' it in the current page.
            If url.Scheme = "javascript" Then Return
            Dim id As Integer = Begin()
            PendingUrl = url
            ThreadPool.QueueUserWorkItem(
                Sub(state)
                    Dim interceptor As IResourceInterceptor = WebCore.ResourceInterceptor
                    If interceptor IsNot Nothing AndAlso interceptor.OnFilterNavigation(New NavigationRequest(url)) Then
                        Post(id, Sub()
                                     PendingUrl = Nothing
                                     _IsLoading = False
                                     _IsDocumentReady = PageUrl IsNot Nothing
                                 End Sub)
                        Return
                    End If
                    Post(id, Sub() RaiseEvent LoadingFrame(Me, New LoadingFrameEventArgs))
                    Deliver(id, PageLoader.Load(url), newEntry, False)
                End Sub)
        End Sub

        ' Posts the outcome of a load to the UI thread, one event per message.
        Private Sub Deliver(id As Integer, r As LoadResult, newEntry As Boolean, fromHtml As Boolean)
            If r.ErrorText IsNot Nothing Then
                Post(id, Sub()
                             Dim message As String = "This page could not be loaded." & Environment.NewLine & r.Url.ToString() & Environment.NewLine & r.ErrorText
                             ShowPage(r, New PageText With {.Title = r.Url.ToString(), .Text = message}, newEntry)
                             _HasCertificateError = r.CertificateError
                             _IsLoading = False
                             If r.CertificateError Then RaiseEvent CertificateError(Me, New CertificateErrorEventArgs)
                             RaiseEvent LoadingFrameFailed(Me, New LoadingFrameFailedEventArgs)
                         End Sub)
            ElseIf r.Html Is Nothing Then
                Post(id, Sub()
                             PendingUrl = Nothing
                             _IsLoading = False
                             _IsDocumentReady = PageUrl IsNot Nothing
                             WebCore.StartDownload(Me, r.Url, r.FileName)
                             RaiseEvent DownloadBegin(Me, New DownloadBeginEventArgs)
                             RaiseEvent LoadingFrameComplete(Me, New FrameEventArgs)
                         End Sub)
            Else
                Dim page As PageText = PageText.Parse(r.Html, r.Url)
                If page.Title = "" Then page.Title = r.Url.ToString()
                Post(id, Sub()
                             ShowPage(r, page, newEntry)
                             If fromHtml Then ShownHtml = r.Html
                             RaiseEvent AddressChanged(Me, New UrlEventArgs)
                         End Sub)
                Post(id, Sub() RaiseEvent TitleChanged(Me, New TitleChangedEventArgs))
                Post(id, Sub()
                             _IsDocumentReady = True
                             RaiseEvent DocumentReady(Me, New UrlEventArgs)
                         End Sub)
                Post(id, Sub()
                             _IsLoading = False
                             RaiseEvent LoadingFrameComplete(Me, New FrameEventArgs)
                             ' A page that answers 401 asks for a login once it is shown.
                             If r.LoginRequested Then RaiseEvent LoginRequest(Me, New LoginRequestEventArgs)
                         End Sub)
            End If
        End Sub

        Private Sub ShowPage(r As LoadResult, shown As PageText, newEntry As Boolean)
            PendingUrl = Nothing
            PageUrl = r.Url
            ShownHtml = Nothing
            Page = shown
            _Title = shown.Title
            _HasCertificateError = False
            CertIssuer = r.CertIssuer
            HoveredLink = Nothing
            View.Text = shown.Text
            View.Select(0, 0)
            If newEntry AndAlso Not (HistoryIndex >= 0 AndAlso History(HistoryIndex).ToString() = r.Url.ToString()) Then
                History.RemoveRange(HistoryIndex + 1, History.Count - HistoryIndex - 1)
                History.Add(r.Url)
                HistoryIndex = History.Count - 1
            End If
            CheckSelection()
        End Sub

        Private Sub CheckSelection()
            If View.SelectionStart = LastSelectionStart AndAlso View.SelectionLength = LastSelectionLength Then Return
            LastSelectionStart = View.SelectionStart
            LastSelectionLength = View.SelectionLength
            RaiseEvent SelectionChanged(Me, New WebSelectionEventArgs(Selection))
        End Sub

        ' The link or image under the mouse, if the mouse is on the text itself.
        Private Function ItemAt(list As List(Of PageLink), p As Point) As PageLink
            If list.Count = 0 Then Return Nothing
            Dim index As Integer = View.GetCharIndexFromPosition(p)
            Dim c As Point = View.GetPositionFromCharIndex(index)
            If p.Y < c.Y OrElse p.Y > c.Y + View.Font.Height OrElse p.X > c.X + View.Font.Height Then Return Nothing
            Return Page.LinkAt(list, index)
        End Function

        Private Sub View_MouseMove(sender As Object, e As MouseEventArgs) Handles View.MouseMove
            Dim link As PageLink = ItemAt(Page.Links, e.Location)
            If link Is HoveredLink Then Return
            HoveredLink = link
            View.Cursor = If(link Is Nothing, Cursors.IBeam, Cursors.Hand)
            RaiseEvent TargetURLChanged(Me, New UrlEventArgs)
        End Sub

        Private Sub View_MouseLeave(sender As Object, e As EventArgs) Handles View.MouseLeave
            If HoveredLink Is Nothing Then Return
            HoveredLink = Nothing
            RaiseEvent TargetURLChanged(Me, New UrlEventArgs)
        End Sub

        Private Sub View_MouseUp(sender As Object, e As MouseEventArgs) Handles View.MouseUp
            If e.Button = MouseButtons.Right Then
                Dim image As PageLink = ItemAt(Page.Images, e.Location)
                Dim info As New WebContextMenuInfo(If(image Is Nothing, MediaType.None, MediaType.Image), If(image Is Nothing, Nothing, image.Url))
                Dim args As New ContextMenuEventArgs(info)
                RaiseEvent ShowContextMenu(Me, args)
                If Not args.Handled AndAlso ContextMenuStrip IsNot Nothing Then ContextMenuStrip.Show(View, e.Location)
            ElseIf e.Button = MouseButtons.Left AndAlso View.SelectionLength = 0 AndAlso HoveredLink IsNot Nothing Then
                If HoveredLink.NewWindow Then
                    RaiseEvent ShowCreatedWebView(Me, New ShowCreatedWebViewEventArgs(HoveredLink.Url))
                Else
                    Source = HoveredLink.Url
                End If
            End If
            CheckSelection()
        End Sub

        Private Sub View_KeyUp(sender As Object, e As KeyEventArgs) Handles View.KeyUp
            CheckSelection()
        End Sub

        ' A drop on the page is the control's own drop (DragDrop), when AllowDrop is on.
        Public Overrides Property AllowDrop As Boolean
            Get
                Return MyBase.AllowDrop
            End Get
            Set(value As Boolean)
                MyBase.AllowDrop = value
                If View IsNot Nothing Then View.AllowDrop = value
            End Set
        End Property

        Private Sub View_DragOver(sender As Object, e As DragEventArgs) Handles View.DragEnter, View.DragOver
            e.Effect = e.AllowedEffect And (DragDropEffects.Copy Or DragDropEffects.Link)
        End Sub

        Private Sub View_DragDrop(sender As Object, e As DragEventArgs) Handles View.DragDrop
            OnDragDrop(e)
        End Sub

        ' The text box without its own context menu: a right click raises ShowContextMenu.
        Private Class PageBox
            Inherits TextBox

            ' Mono selects the whole text when a text box gets the focus; a page keeps its selection.
            Protected Overrides Sub OnGotFocus(e As EventArgs)
                Dim start = SelectionStart, length = SelectionLength
                MyBase.OnGotFocus(e)
                [Select](start, length)
            End Sub

            Protected Overrides Sub WndProc(ByRef m As Message)
                Const WM_CONTEXTMENU As Integer = &H7B
                If m.Msg <> WM_CONTEXTMENU Then MyBase.WndProc(m)
            End Sub

            ' The text box sets its own height when its handle is made: dock it again.
            Protected Overrides Sub OnHandleCreated(e As EventArgs)
                MyBase.OnHandleCreated(e)
                Parent.PerformLayout()
            End Sub
        End Class
    End Class

    Public Class WebSessionProvider
        Inherits Component
    End Class

    Public Class WebControlContextMenu
        Inherits ContextMenuStrip
    End Class

End Namespace
