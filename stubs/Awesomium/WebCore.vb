' Stand-in for Awesomium.Core (the web renderer's core, not available here): the shared core,
' its configuration, the request interceptor, the session, print settings, the enums and the
' event arguments that the program's web control handlers take. No renderer runs: pages are
' fetched and shown as text by Awesomium.Windows.Forms.WebControl.
Imports System.Collections.ObjectModel

Namespace Awesomium.Core

    Public NotInheritable Class WebCore
        Private Shared Config As WebConfig
        Friend Shared ReadOnly DefaultSession As New WebSession

        Private Sub New()
        End Sub

        Public Shared Event Started(sender As Object, e As CoreStartEventArgs)
        Public Shared Event Download As DownloadEventHandler
        Public Shared Event DownloadBegin(sender As Object, e As DownloadBeginEventArgs)

        Public Shared ReadOnly Property IsRunning As Boolean
        ''' <summary>
        ''' Only stored in this stub: nothing is updated on a timer.
        ''' </summary>
        Public Shared Property AutoUpdatePeriod As Integer
        Public Shared Property ResourceInterceptor As IResourceInterceptor
        Public Shared ReadOnly Property Downloads As New DownloadCollection

        ''' <summary>
        ''' This stub starts no renderer process: the configuration is only kept, so a
        ''' RemoteDebuggingPort opens no debugging port as it does in Awesomium.
        ''' </summary>
        Public Shared Sub Initialize(configuration As WebConfig)
            Config = configuration
            _IsRunning = True
            RaiseEvent Started(Nothing, New CoreStartEventArgs)
        End Sub

        ' A response that is not a page: the Download handlers may take it over (Handled),
        ' otherwise it is listed in Downloads and saved to the user's Downloads folder.
        Friend Shared Sub StartDownload(view As Object, url As Uri, fileName As String)
            Dim e As New DownloadEventArgs(url, fileName)
            RaiseEvent Download(view, e)
            If e.Handled Then Return
            Dim folder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Downloads")
            IO.Directory.CreateDirectory(folder)
            Dim item As New DownloadItem(url, folder, fileName)
            Downloads.Add(item)
            RaiseEvent DownloadBegin(view, New DownloadBeginEventArgs)
            item.Start()
        End Sub
    End Class

    Public Class WebConfig
        Public Property RemoteDebuggingPort As Integer
    End Class

    Public Class WebPreferences
        Public Property Plugins As Boolean
    End Class

    Public Class WebSession
        Friend Sub New()
        End Sub

        Public ReadOnly Property ActiveDownloads As ReadOnlyCollection(Of DownloadItem)
            Get
                Return New ReadOnlyCollection(Of DownloadItem)(WebCore.Downloads.Where(Function(d) d.IsActive).ToList())
            End Get
        End Property
    End Class

    Public Interface IResourceInterceptor
        Function OnRequest(request As ResourceRequest) As ResourceResponse
        Function OnFilterNavigation(request As NavigationRequest) As Boolean
    End Interface

    ' A GET about to be sent; the headers appended here and the Referrer go on the request.
    Public Class ResourceRequest
        Private ReadOnly ExtraHeaders As New List(Of KeyValuePair(Of String, String))

        Friend Sub New(url As Uri)
            Me.Url = url
        End Sub

        ''' <summary>
        ''' Always GET in this stub; Awesomium reports the request's actual method.
        ''' </summary>
        Public ReadOnly Property Method As String = "GET"
        Public ReadOnly Property Url As Uri
        Public Property Referrer As String

        Public Sub AppendExtraHeader(name As String, value As String)
            ExtraHeaders.Add(New KeyValuePair(Of String, String)(name, value))
        End Sub

        ' Asks the interceptor about a request and puts its headers on it.
        Friend Shared Sub Intercept(request As Net.WebRequest)
            Dim http = TryCast(request, Net.HttpWebRequest)
            Dim interceptor = WebCore.ResourceInterceptor
            If http Is Nothing OrElse interceptor Is Nothing Then Return
            Dim r As New ResourceRequest(http.RequestUri)
            interceptor.OnRequest(r)
            For Each h In r.ExtraHeaders
                Select Case h.Key.ToLowerInvariant()
                    Case "user-agent" : http.UserAgent = h.Value
                    Case "referer" : http.Referer = h.Value
                    Case "accept" : http.Accept = h.Value
                    Case Else : http.Headers(h.Key) = h.Value
                End Select
            Next
            If Not String.IsNullOrEmpty(r.Referrer) Then http.Referer = r.Referrer
        End Sub
    End Class

    ' What OnRequest may return; the stand-in always loads the resource itself.
    Public Class ResourceResponse
    End Class

    Public Class NavigationRequest
        Friend Sub New(url As Uri)
            Me.Url = url
        End Sub

        Public ReadOnly Property Url As Uri
    End Class

    Public Class PrintConfig
        Public Shared ReadOnly Property [Default] As PrintConfig
            Get
                Return New PrintConfig
            End Get
        End Property
    End Class

    Public Enum WebViewType
        Window
        Offscreen
    End Enum

    Public Enum SecurityStatus
        Unknown
        Unauthenticated
        AuthenticationBroken
        Authenticated
    End Enum

    Public Enum ContentStatusFlags
        Normal = 0
        DisplayedInsecureContent = 1
        RanInsecureContent = 2
    End Enum

    Public Enum MediaType
        None
        Image
        File
    End Enum

    Public Enum TerminationStatus
        Normal
        Abnormal
        Killed
        Crashed
    End Enum

    Public Class Selection
        Friend Sub New(text As String)
            Me.Text = text
        End Sub

        Public ReadOnly Property Text As String
    End Class

    Public Class PageInfo
        Friend Sub New(pageUrl As Uri, status As SecurityStatus, certIssuer As String)
            Me.PageURL = pageUrl
            Me.SecurityStatus = status
            Me.CertIssuer = certIssuer
        End Sub

        Public ReadOnly Property PageURL As Uri
        Public ReadOnly Property SecurityStatus As SecurityStatus
        ''' <summary>
        ''' Always Normal in this stub, because nothing tracks insecure content; Awesomium sets the
        ''' flags when a page shows or runs insecure content.
        ''' </summary>
        Public ReadOnly Property ContentStatus As ContentStatusFlags = ContentStatusFlags.Normal
        Public ReadOnly Property CertIssuer As String
    End Class

    Public Class WebContextMenuInfo
        Friend Sub New(mediaType As MediaType, sourceUrl As Uri)
            Me.MediaType = mediaType
            Me.SourceURL = sourceUrl
        End Sub

        Public ReadOnly Property MediaType As MediaType
        Public ReadOnly Property SourceURL As Uri
    End Class

    Public Class CoreStartEventArgs
        Inherits EventArgs
    End Class

    Public Class LoadingFrameEventArgs
        Inherits EventArgs
    End Class

    Public Class FrameEventArgs
        Inherits EventArgs
    End Class

    Public Class LoadingFrameFailedEventArgs
        Inherits EventArgs
    End Class

    Public Class UrlEventArgs
        Inherits EventArgs
    End Class

    Public Class TitleChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class CertificateErrorEventArgs
        Inherits EventArgs
    End Class

    Public Class WindowCloseEventArgs
        Inherits EventArgs
    End Class

    Public Class FileDialogEventArgs
        Inherits EventArgs
    End Class

    Public Class PrintOperationEventArgs
        Inherits EventArgs
    End Class

    Public Class PrintCompleteEventArgs
        Inherits EventArgs
    End Class

    Public Class LoginRequestEventArgs
        Inherits EventArgs
        Public Property Cancel As Boolean
    End Class

    Public Class ConsoleMessageEventArgs
        Inherits EventArgs
        Public Property Message As String
        Public Property LineNumber As Integer
    End Class

    Public Class CrashedEventArgs
        Inherits EventArgs
        Public Property Status As TerminationStatus
        Public Property EventType As String
    End Class

    Public Class WebSelectionEventArgs
        Inherits EventArgs

        Friend Sub New(selection As Selection)
            Me.Selection = selection
        End Sub

        Public ReadOnly Property Selection As Selection
    End Class

    Public Class ContextMenuEventArgs
        Inherits EventArgs

        Friend Sub New(info As WebContextMenuInfo)
            Me.Info = info
        End Sub

        Public ReadOnly Property Info As WebContextMenuInfo
        Public Property Handled As Boolean
    End Class

    Public Class ShowCreatedWebViewEventArgs
        Inherits EventArgs

        Friend Sub New(targetUrl As Uri)
            Me.TargetURL = targetUrl
        End Sub

        Public ReadOnly Property TargetURL As Uri
    End Class

    Public Class PageInfoEventArgs
        Inherits EventArgs

        Friend Sub New(info As PageInfo)
            Me.Info = info
        End Sub

        Public ReadOnly Property Info As PageInfo
    End Class

End Namespace
