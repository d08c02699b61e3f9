''' <summary>
''' Downloads the file at the URL typed into TextBoxX1 to the path in TextBoxX2 using one
''' asynchronous WebClient, and reports progress in the progress bar, the window title and the
''' Windows taskbar. The OK button checks both boxes and the URL before starting. It cancels any
''' running download and waits for it to finish before starting a new one. The WebClient's progress
''' and completion events update the UI. The IsDownloading flag is set when a download starts and
''' cleared on completion, and it decides whether a cancel is needed.
''' </summary>
Public Class Downloader
    ''' <summary>
    ''' Sequential layout keeps the field order matching the native margins struct passed by
    ''' reference to dwmapi.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential)> Public Structure MARGINS
        Dim cxLeftWidth As Integer
        Dim cxRightWidth As Integer
        Dim cyTopHeight As Integer
        Dim cyBottomHeight As Integer
    End Structure
    <System.Runtime.InteropServices.DllImport("dwmapi.dll")> Public Shared Function DwmExtendFrameIntoClientArea(ByVal hWnd As IntPtr, ByRef pMarinset As MARGINS) As Integer
    End Function
    Private Sub Downloader_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim margins As New MARGINS
        margins.cxLeftWidth = 0
        margins.cxRightWidth = 0
        margins.cyTopHeight = 0
        ' Only the bottom margin is non-zero, so the glass frame extends 34 pixels up from the
        ' bottom edge into the client area.
        margins.cyBottomHeight = 34
        DwmExtendFrameIntoClientArea(Me.Handle, margins)
    End Sub
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' The URL text is used as the suggested file name in the save dialog.
        save.FileName = TextBoxX1.Text
        If save.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBoxX2.Text = save.FileName
        End If
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim downloadUri As Uri = Nothing
        ' Label1 is the one error indicator for an empty URL, an empty path, a URL that is not
        ' absolute, and a failed download.
        If TextBoxX1.Text = "" Then
            Label1.Show()
        ElseIf TextBoxX2.Text = "" Then
            Label1.Show()
        ElseIf Not Uri.TryCreate(TextBoxX1.Text, UriKind.Absolute, downloadUri) Then
            Label1.Show()
        Else
            ' A download still running is cancelled first, and has let go of its file before the
            ' next one starts.
            If IsDownloading Then
                DownloaderClient.CancelAsync()
                Do While DownloaderClient.IsBusy
                    ' Pumping messages lets the cancelled client raise its completion event, which
                    ' clears IsDownloading.
                    Application.DoEvents()
                Loop
            End If
            Label1.Hide()
            Label2.Hide()
            Label3.Show()
            ' Assigning to the WithEvents field moves the Handles bindings to the new client.
            DownloaderClient = New Net.WebClient
            DownloaderClient.DownloadFileAsync(downloadUri, TextBoxX2.Text)
            ProgressBarX1.Value = 0
            ProgressBarX1.Maximum = 100
            IsDownloading = True
        End If
    End Sub
    Public IsDownloading As Boolean = False
    Private Sub DownloaderClient_DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles DownloaderClient.DownloadFileCompleted
        Microsoft.WindowsAPICodePack.Taskbar.TaskbarManager.Instance.SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.NoProgress)
        Label3.Hide()
        ' Any error shows Label1; every other completion shows Label2.
        If e.Error IsNot Nothing Then
            Label1.Show()
        Else
            Label2.Show()
        End If
        IsDownloading = False
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Me.Text = "Downloader"
        Me.Focus()
    End Sub
    Private Sub DownloadProgressChanged(sender As Object, e As System.Net.DownloadProgressChangedEventArgs) Handles DownloaderClient.DownloadProgressChanged
        ' ProgressPercentage runs from 0 to 100, so 42 becomes 42 out of 100 on the taskbar,
        ' matching the bar's Maximum.
        Microsoft.WindowsAPICodePack.Taskbar.TaskbarManager.Instance.SetProgressValue(e.ProgressPercentage, 100)
        Microsoft.WindowsAPICodePack.Taskbar.TaskbarManager.Instance.SetProgressState(Microsoft.WindowsAPICodePack.Taskbar.TaskbarProgressBarState.Normal)
        ProgressBarX1.Value = e.ProgressPercentage
        Label3.Text = "Downloading : " + e.ProgressPercentage.ToString + "%"
        Me.Text = "Downloading : " + e.ProgressPercentage.ToString + "%"
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' The window closes right after the cancel request, without waiting for the client to
        ' stop.
        If IsDownloading Then DownloaderClient.CancelAsync()
        Me.Close()
    End Sub
    Public WithEvents DownloaderClient As System.Net.WebClient
End Class
