''' <summary>
''' Sets DialogResult to OK or Cancel and closes; on load, calls the DWM API to extend the window
''' frame into the bottom 35 pixels.
''' </summary>
Public Class ClearDataDialog
    ''' <summary>
    ''' MARGINS passes ByRef, so it marshals as a pointer to the native struct.
    ''' </summary>
    Declare Function DwmExtendFrameIntoClientArea Lib "dwmapi.dll" _
      (ByVal hWnd As System.IntPtr, ByRef pMarinset As MARGINS) As Integer

    ''' <summary>
    ''' Field order matches the native MARGINS layout: left, right, top, bottom.
    ''' </summary>
    Structure MARGINS
        Public cxLeftWidth As Int32
        Public cxRightWidth As Int32
        Public cyTopHeight As Int32
        Public cyBottomHeight As Int32
    End Structure

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
        HistoryChecked.Hide()
        BookmarksChecked.Hide()
        CacheChecked.Hide()
        CookiesChecked.Hide()
        BlockListChecked.Hide()
        ThemesChecked.Hide()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ClearDataDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim pMargin As ClearDataDialog.MARGINS

        pMargin = New ClearDataDialog.MARGINS()
        pMargin.cxLeftWidth = 0
        pMargin.cxRightWidth = 0
        pMargin.cyTopHeight = 0
        ' Only the bottom margin is nonzero, so the frame extends into the client area along the
        ' bottom edge only.
        pMargin.cyBottomHeight = 35
        Dim hwnd As IntPtr = Me.Handle
        Dim result As Integer
        result = ClearDataDialog.DwmExtendFrameIntoClientArea(hwnd, pMargin)
    End Sub
End Class
