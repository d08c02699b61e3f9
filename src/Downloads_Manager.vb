Imports System.Windows.Forms
Imports Awesomium.Core
Imports System.Resources
Imports Awesomium.Windows.Forms
Imports System.ComponentModel


Public Class Downloads_Manager

    <System.Runtime.InteropServices.DllImport("dwmapi.dll")> _
    Public Shared Function DwmExtendFrameIntoClientArea(ByVal hWnd As IntPtr, ByRef pMarinset As MARGINS) As Integer
    End Function

    Private Sub Downloads_Manager_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim frameMargins As New MARGINS()
        frameMargins.cxLeftWidth = 0
        frameMargins.cxRightWidth = 0
        frameMargins.cyTopHeight = 0
        frameMargins.cyBottomHeight = 34

        ' Extends the glass frame 34 pixels up from the bottom of the client area. With a
        ' 460-pixel client height, this starts at 460 - 34 = 426, which is where Panel1 ends, so
        ' the glass sits behind the OK/Cancel strip. The returned HRESULT is not checked.
        Dim ret As Integer = DwmExtendFrameIntoClientArea(Me.Handle, frameMargins)

        ' Initialize collection and add it to the BindingSource
        downloadCollectionBindingSource.DataSource = Awesomium.Core.WebCore.Downloads
        ' Bind an OnSourceCollectionChanged function to the 
        ' CollectionChanged event of the DownloadCollection
        AddHandler CType(Awesomium.Core.WebCore.Downloads, System.Collections.Specialized.INotifyCollectionChanged).CollectionChanged, AddressOf Me.OnSourceCollectionChanged
    End Sub


    Private Function GetSelectedDownload() As DownloadItem
        If downloadCollectionDataGridView.SelectedRows.Count = 0 Then
            Return Nothing
        Else
            ' With FullRowSelect, the first selected row is the target. A row not bound to a
            ' DownloadItem yields Nothing.
            Return TryCast(downloadCollectionDataGridView.SelectedRows(0).DataBoundItem, DownloadItem)
        End If
    End Function

    Private Sub CancelSelectedDownload()
        Dim dlit As DownloadItem = GetSelectedDownload()
        If (dlit IsNot Nothing) AndAlso dlit.IsActive Then
            If System.Windows.Forms.MessageBox.Show(Me, String.Format("Are you sure you want to cancel downloading {0}?", dlit.FileName), "MelreRia", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' IsActive is checked again because the download may finish while the modal
                ' confirmation is open.
                If dlit.IsActive Then
                    dlit.Cancel()
                End If
            End If
        End If
    End Sub

    Private Sub OnSourceCollectionChanged(sender As Object, e As System.Collections.Specialized.NotifyCollectionChangedEventArgs)
        ' Passing True tells the grid the list changed shape, so it rereads every row rather than
        ' one item.
        downloadCollectionBindingSource.ResetBindings(True)
    End Sub

    Private Sub Downloads_Manager_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The collection outlives this window, so the handler Load bound goes with it.
        RemoveHandler CType(Awesomium.Core.WebCore.Downloads, System.Collections.Specialized.INotifyCollectionChanged).CollectionChanged, AddressOf Me.OnSourceCollectionChanged
    End Sub

    Private Sub downloadCollectionDataGridView_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles downloadCollectionDataGridView.CellDoubleClick
        ' Mono's grid raises CellDoubleClick for a double-click, never CellContentDoubleClick.
        ' Column 1 is File Name, counted in the order the columns are added. Reordering them
        ' breaks these index checks.
        If e.ColumnIndex <> 1 Then
            Return
        End If

        Dim dlit As DownloadItem = GetSelectedDownload()
        If (dlit IsNot Nothing) AndAlso dlit.CanOpenDownloadedFile() Then
            dlit.OpenDownloadedFile()
        End If
    End Sub

    Private Sub downloadCollectionDataGridView_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles downloadCollectionDataGridView.CellClick
        ' Mono's grid raises CellContentClick only for a cell of the current row, so a first
        ' click on another download's button would only select it.
        ' Column 5 is the stop button column.
        If e.ColumnIndex <> 5 Then
            Return
        End If

        CancelSelectedDownload()
    End Sub

    Private Sub downloadsContextMenuStrip_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) _
        Handles downloadsContextMenuStrip.Opening
        Dim dlit As DownloadItem = GetSelectedDownload()
        If dlit IsNot Nothing Then
            openContainingFolderToolStripMenuItem.Enabled = dlit.CanOpenDownloadedFile()
            cancelDownloadToolStripMenuItem.Enabled = dlit.IsActive
        Else
            ' With no selected download, the menu does not open at all.
            e.Cancel = True
        End If
    End Sub


    Private Sub openContainingFolderToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles openContainingFolderToolStripMenuItem.Click
        Dim dlit As DownloadItem = GetSelectedDownload()
        If dlit IsNot Nothing AndAlso dlit.CanOpenDownloadedFile() Then
            dlit.OpenDownloadedFileFolder()
        End If
    End Sub

    Private Sub cancelDownloadToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles cancelDownloadToolStripMenuItem.Click
        CancelSelectedDownload()
    End Sub

    Private Sub ButtonX2_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX2.Click
        If WebCore.Downloads.Count = 0 Then
            Return
        End If

        ' Only finished or cancelled entries are removed; active downloads stay listed. Mono's
        ' grid goes back to its row position after each removal, which could be past the end of
        ' the shorter list: the first row is made current before.
        downloadCollectionBindingSource.Position = 0
        WebCore.Downloads.ClearNonActive()
    End Sub

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    Private Sub ButtonX1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX1.Click
        Downloader.Show()
    End Sub

    ''' <summary>
    ''' The field order must match the native DWM MARGINS layout: left, right, top, bottom.
    ''' </summary>
    Public Structure MARGINS

        Public cxLeftWidth As Integer

        Public cxRightWidth As Integer

        Public cyTopHeight As Integer

        Public cyBottomHeight As Integer

    End Structure

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Dim dlit As DownloadItem = GetSelectedDownload()
        If dlit IsNot Nothing Then
            ' The thresholds are powers of 1024 (1024^5 down to 1024^1), checked largest first so
            ' each size gets the biggest unit it reaches. For example, 1048576 bytes is shown in
            ' MB. Sizes under 1024 bytes keep the raw byte count. The Size column is unbound: a cell
            ' bound to TotalBytes would keep showing the Long and never this text.
            If dlit.TotalBytes >= 1125899906842624L Then
                downloadCollectionDataGridView.CurrentRow.Cells("dataGridViewTextBoxColumn4").Value = Convert_FileSize_Tool.ConvertBytes(dlit.TotalBytes, Convert_FileSize_Tool.convTo.PB)
            ElseIf dlit.TotalBytes >= 1099511627776L Then
                downloadCollectionDataGridView.CurrentRow.Cells("dataGridViewTextBoxColumn4").Value = Convert_FileSize_Tool.ConvertBytes(dlit.TotalBytes, Convert_FileSize_Tool.convTo.TB)
            ElseIf dlit.TotalBytes >= 1073741824L Then
                downloadCollectionDataGridView.CurrentRow.Cells("dataGridViewTextBoxColumn4").Value = Convert_FileSize_Tool.ConvertBytes(dlit.TotalBytes, Convert_FileSize_Tool.convTo.GB)
            ElseIf dlit.TotalBytes >= 1048576L Then
                downloadCollectionDataGridView.CurrentRow.Cells("dataGridViewTextBoxColumn4").Value = Convert_FileSize_Tool.ConvertBytes(dlit.TotalBytes, Convert_FileSize_Tool.convTo.MB)
            ElseIf dlit.TotalBytes >= 1024L Then
                downloadCollectionDataGridView.CurrentRow.Cells("dataGridViewTextBoxColumn4").Value = Convert_FileSize_Tool.ConvertBytes(dlit.TotalBytes, Convert_FileSize_Tool.convTo.KB)
            Else
                downloadCollectionDataGridView.CurrentRow.Cells("dataGridViewTextBoxColumn4").Value = dlit.TotalBytes
            End If
        End If
    End Sub

End Class
