' Stand-in for DevComponents DotNetBar (not available here): TabControl (TabItem, TabControlPanel)
' and SuperTabControl (SuperTabItem, SuperTabControlPanel). Each is a strip of clickable tabs above
' (or beside) the selected tab's panel; only the selected tab's panel is shown. Tabs can be
' created, selected, closed and dragged to a new place; the strip passes its mouse clicks and
' drops on to the control.

Imports System.Collections.ObjectModel

Namespace DevComponents.DotNetBar

    ' What the tab strip needs from a tab.
    Friend Interface IStripTab
        ReadOnly Property StripText As String
        ReadOnly Property StripImage As Image
        ReadOnly Property StripVisible As Boolean
    End Interface

    ' What the tab strip needs from the control that owns it.
    Friend Interface IStripHost
        Function StripTabs() As IList
        ReadOnly Property StripSelected As Object
        ReadOnly Property StripFixedSize As Size
        ReadOnly Property StripSelectedFont As Font
        ReadOnly Property StripCloseButtons As Boolean
        ReadOnly Property StripCanReorder As Boolean
        Sub StripSelect(tab As Object)
        Sub StripClose(tab As Object)
        Sub StripMove(tab As Object, newIndex As Integer)
        Sub StripMouseClick(e As MouseEventArgs, isDouble As Boolean)
        Sub StripDrag(e As DragEventArgs, isDrop As Boolean)
    End Interface

    ' Draws the visible tabs in a row (or a column when docked left) and handles the mouse on them.
    Friend Class TabStripView
        Inherits Control

        Private Const CloseSize As Integer = 14
        Private ReadOnly Host As IStripHost
        Private ReadOnly TabRects As New List(Of KeyValuePair(Of Object, Rectangle))
        Private DragTab As Object
        Private CloseTab As Object

        Public Sub New(host As IStripHost)
            Me.Host = host
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            Height = 26
        End Sub

        Private ReadOnly Property IsVertical As Boolean
            Get
                Return Dock = DockStyle.Left OrElse Dock = DockStyle.Right
            End Get
        End Property

        Private Function FontOf(tab As Object) As Font
            If tab Is Host.StripSelected AndAlso Host.StripSelectedFont IsNot Nothing Then Return Host.StripSelectedFont
            Return Font
        End Function

        ' Places each visible tab and sizes the strip to hold them.
        Friend Sub LayoutTabs()
            If Host Is Nothing Then Return
            TabRects.Clear()
            Dim fixedSize = Host.StripFixedSize
            Dim h = If(fixedSize.Height > 0, fixedSize.Height, Math.Max(Font.Height, If(Host.StripSelectedFont IsNot Nothing, Host.StripSelectedFont.Height, 0)) + 10)
            Dim pos = 0
            Dim widest = 0
            For Each tab As IStripTab In Host.StripTabs()
                If Not tab.StripVisible Then Continue For
                Dim w = fixedSize.Width
                If w <= 0 Then
                    w = TextRenderer.MeasureText(If(tab.StripText, ""), FontOf(tab)).Width + 16
                    If tab.StripImage IsNot Nothing Then w += 20
                    If Host.StripCloseButtons Then w += CloseSize + 4
                End If
                Dim r = If(IsVertical, New Rectangle(0, pos, w, h), New Rectangle(pos, 0, w, h))
                TabRects.Add(New KeyValuePair(Of Object, Rectangle)(tab, r))
                pos += If(IsVertical, h, w)
                widest = Math.Max(widest, w)
            Next
            If IsVertical Then
                For i = 0 To TabRects.Count - 1
                    Dim r = TabRects(i).Value
                    TabRects(i) = New KeyValuePair(Of Object, Rectangle)(TabRects(i).Key, New Rectangle(0, r.Y, widest, r.Height))
                Next
                If Width <> widest AndAlso widest > 0 Then Width = widest
            ElseIf Height <> h + 1 Then
                Height = h + 1
            End If
            Invalidate()
        End Sub

        Private Function TabAt(p As Point) As Object
            For Each pair In TabRects
                If pair.Value.Contains(p) Then Return pair.Key
            Next
            Return Nothing
        End Function

        Private Function CloseRect(r As Rectangle) As Rectangle
            Return New Rectangle(r.Right - CloseSize - 4, r.Top + (r.Height - CloseSize) \ 2, CloseSize, CloseSize)
        End Function

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            LayoutTabs()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            ' Every tab is painted in system colours, with a plain rectangle border and a drawn ×
            ' for closing. DotNetBar instead draws tabs from the control's ColorScheme, Style,
            ' AntiAlias and close-button images, all of which the controls here only store.
            g.Clear(SystemColors.Control)
            For Each pair In TabRects
                Dim tab = DirectCast(pair.Key, IStripTab)
                Dim r = pair.Value
                Dim selected = pair.Key Is Host.StripSelected
                Using back As New SolidBrush(If(selected, SystemColors.Window, SystemColors.ControlLight))
                    g.FillRectangle(back, r)
                End Using
                g.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1)
                Dim textRect = Rectangle.Inflate(r, -6, 0)
                If tab.StripImage IsNot Nothing Then
                    ImageAnimator.UpdateFrames(tab.StripImage)
                    g.DrawImage(tab.StripImage, New Rectangle(textRect.X, r.Y + (r.Height - 16) \ 2, 16, 16))
                    textRect = New Rectangle(textRect.X + 20, textRect.Y, textRect.Width - 20, textRect.Height)
                End If
                If Host.StripCloseButtons Then
                    Dim c = CloseRect(r)
                    textRect.Width -= CloseSize + 4
                    TextRenderer.DrawText(g, "×", Font, c, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                End If
                TextRenderer.DrawText(g, If(tab.StripText, ""), FontOf(tab), textRect, SystemColors.ControlText,
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine)
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            CloseTab = Nothing
            DragTab = Nothing
            Dim tab = TabAt(e.Location)
            If tab Is Nothing Then Return
            Dim r = TabRects.First(Function(p) p.Key Is tab).Value
            If e.Button = MouseButtons.Left AndAlso Host.StripCloseButtons AndAlso CloseRect(r).Contains(e.Location) Then
                CloseTab = tab
                Return
            End If
            Host.StripSelect(tab)
            If e.Button = MouseButtons.Left Then DragTab = tab
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If DragTab Is Nothing OrElse e.Button <> MouseButtons.Left OrElse Not Host.StripCanReorder Then Return
            Dim target = TabAt(e.Location)
            If target Is Nothing OrElse target Is DragTab Then Return
            Host.StripMove(DragTab, Host.StripTabs().IndexOf(target))
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            DragTab = Nothing
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If CloseTab IsNot Nothing Then
                Dim tab = CloseTab
                CloseTab = Nothing
                If tab Is TabAt(e.Location) Then Host.StripClose(tab)
                Return
            End If
            Host.StripMouseClick(e, False)
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Host.StripMouseClick(e, True)
        End Sub

        Protected Overrides Sub OnDragEnter(e As DragEventArgs)
            MyBase.OnDragEnter(e)
            Host.StripDrag(e, False)
        End Sub

        Protected Overrides Sub OnDragOver(e As DragEventArgs)
            MyBase.OnDragOver(e)
            Host.StripDrag(e, False)
        End Sub

        Protected Overrides Sub OnDragDrop(e As DragEventArgs)
            MyBase.OnDragDrop(e)
            Host.StripDrag(e, True)
        End Sub
    End Class

    Public Class TabStripTabChangedEventArgs
        Inherits EventArgs

        Public ReadOnly Property OldTab As TabItem
        Public ReadOnly Property NewTab As TabItem

        Public Sub New(oldTab As TabItem, newTab As TabItem)
            Me.OldTab = oldTab
            Me.NewTab = newTab
        End Sub
    End Class

    Public Class TabStripTabMovedEventArgs
        Inherits EventArgs

        Public ReadOnly Property Tab As Object
        Public ReadOnly Property OldIndex As Integer
        Public ReadOnly Property NewIndex As Integer

        Public Sub New(tab As Object, oldIndex As Integer, newIndex As Integer)
            Me.Tab = tab
            Me.OldIndex = oldIndex
            Me.NewIndex = newIndex
        End Sub
    End Class

    Public Class TabsCollection
        Inherits Collection(Of TabItem)

        Private ReadOnly Owner As TabControl

        Friend Sub New(owner As TabControl)
            Me.Owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As TabItem)
            MyBase.InsertItem(index, item)
            item.Owner = Owner
            Owner.TabsChanged()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As TabItem)
            MyBase.SetItem(index, item)
            item.Owner = Owner
            Owner.TabsChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Items(index).Owner = Nothing
            MyBase.RemoveItem(index)
            Owner.TabsChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each entry As TabItem In Items
                entry.Owner = Nothing
            Next
            MyBase.ClearItems()
            Owner.TabsChanged()
        End Sub
    End Class

    Public Class TabItem
        Inherits System.ComponentModel.Component
        Implements IStripTab

        Friend Owner As TabControl
        Private TextValue As String = ""
        Private ImageValue As Image
        Private VisibleValue As Boolean = True
        Private AttachedValue As Control

        Public Sub New()
        End Sub

        Public Sub New(container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Property Name As String

        Public Property Text As String Implements IStripTab.StripText
            Get
                Return TextValue
            End Get
            Set(value As String)
                TextValue = value
                Refresh()
            End Set
        End Property

        Public Property Image As Image Implements IStripTab.StripImage
            Get
                Return ImageValue
            End Get
            Set(value As Image)
                ImageValue = value
                Refresh()
            End Set
        End Property

        Public Property Visible As Boolean Implements IStripTab.StripVisible
            Get
                Return VisibleValue
            End Get
            Set(value As Boolean)
                VisibleValue = value
                Refresh()
            End Set
        End Property

        Public Property AttachedControl As Control
            Get
                Return AttachedValue
            End Get
            Set(value As Control)
                AttachedValue = value
                Dim panel = TryCast(value, TabControlPanel)
                If panel IsNot Nothing AndAlso panel.TabItem IsNot Me Then panel.TabItem = Me
                If Owner IsNot Nothing Then Owner.TabsChanged()
            End Set
        End Property

        Public ReadOnly Property IsSelected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.SelectedTab Is Me
            End Get
        End Property

        Private Sub Refresh()
            If Owner IsNot Nothing Then Owner.TabsChanged()
        End Sub
    End Class

    Public Class TabControlPanel
        Inherits PanelEx

        Private TabItemValue As TabItem

        Public Property TabItem As TabItem
            Get
                Return TabItemValue
            End Get
            Set(value As TabItem)
                TabItemValue = value
                If value IsNot Nothing AndAlso value.AttachedControl IsNot Me Then value.AttachedControl = Me
            End Set
        End Property
    End Class

    Public Class TabControl
        Inherits Control
        Implements IStripHost, System.ComponentModel.ISupportInitialize

        Friend ReadOnly Strip As TabStripView
        Private SelectedValue As TabItem
        Private PendingIndex As Integer
        Private SelectedFontValue As Font
        Private FixedSizeValue As Size
        Private AlignmentValue As eTabStripAlignment
        Private CloseOnTabsValue As Boolean

        Public Event SelectedTabChanged(sender As Object, e As TabStripTabChangedEventArgs)
        Public Event TabMoved(sender As Object, e As TabStripTabMovedEventArgs)

        Public ReadOnly Property Tabs As TabsCollection
        ''' <summary>
        ''' Nothing in this stub reads ColorScheme, AntiAlias, Style or TabLayoutType, so setting
        ''' them leaves the tabs looking the same. In DotNetBar they set the tab colours, the tab
        ''' shape, smoothing, and whether tabs shrink to fit or scroll.
        ''' </summary>
        Public ReadOnly Property ColorScheme As New TabColorScheme
        Public Property AntiAlias As Boolean
        Public Property AutoCloseTabs As Boolean
        Public Property CanReorderTabs As Boolean Implements IStripHost.StripCanReorder
        ''' <summary>
        ''' Ignored here: CloseRect always puts the close button at the right end of each tab.
        ''' DotNetBar puts it on the side this property names.
        ''' </summary>
        Public Property CloseButtonPosition As eTabCloseButtonPosition
        ''' <summary>
        ''' Nothing reads this in the stub, so no strip-level close button ever appears. In
        ''' DotNetBar it shows a close button on the tab strip that closes the selected tab.
        ''' </summary>
        Public Property CloseButtonVisible As Boolean
        Public Property KeyboardNavigationEnabled As Boolean = True
        Public Property ShowFocusRectangle As Boolean
        Public Property Style As eTabStripStyle
        ''' <summary>
        ''' TabCloseButtonHot and TabCloseButtonNormal are stored but never drawn; each tab's close
        ''' button is always the × text. DotNetBar paints these images as the close button,
        ''' switching to the hot one under the mouse.
        ''' </summary>
        Public Property TabCloseButtonHot As Image
        Public Property TabCloseButtonNormal As Image
        Public Property TabLayoutType As eTabLayoutType

        Public Sub New()
            Tabs = New TabsCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Strip = New TabStripView(Me) With {.Dock = DockStyle.Top}
            Controls.Add(Strip)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property SelectedTab As TabItem
            Get
                Return SelectedValue
            End Get
            Set(value As TabItem)
                If value Is SelectedValue OrElse (value IsNot Nothing AndAlso Not Tabs.Contains(value)) Then Return
                Dim old = SelectedValue
                SelectedValue = value
                ShowSelectedPanel()
                RaiseEvent SelectedTabChanged(Me, New TabStripTabChangedEventArgs(old, value))
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                Return If(SelectedValue Is Nothing, -1, Tabs.IndexOf(SelectedValue))
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < Tabs.Count Then
                    SelectedTab = Tabs(value)
                Else
                    PendingIndex = value
                End If
            End Set
        End Property

        Public ReadOnly Property SelectedPanel As TabControlPanel
            Get
                Return If(SelectedValue Is Nothing, Nothing, TryCast(SelectedValue.AttachedControl, TabControlPanel))
            End Get
        End Property

        Public Property SelectedTabFont As Font Implements IStripHost.StripSelectedFont
            Get
                Return SelectedFontValue
            End Get
            Set(value As Font)
                SelectedFontValue = value
                Strip.LayoutTabs()
            End Set
        End Property

        Public Property FixedTabSize As Size Implements IStripHost.StripFixedSize
            Get
                Return FixedSizeValue
            End Get
            Set(value As Size)
                FixedSizeValue = value
                Strip.LayoutTabs()
            End Set
        End Property

        Public Property CloseButtonOnTabsVisible As Boolean Implements IStripHost.StripCloseButtons
            Get
                Return CloseOnTabsValue
            End Get
            Set(value As Boolean)
                CloseOnTabsValue = value
                Strip.LayoutTabs()
            End Set
        End Property

        Public Property TabAlignment As eTabStripAlignment
            Get
                Return AlignmentValue
            End Get
            Set(value As eTabStripAlignment)
                AlignmentValue = value
                Strip.Dock = If(value = eTabStripAlignment.Bottom, DockStyle.Bottom, If(value = eTabStripAlignment.Left, DockStyle.Left, DockStyle.Top))
                Strip.LayoutTabs()
            End Set
        End Property

        Public Property TabsVisible As Boolean
            Get
                Return Strip.Visible
            End Get
            Set(value As Boolean)
                Strip.Visible = value
            End Set
        End Property

        Protected Overrides Sub OnContextMenuStripChanged(e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            Strip.ContextMenuStrip = ContextMenuStrip
        End Sub

        Public Overrides Property AllowDrop As Boolean
            Get
                Return MyBase.AllowDrop
            End Get
            Set(value As Boolean)
                MyBase.AllowDrop = value
                If Strip IsNot Nothing Then Strip.AllowDrop = value
            End Set
        End Property

        ' Makes a tab with its panel right after the selected tab; the selection stays.
        Public Function CreateTab(text As String) As TabItem
            Dim panel As New TabControlPanel With {.Dock = DockStyle.Fill}
            Dim tab As New TabItem With {.Text = text}
            tab.AttachedControl = panel
            Controls.Add(panel)
            Tabs.Insert(If(SelectedValue Is Nothing, Tabs.Count, Tabs.IndexOf(SelectedValue) + 1), tab)
            Return tab
        End Function

        ' Selects the next visible tab; False when the selected tab is the last.
        Public Function SelectNextTab() As Boolean
            For i = Tabs.IndexOf(SelectedValue) + 1 To Tabs.Count - 1
                If Tabs(i).Visible Then
                    SelectedTab = Tabs(i)
                    Return True
                End If
            Next
            Return False
        End Function

        Friend Sub TabsChanged()
            If SelectedValue Is Nothing AndAlso PendingIndex >= 0 AndAlso PendingIndex < Tabs.Count Then
                SelectedValue = Tabs(PendingIndex)
            End If
            ShowSelectedPanel()
        End Sub

        Private Sub ShowSelectedPanel()
            For Each tab As TabItem In Tabs
                If tab.AttachedControl IsNot Nothing Then tab.AttachedControl.Visible = (tab Is SelectedValue AndAlso tab.Visible)
            Next
            Dim panel = If(SelectedValue Is Nothing, Nothing, SelectedValue.AttachedControl)
            If panel IsNot Nothing AndAlso Controls.Contains(panel) AndAlso Controls.GetChildIndex(panel) <> 0 Then panel.BringToFront()
            Strip.LayoutTabs()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If Strip IsNot Nothing Then Strip.SendToBack()
            Dim panel = TryCast(e.Control, TabControlPanel)
            If panel IsNot Nothing Then panel.Visible = (panel.TabItem IsNot Nothing AndAlso panel.TabItem Is SelectedValue)
        End Sub

        Private Sub CloseTab(tab As TabItem)
            If Not AutoCloseTabs Then Return
            If tab Is SelectedValue Then SelectedTab = Neighbour(Tabs, tab)
            Tabs.Remove(tab)
            If tab.AttachedControl IsNot Nothing Then
                Controls.Remove(tab.AttachedControl)
                tab.AttachedControl.Dispose()
            End If
        End Sub

        ' The visible tab before the given one, else the one after it.
        Friend Shared Function Neighbour(Of T As {Class, IStripTab})(tabs As IEnumerable(Of T), tab As T) As T
            Dim shown = tabs.Where(Function(x) x.StripVisible OrElse x Is tab).ToList()
            Dim pos = shown.IndexOf(tab)
            If pos > 0 Then Return shown(pos - 1)
            If pos + 1 < shown.Count Then Return shown(pos + 1)
            Return Nothing
        End Function

        Private Function StripTabs() As IList Implements IStripHost.StripTabs
            Return Tabs
        End Function

        Private ReadOnly Property StripSelected As Object Implements IStripHost.StripSelected
            Get
                Return SelectedValue
            End Get
        End Property

        Private Sub StripSelect(tab As Object) Implements IStripHost.StripSelect
            SelectedTab = DirectCast(tab, TabItem)
        End Sub

        Private Sub StripClose(tab As Object) Implements IStripHost.StripClose
            CloseTab(DirectCast(tab, TabItem))
        End Sub

        Private Sub StripMove(tab As Object, newIndex As Integer) Implements IStripHost.StripMove
            Dim item = DirectCast(tab, TabItem)
            Dim oldIndex = Tabs.IndexOf(item)
            Dim selected = SelectedValue
            Tabs.RemoveAt(oldIndex)
            Tabs.Insert(newIndex, item)
            SelectedValue = selected
            ShowSelectedPanel()
            RaiseEvent TabMoved(Me, New TabStripTabMovedEventArgs(item, oldIndex, newIndex))
        End Sub

        Private Sub StripMouseClick(e As MouseEventArgs, isDouble As Boolean) Implements IStripHost.StripMouseClick
            If isDouble Then OnMouseDoubleClick(e) Else OnMouseClick(e)
        End Sub

        Private Sub StripDrag(e As DragEventArgs, isDrop As Boolean) Implements IStripHost.StripDrag
            If isDrop Then
                OnDragDrop(e)
            Else
                e.Effect = If((e.AllowedEffect And DragDropEffects.Copy) <> 0, DragDropEffects.Copy, e.AllowedEffect And DragDropEffects.Link)
                OnDragEnter(e)
            End If
        End Sub
    End Class

    Public Class SuperTabStripTabItemCloseEventArgs
        Inherits EventArgs

        Public ReadOnly Property Tab As SuperTabItem
        Public Property Cancel As Boolean

        Public Sub New(tab As SuperTabItem)
            Me.Tab = tab
        End Sub
    End Class

    Public Class SuperTabStripTabItemOpenEventArgs
        Inherits EventArgs

        Public ReadOnly Property Tab As SuperTabItem

        Public Sub New(tab As SuperTabItem)
            Me.Tab = tab
        End Sub
    End Class

    Public Class SuperTabStripSelectedTabChangedEventArgs
        Inherits EventArgs

        Public ReadOnly Property OldValue As SuperTabItem
        Public ReadOnly Property NewValue As SuperTabItem

        Public Sub New(oldValue As SuperTabItem, newValue As SuperTabItem)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub
    End Class

    Public Class SuperTabItem
        Inherits BaseItem
        Implements IStripTab

        Private ImageValue As Image
        Private AttachedValue As Control
        Private AnimateValue As Boolean

        Private ReadOnly Property Owner As SuperTabControl
            Get
                Return TryCast(Parent, SuperTabControl)
            End Get
        End Property

        Public Property Image As Image Implements IStripTab.StripImage
            Get
                Return ImageValue
            End Get
            Set(value As Image)
                If ImageValue IsNot Nothing Then ImageAnimator.StopAnimate(ImageValue, AddressOf FrameChanged)
                ImageValue = value
                StartAnimation()
                Changed()
            End Set
        End Property

        ' Animated images (GIF) play on the tab while this is on.
        Public Property EnableImageAnimation As Boolean
            Get
                Return AnimateValue
            End Get
            Set(value As Boolean)
                AnimateValue = value
                If Not value AndAlso ImageValue IsNot Nothing Then ImageAnimator.StopAnimate(ImageValue, AddressOf FrameChanged)
                StartAnimation()
            End Set
        End Property

        Public Property AttachedControl As Control
            Get
                Return AttachedValue
            End Get
            Set(value As Control)
                AttachedValue = value
                Dim panel = TryCast(value, SuperTabControlPanel)
                If panel IsNot Nothing AndAlso panel.TabItem IsNot Me Then panel.TabItem = Me
                If Owner IsNot Nothing Then Owner.TabsChanged()
            End Set
        End Property

        Public ReadOnly Property IsSelected As Boolean
            Get
                Return Owner IsNot Nothing AndAlso Owner.SelectedTab Is Me
            End Get
        End Property

        ' Raises the owner's TabItemClose; unless a handler cancels, the tab and its panel go.
        Public Sub Close()
            If Owner IsNot Nothing Then Owner.CloseTab(Me)
        End Sub

        Private Sub StartAnimation()
            If AnimateValue AndAlso ImageValue IsNot Nothing AndAlso ImageAnimator.CanAnimate(ImageValue) Then
                ImageAnimator.Animate(ImageValue, AddressOf FrameChanged)
            End If
        End Sub

        Private Sub FrameChanged(sender As Object, e As EventArgs)
            Dim o = Owner
            If o IsNot Nothing AndAlso o.IsHandleCreated Then o.BeginInvoke(New Action(AddressOf o.Strip.Invalidate))
        End Sub

        Protected Overrides Sub Changed()
            If Owner IsNot Nothing Then Owner.TabsChanged()
        End Sub

        Private ReadOnly Property StripText As String Implements IStripTab.StripText
            Get
                Return Text
            End Get
        End Property

        Private ReadOnly Property StripVisible As Boolean Implements IStripTab.StripVisible
            Get
                Return Visible
            End Get
        End Property
    End Class

    Public Class SuperTabControlPanel
        Inherits PanelEx

        Private TabItemValue As SuperTabItem

        Public Property TabItem As SuperTabItem
            Get
                Return TabItemValue
            End Get
            Set(value As SuperTabItem)
                TabItemValue = value
                If value IsNot Nothing AndAlso value.AttachedControl IsNot Me Then value.AttachedControl = Me
            End Set
        End Property
    End Class

    Public Class SuperTabControl
        Inherits Control
        Implements IStripHost

        Friend ReadOnly Strip As TabStripView
        Private SelectedValue As SuperTabItem
        Private PendingIndex As Integer
        Private SelectedFontValue As Font
        Private FixedSizeValue As Size
        Private CloseOnTabsValue As Boolean
        Private ReadOnly OpenedTabs As New HashSet(Of SuperTabItem)

        Public Event SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs)
        Public Event TabItemOpen(sender As Object, e As SuperTabStripTabItemOpenEventArgs)
        Public Event TabItemClose(sender As Object, e As SuperTabStripTabItemCloseEventArgs)
        Public Event TabMoved(sender As Object, e As TabStripTabMovedEventArgs)
        Public Event TabStripMouseClick(sender As Object, e As MouseEventArgs)
        Public Event TabStripMouseDoubleClick(sender As Object, e As MouseEventArgs)

        Public ReadOnly Property Tabs As SubItemsCollection
        Public Property ReorderTabsEnabled As Boolean = True Implements IStripHost.StripCanReorder

        Public Sub New()
            Tabs = New SubItemsCollection(Me, AddressOf TabsChanged)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Strip = New TabStripView(Me) With {.Dock = DockStyle.Top}
            Controls.Add(Strip)
        End Sub

        Public Property SelectedTab As SuperTabItem
            Get
                Return SelectedValue
            End Get
            Set(value As SuperTabItem)
                If value Is SelectedValue OrElse (value IsNot Nothing AndAlso Not Tabs.Contains(value)) Then Return
                Dim old = SelectedValue
                SelectedValue = value
                ShowSelectedPanel()
                RaiseEvent SelectedTabChanged(Me, New SuperTabStripSelectedTabChangedEventArgs(old, value))
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                Return If(SelectedValue Is Nothing, -1, Tabs.IndexOf(SelectedValue))
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < Tabs.Count Then
                    SelectedTab = TryCast(Tabs(value), SuperTabItem)
                Else
                    PendingIndex = value
                End If
            End Set
        End Property

        Public Property SelectedTabFont As Font Implements IStripHost.StripSelectedFont
            Get
                Return SelectedFontValue
            End Get
            Set(value As Font)
                SelectedFontValue = value
                Strip.LayoutTabs()
            End Set
        End Property

        ' Width and height of every tab; zero fits each tab to its text.
        Public Property FixedTabSize As Size Implements IStripHost.StripFixedSize
            Get
                Return FixedSizeValue
            End Get
            Set(value As Size)
                FixedSizeValue = value
                Strip.LayoutTabs()
            End Set
        End Property

        Public Property CloseButtonOnTabsVisible As Boolean Implements IStripHost.StripCloseButtons
            Get
                Return CloseOnTabsValue
            End Get
            Set(value As Boolean)
                CloseOnTabsValue = value
                Strip.LayoutTabs()
            End Set
        End Property

        Protected Overrides Sub OnContextMenuStripChanged(e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            Strip.ContextMenuStrip = ContextMenuStrip
        End Sub

        Public Overrides Property AllowDrop As Boolean
            Get
                Return MyBase.AllowDrop
            End Get
            Set(value As Boolean)
                MyBase.AllowDrop = value
                If Strip IsNot Nothing Then Strip.AllowDrop = value
            End Set
        End Property

        ' Makes a tab with its panel at the end (adding it raises TabItemOpen) and selects it.
        Public Function CreateTab(text As String) As SuperTabItem
            Dim panel As New SuperTabControlPanel With {.Dock = DockStyle.Fill}
            Dim tab As New SuperTabItem With {.Text = text}
            tab.AttachedControl = panel
            Controls.Add(panel)
            Tabs.Add(tab)
            SelectedTab = tab
            Return tab
        End Function

        ' Selects the next visible tab; False when the selected tab is the last.
        Public Function SelectNextTab() As Boolean
            For i = Tabs.IndexOf(SelectedValue) + 1 To Tabs.Count - 1
                If Tabs(i).Visible AndAlso TypeOf Tabs(i) Is SuperTabItem Then
                    SelectedTab = DirectCast(Tabs(i), SuperTabItem)
                    Return True
                End If
            Next
            Return False
        End Function

        Friend Sub CloseTab(tab As SuperTabItem)
            Dim e As New SuperTabStripTabItemCloseEventArgs(tab)
            RaiseEvent TabItemClose(Me, e)
            If e.Cancel Then Return
            If tab Is SelectedValue Then SelectedTab = TabControl.Neighbour(Tabs.OfType(Of SuperTabItem)(), tab)
            Tabs.Remove(tab)
            OpenedTabs.Remove(tab)
            If tab.AttachedControl IsNot Nothing Then
                Controls.Remove(tab.AttachedControl)
                tab.AttachedControl.Dispose()
            End If
        End Sub

        Friend Sub TabsChanged()
            If SelectedValue Is Nothing AndAlso PendingIndex >= 0 AndAlso PendingIndex < Tabs.Count Then
                SelectedValue = TryCast(Tabs(PendingIndex), SuperTabItem)
            End If
            ShowSelectedPanel()
            ' Each tab added to Tabs (by a designer or by CreateTab) raises TabItemOpen once.
            For Each added As SuperTabItem In Tabs.OfType(Of SuperTabItem)().Where(Function(t) Not OpenedTabs.Contains(t)).ToList()
                OpenedTabs.Add(added)
                RaiseEvent TabItemOpen(Me, New SuperTabStripTabItemOpenEventArgs(added))
            Next
        End Sub

        Private Sub ShowSelectedPanel()
            For Each tab As SuperTabItem In Tabs.OfType(Of SuperTabItem)()
                If tab.AttachedControl IsNot Nothing Then tab.AttachedControl.Visible = (tab Is SelectedValue AndAlso tab.Visible)
            Next
            Dim panel = If(SelectedValue Is Nothing, Nothing, SelectedValue.AttachedControl)
            If panel IsNot Nothing AndAlso Controls.Contains(panel) AndAlso Controls.GetChildIndex(panel) <> 0 Then panel.BringToFront()
            Strip.LayoutTabs()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If Strip IsNot Nothing Then Strip.SendToBack()
            Dim panel = TryCast(e.Control, SuperTabControlPanel)
            If panel IsNot Nothing Then panel.Visible = (panel.TabItem IsNot Nothing AndAlso panel.TabItem Is SelectedValue)
        End Sub

        Private Function StripTabs() As IList Implements IStripHost.StripTabs
            Return Tabs
        End Function

        Private ReadOnly Property StripSelected As Object Implements IStripHost.StripSelected
            Get
                Return SelectedValue
            End Get
        End Property

        ' A label in the strip (LabelItem) is shown but not selected or closed.
        Private Sub StripSelect(tab As Object) Implements IStripHost.StripSelect
            If TypeOf tab Is SuperTabItem Then SelectedTab = DirectCast(tab, SuperTabItem)
        End Sub

        Private Sub StripClose(tab As Object) Implements IStripHost.StripClose
            If TypeOf tab Is SuperTabItem Then CloseTab(DirectCast(tab, SuperTabItem))
        End Sub

        Private Sub StripMove(tab As Object, newIndex As Integer) Implements IStripHost.StripMove
            Dim item = DirectCast(tab, BaseItem)
            Dim oldIndex = Tabs.IndexOf(item)
            Dim selected = SelectedValue
            Tabs.RemoveAt(oldIndex)
            Tabs.Insert(newIndex, item)
            SelectedValue = selected
            ShowSelectedPanel()
            RaiseEvent TabMoved(Me, New TabStripTabMovedEventArgs(item, oldIndex, newIndex))
        End Sub

        Private Sub StripMouseClick(e As MouseEventArgs, isDouble As Boolean) Implements IStripHost.StripMouseClick
            If isDouble Then
                RaiseEvent TabStripMouseDoubleClick(Me, e)
            Else
                RaiseEvent TabStripMouseClick(Me, e)
            End If
        End Sub

        Private Sub StripDrag(e As DragEventArgs, isDrop As Boolean) Implements IStripHost.StripDrag
            If isDrop Then
                OnDragDrop(e)
            Else
                e.Effect = If((e.AllowedEffect And DragDropEffects.Copy) <> 0, DragDropEffects.Copy, e.AllowedEffect And DragDropEffects.Link)
                OnDragEnter(e)
            End If
        End Sub
    End Class

End Namespace
