Imports System.Runtime.InteropServices
Imports DevComponents.DotNetBar
Imports AreonControls
Imports System.Threading
Imports System.Data.OleDb
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MelreRia
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents WarningBox1 As DevComponents.DotNetBar.Controls.WarningBox
    Friend WithEvents TabPreview As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents WebBrowserEx2 As Global.MelreRia.Priletix.Controls.WebBrowserEx
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem

    ''' <summary>
    ''' Field initializers run when the object is constructed, before the body of New. This control
    ''' therefore already exists when InitializeComponent runs, and it is a separate instance from
    ''' WebBrowserEx1 and WebBrowserEx2. Each popup assigns a fresh control to this field and adds
    ''' its handlers with AddHandler, so no handler says Handles Browser: such a clause would move
    ''' to each new instance and run twice there, and the earlier popups would lose it.
    ''' </summary>
    Friend WithEvents Browser As New Priletix.Controls.WebBrowserEx

    ''' <summary>
    ''' These are the Win32 action codes for reading and changing the font smoothing setting, and
    ''' they must keep these exact values. With the get action, pvParam receives nonzero when
    ''' smoothing is on and zero when it is off. With the set action, uiParam carries the new state:
    ''' 1 turns it on, 0 turns it off. The setting applies to the whole desktop session, not just
    ''' this window.
    ''' </summary>
    Public Const SPI_GETFONTSMOOTHING As Integer = 74
    Public Const SPI_SETFONTSMOOTHING As Integer = 75
    ''' <summary>
    ''' Passing this flag writes a changed setting into the user profile, so it lasts past logoff.
    ''' Without it, the change holds only for the current session. This flag alone does not tell
    ''' other running windows that the setting changed.
    ''' </summary>
    Public Const SPIF_UPDATEINIFILE As Integer = 1

    ''' <summary>
    ''' Both values are instance fields, so each window has its own copy and changing one window's
    ''' value does not affect another. As a Double, the 1.25 multiplier keeps fractional results.
    ''' For example, 100 * 1.25 gives 125, and a second multiplication gives 156.25.
    ''' </summary>
    Private ZOOMFACTOR As Double = 1.25
    Private MINMAX As Integer = 5

    ''' <summary>
    ''' Windows exports this only from dwmapi.dll on Vista and later. Platform invoke binds the
    ''' entry point on the first call, not when the form loads, so on older systems the call itself
    ''' throws DllNotFoundException or EntryPointNotFoundException. The Integer result is an
    ''' HRESULT: zero means success. When desktop composition is off, the call fails with a code and
    ''' does not throw, so callers must check the result. MARGINS is passed ByRef because the native
    ''' function takes a pointer to the margins. Margins of -1 on every side extend the glass over
    ''' the whole client area.
    ''' </summary>
    <DllImport("dwmapi.dll", EntryPoint:="DwmExtendFrameIntoClientArea")> _
    Public Shared Function DwmExtendFrameIntoClientArea(ByVal hWnd As IntPtr, ByRef pMarinset As MARGINS) As Integer
    End Function

    ''' <summary>
    ''' CharSet.Auto binds the Unicode entry point on NT-based Windows. SetLastError lets
    ''' Marshal.GetLastWin32Error report why a False return happened, but only if it is read right
    ''' after the call, before any other interop call. pvParam is a ByRef UInteger, so the native
    ''' side gets a pointer to one 32-bit value. That shape fits a "get" action, which writes the
    ''' answer there. A "set" action that takes its value in uiParam ignores pvParam, but it still
    ''' needs some variable to pass.
    ''' </summary>
    <DllImport("user32", EntryPoint:="SystemParametersInfo", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function SystemParametersInfo(ByVal uiAction As UInteger, ByVal uiParam As UInteger, ByRef pvParam As UInteger, ByVal fWinIni As UInteger) As Boolean
    End Function

    ''' <summary>
    ''' InitializeComponent must come first. Until it runs, every designer field above is Nothing,
    ''' and any code placed before it that touches them throws NullReferenceException. Only Browser
    ''' is already created at this point.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
