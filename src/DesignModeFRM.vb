<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DesignModeFRM
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from the finalizer. Other managed objects may
            ' already be finalized then, so the container is only touched on an explicit Dispose.
            ' components stays Nothing when the form holds no container-owned components, hence
            ' the check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base Form always releases its handle and child controls, even
            ' when disposing the component container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch controls
    ''' directly. A long-running handler will also freeze the form while it runs.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxX11 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabControl3 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel9 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabSourceIT As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel10 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabDesignIT As DevComponents.DotNetBar.TabItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel

#Region "Declare"
    ''' <summary>
    ''' Defaults to False until something sets it.
    ''' </summary>
    Dim cls As Boolean
    ''' <summary>
    ''' Each dialog is created once per form instance, not per use. Its Font and Color settings
    ''' therefore persist between openings for as long as the form lives. Keep the two dialogs
    ''' separate so the font picked for one kind of element does not become the starting choice for
    ''' the other. Neither dialog is added to components.
    ''' </summary>
    Dim FntDlg2 As New FontDialog()
    Dim FntDlg3 As New FontDialog()
    ''' <summary>
    ''' These fields have no As clause, and type inference does not apply to fields, so Dragging,
    ''' GrabX and GrabY are all Object. Dragging starts as a boxed Integer 0 while GrabX and GrabY
    ''' start as Nothing. Any arithmetic or comparison on them is late bound, which needs Option
    ''' Strict Off in this file. An Object that is still Nothing takes part in arithmetic as zero.
    ''' </summary>
    Public Dragging = 0, GrabX, GrabY
#End Region

    ''' <summary>
    ''' Every control field above stays Nothing until InitializeComponent assigns it. Any setup that
    ''' reads or changes a control has to follow this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
