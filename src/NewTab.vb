' Declares the designer-held layout of a tab user control that hosts an Awesomium web view among
' DotNetBar tab, button and label items, a syntax-highlighting text box, timers, an animator and a
' web context menu with extra menu items. Each control field is Nothing until the designer's
' initialization assigns it. The class also imports the urlmon function that switches Internet
' feature controls, with two constants for its arguments, and keeps per-tab state such as a target
' URL, a download client and a WebBrowser for editing.
Imports Awesomium.Windows.Forms
Imports System.Runtime.InteropServices
Imports DevComponents.DotNetBar.Controls
Imports Awesomium.Core.Data
Imports System.Security.Cryptography
Imports System
Imports System.Runtime.Serialization.Formatters.Binary
Imports Awesomium.Core

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NewTab
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets other code in the same assembly reach these controls directly, and WithEvents
    ''' means that assigning a new instance to a field moves any Handles-bound handlers to that
    ''' instance.
    ''' </summary>
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents LabelItem15 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem12 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem13 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelItem14 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonItem15 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ControlContainerItem1 As DevComponents.DotNetBar.ControlContainerItem
    ''' <summary>
    ''' A WinForms Timer raises Tick on the UI thread, so its handlers may touch controls without
    ''' marshaling.
    ''' </summary>
    Friend WithEvents ZoomTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' A WebSessionProvider hands its session to the Awesomium web controls bound to it, so their
    ''' browsing data follows that session's settings.
    ''' </summary>
    Friend WithEvents PrivateSession As Awesomium.Windows.Forms.WebSessionProvider
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents QCpanel As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonX6 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonItem34 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem20 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem35 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TrustedBrowserPage As System.Windows.Forms.Panel
    Friend WithEvents PanelEx7 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents qcexpand As System.Windows.Forms.Panel
    Friend WithEvents ButtonItem37 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem18 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents FastColoredTextBox1 As FastColoredTextBoxNS.FastColoredTextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents Animator2 As AnimatorNS.Animator
    Friend WithEvents WebControlContextMenu1 As Awesomium.Windows.Forms.WebControlContextMenu
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolPageSource As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripNtab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripNwindow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparatorNW As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSaveImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveAudioAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressBarX1 As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents AppearanceControl1 As MenuStrips.AppearanceControl
    Friend WithEvents ButtonX7 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenImageInNewTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonItem38 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonX8 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonItem39 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonItem36 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents LabelItem16 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ButtonItem40 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SuperTabControlPanel5 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem5 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents PanelEx8 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents ButtonX13 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX12 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents ButtonItem41 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelItem17 As DevComponents.DotNetBar.LabelItem

    ''' <summary>
    ''' P/Invoke of the urlmon call that turns one Internet feature control on or off; it returns an
    ''' HRESULT as an Integer, zero on success, dwFlags is marshaled as an unsigned 32-bit value,
    ''' and fEnable goes by default as a 4-byte Win32 BOOL.
    ''' </summary>
    <DllImport("urlmon.dll", EntryPoint:="CoInternetSetFeatureEnabled")> _
    Public Shared Function CoInternetSetFeatureEnabled(ByVal FeatureEntry As Integer, <MarshalAs(UnmanagedType.U4)> ByVal dwFlags As Integer, ByVal fEnable As Boolean) As Integer
    End Function
    ''' <summary>
    ''' Feature index meant for FeatureEntry; it indexes urlmon's fixed feature list, so a different
    ''' value selects a different feature.
    ''' </summary>
    Private Const DISABLE_SOUNDS As Integer = &H15
    ''' <summary>
    ''' Flag meant for dwFlags that applies the setting to the whole current process rather than to
    ''' one thread.
    ''' </summary>
    Private Const SET_FEATURE_ON_PROCESS As Integer = &H2
    ''' <summary>
    ''' Has no initializer, so it stays Nothing until assigned and readers must allow for that.
    ''' </summary>
    Public FocusButton As Button


    ''' <summary>
    ''' Private Booleans without initializers start as False.
    ''' </summary>
    Private CanEditHTML As Boolean
    ''' <summary>
    ''' Public strings start as Nothing, not empty, so a check such as String.IsNullOrEmpty covers
    ''' both cases before use.
    ''' </summary>
    Public DownloadTimeText As String
    Public ImageSaveURL As String
    Private PrintPath As String
    ''' <summary>
    ''' Declared without WithEvents, so Handles clauses cannot bind to this browser and its events
    ''' need AddHandler.
    ''' </summary>
    Public WebbrowserEDITOR As System.Windows.Forms.WebBrowser
    Private StopBool As Boolean
    Public TargURL As String
    ''' <summary>
    ''' Also lacks WithEvents, so its progress and completion events need AddHandler; a WebClient
    ''' runs one request at a time and throws NotSupportedException if a second starts on the same
    ''' instance.
    ''' </summary>
    Public DownloaderClientMain As Net.WebClient

End Class
