' Stand-in for Awesomium.Core downloads (the web renderer's download list, not available here):
' each download is a DownloadItem saved with a WebClient; WebCore.Downloads lists them all.
Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports System.ComponentModel
Imports System.IO
Imports System.Net

Namespace Awesomium.Core

    Public Delegate Sub DownloadEventHandler(sender As Object, e As DownloadEventArgs)

    Public Class DownloadEventArgs
        Inherits EventArgs

        Friend Sub New(url As Uri, suggestedFileName As String)
            Me.Url = url
            Me.SuggestedFileName = suggestedFileName
        End Sub

        Public ReadOnly Property Url As Uri
        Public ReadOnly Property SuggestedFileName As String
        ' Set by a handler that saves the file itself: the core then does not download it.
        Public Property Handled As Boolean
    End Class

    Public Class DownloadBeginEventArgs
        Inherits EventArgs
    End Class

    ' Every change of a download is announced as a Replace of that item, so a view bound to the
    ' collection rereads it.
    Public Class DownloadCollection
        Inherits ObservableCollection(Of DownloadItem)

        Public Sub ClearNonActive()
            For Each d In Me.Where(Function(x) Not x.IsActive).ToList()
                Remove(d)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As DownloadItem)
            MyBase.InsertItem(index, item)
            AddHandler item.PropertyChanged, AddressOf Item_PropertyChanged
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            RemoveHandler Me(index).PropertyChanged, AddressOf Item_PropertyChanged
            MyBase.RemoveItem(index)
        End Sub

        Private Sub Item_PropertyChanged(sender As Object, e As PropertyChangedEventArgs)
            Dim i As Integer = IndexOf(CType(sender, DownloadItem))
            If i >= 0 Then OnCollectionChanged(New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Replace, sender, sender, i))
        End Sub
    End Class

    Public Class DownloadItem
        Implements INotifyPropertyChanged

        Private WithEvents Client As InterceptedWebClient

        Friend Sub New(url As Uri, folder As String, fileName As String)
            Me.Url = url
            Dim name As String = fileName
            Dim n As Integer = 1
            While File.Exists(Path.Combine(folder, name))
                name = Path.GetFileNameWithoutExtension(fileName) & " (" & n & ")" & Path.GetExtension(fileName)
                n += 1
            End While
            Me.FileName = name
            Me.SavePath = Path.Combine(folder, name)
        End Sub

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Public ReadOnly Property Url As Uri
        Public ReadOnly Property FileName As String
        Public ReadOnly Property SavePath As String
        Public ReadOnly Property TotalBytes As Long
        Public ReadOnly Property Progress As Integer
        Public ReadOnly Property IsActive As Boolean

        Friend Sub Start()
            _IsActive = True
            Client = New InterceptedWebClient
            Client.DownloadFileAsync(Url, SavePath)
        End Sub

        Public Sub Cancel()
            If IsActive Then Client.CancelAsync()
        End Sub

        Public Function CanOpenDownloadedFile() As Boolean
            Return Not IsActive AndAlso File.Exists(SavePath)
        End Function

        ' The desktop's opener (xdg-open) opens the file or its folder, as the shell would.
        Public Sub OpenDownloadedFile()
            Process.Start("xdg-open", """" & SavePath & """")
        End Sub

        Public Sub OpenDownloadedFileFolder()
            Process.Start("xdg-open", """" & Path.GetDirectoryName(SavePath) & """")
        End Sub

        Private Sub Client_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs) Handles Client.DownloadProgressChanged
            Dim total As Long = If(e.TotalBytesToReceive > 0, e.TotalBytesToReceive, e.BytesReceived)
            If total = TotalBytes AndAlso e.ProgressPercentage = Progress Then Return
            _TotalBytes = total
            _Progress = e.ProgressPercentage
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("Progress"))
        End Sub

        Private Sub Client_DownloadFileCompleted(sender As Object, e As AsyncCompletedEventArgs) Handles Client.DownloadFileCompleted
            _IsActive = False
            If e.Cancelled OrElse e.Error IsNot Nothing Then
                If File.Exists(SavePath) Then File.Delete(SavePath)
            Else
                _TotalBytes = New FileInfo(SavePath).Length
                _Progress = 100
            End If
            Client.Dispose()
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("IsActive"))
        End Sub
    End Class

    ' A WebClient whose requests pass through WebCore.ResourceInterceptor.
    Friend Class InterceptedWebClient
        Inherits WebClient

        Protected Overrides Function GetWebRequest(address As Uri) As WebRequest
            Dim request As WebRequest = MyBase.GetWebRequest(address)
            ResourceRequest.Intercept(request)
            Return request
        End Function
    End Class

End Namespace
