' Holds part of the main browser window: designer-managed controls kept in WithEvents fields so
' their events can be wired with Handles clauses, a native Desktop Window Manager call for
' extending the window frame into the client area, and public fields holding theme, new-window,
' dragged-link, error and full-screen state. Implementing Awesomium's IResourceInterceptor lets
' the form be registered with the engine to see resource requests before they load. Option Strict
' Off permits late binding and implicit narrowing, so the Object-typed GrabX and GrabY fields can
' be used in arithmetic without casts.
Option Strict Off
Imports System.Drawing.Text
Imports Awesomium.Core
Imports Microsoft.WindowsAPICodePack.Taskbar
Imports Microsoft.WindowsAPICodePack.Dialogs
Imports DevComponents.DotNetBar
Imports System.Runtime.InteropServices
Imports DevComponents.DotNetBar.Metro
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    Implements IResourceInterceptor

    ''' <summary>
    ''' Container for designer-created components that need disposing along with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents PanelEx7 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelPrev As System.Windows.Forms.Panel
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelTabFont As System.Windows.Forms.Label
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxX10 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckBoxX1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckBoxX2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxX11 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ButtonX18 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX19 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ButtonX20 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents ButtonItem12 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonItem10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem11 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Shared, so handlers attach to the type rather than to one window, and every Form1 instance
    ''' raises through the same event.
    ''' </summary>
    Private Shared Event Download As Awesomium.Core.DownloadEventHandler

    Public BackImage As System.Drawing.Image
    Public FullScreenModeCheck As Boolean
    Public NewWindowCreated As Boolean
    Public NewWindowURL As String
    Public NewLinkTab As String
    Public NewDraggedLink As String
    Public ErrorAv As Boolean
    Public ErrorText As String


    ''' <summary>
    ''' Returns an HRESULT where zero means success. Passing the margins ByRef hands the native
    ''' function a pointer to the structure, and all four margins set to -1 extend the frame over
    ''' the whole window.
    ''' </summary>
    <DllImport("dwmapi.dll")> _
    Public Shared Function DwmExtendFrameIntoClientArea(ByVal hWnd As IntPtr, ByRef pMarinset As MARGINS) As Integer
    End Function

    ''' <summary>
    ''' Field order must stay left, right, top, bottom, in pixels, because the default sequential
    ''' layout is what matches the native MARGINS structure.
    ''' </summary>
    Public Structure MARGINS
        Public cxLeftWidth As Integer
        Public cxRightWidth As Integer
        Public cyTopHeight As Integer
        Public cyBottomHeight As Integer
    End Structure


    Private HistoryItem As MetroTileItem
    Public GrabX As Object
    Public GrabY As Object


    Public ThemeName As String
    Public ThemeURL As String
    Public URIurl As System.Uri
    ''' <summary>
    ''' Dim at class level makes these two fields private, unlike the public theme fields above
    ''' them.
    ''' </summary>
    Dim ThemeIMAGE As String
    Dim FinalThemeIMAGE As String

    Public CanMultiTbCls As Boolean




End Class
