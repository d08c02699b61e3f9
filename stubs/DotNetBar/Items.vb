' Stand-in for DevComponents DotNetBar (not available here): items and their hosts. Items are
' components; each makes a plain WinForms view (a flat button, a label, a flow panel) that its host
' (ItemPanel, ExplorerBar) shows. A click on a view raises the item's Click. A ButtonItem with
' SubItems drops them down as a ContextMenuStrip. ContextMenuBar hands items to controls as their
' context menus.

Imports System.Collections.ObjectModel

Namespace DevComponents.DotNetBar

    ' Items of a host or container; tells the owner when the list changes.
    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)

        Private ReadOnly Owner As Object
        Private ReadOnly Changed As Action

        Friend Sub New(owner As Object, changed As Action)
            Me.Owner = owner
            Me.Changed = changed
        End Sub

        Public Sub AddRange(newItems As BaseItem())
            For Each entry As BaseItem In newItems
                Items.Add(entry)
                entry.Parent = Owner
            Next
            OnChanged()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            item.Parent = Owner
            OnChanged()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As BaseItem)
            MyBase.SetItem(index, item)
            item.Parent = Owner
            OnChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Items(index).Parent = Nothing
            MyBase.RemoveItem(index)
            OnChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each entry As BaseItem In Items
                entry.Parent = Nothing
            Next
            MyBase.ClearItems()
            OnChanged()
        End Sub

        Private Sub OnChanged()
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

    Public MustInherit Class BaseItem
        Inherits System.ComponentModel.Component

        Friend Shared ReadOnly Tips As New ToolTip()
        Friend Parent As Object
        Private ViewControl As Control
        Private TextValue As String = ""
        Private VisibleValue As Boolean = True
        Private EnabledValue As Boolean = True
        Private TooltipValue As String

        Public Event Click As EventHandler

        Public Sub New()
            SubItems = New SubItemsCollection(Me, AddressOf SubItemsChanged)
        End Sub

        Public Property Name As String

        Public ReadOnly Property SubItems As SubItemsCollection

        Public Property Cursor As Cursor

        Public Property Text As String
            Get
                Return TextValue
            End Get
            Set(value As String)
                TextValue = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return VisibleValue
            End Get
            Set(value As Boolean)
                VisibleValue = value
                Changed()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return EnabledValue
            End Get
            Set(value As Boolean)
                EnabledValue = value
                Changed()
            End Set
        End Property

        Public Property Tooltip As String
            Get
                Return TooltipValue
            End Get
            Set(value As String)
                TooltipValue = value
                Changed()
            End Set
        End Property

        ' The control that shows this item in a host; made on first use.
        Friend Function GetView() As Control
            If ViewControl Is Nothing Then
                ViewControl = CreateView()
                If ViewControl IsNot Nothing Then
                    AddHandler ViewControl.Click, Sub(s, e) OnViewClick(ViewControl)
                    UpdateView(ViewControl)
                    FillView(ViewControl)
                End If
            End If
            Return ViewControl
        End Function

        Protected Friend Overridable Function CreateView() As Control
            Return New Label With {.AutoSize = True}
        End Function

        ' Copies the item's properties onto its view.
        Protected Friend Overridable Sub UpdateView(view As Control)
            ' DotNetBar renders its text markup as formatted text, with styles such as bold or
            ' colour, but here the tags are only removed and everything between them is kept.
            view.Text = System.Text.RegularExpressions.Regex.Replace(If(Text, ""), "<[^>]*>", "") ' text markup shows as plain text
            view.Visible = Visible
            view.Enabled = Enabled
            If Cursor IsNot Nothing Then view.Cursor = Cursor
            Tips.SetToolTip(view, Tooltip)
        End Sub

        ' Puts the views of the subitems into the item's view (containers only).
        Protected Friend Overridable Sub FillView(view As Control)
        End Sub

        Protected Overridable Sub Changed()
            If ViewControl IsNot Nothing Then UpdateView(ViewControl)
        End Sub

        Private Sub SubItemsChanged()
            If ViewControl IsNot Nothing Then FillView(ViewControl)
        End Sub

        ' A click on the item's view in a host.
        Protected Friend Overridable Sub OnViewClick(view As Control)
            PerformClick()
        End Sub

        ' A click from a host, a menu or a shortcut.
        Public Overridable Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        ' Menu entries for a list of items, as a ContextMenuStrip shows them.
        Friend Shared Function MenuItems(items As IEnumerable(Of BaseItem)) As ToolStripItem()
            Dim result As New List(Of ToolStripItem)
            For Each item In items
                If Not item.Visible Then Continue For
                If TypeOf item Is ItemContainer Then
                    result.AddRange(MenuItems(item.SubItems))
                ElseIf TypeOf item Is ControlContainerItem Then
                    Dim c = DirectCast(item, ControlContainerItem).Control
                    If c IsNot Nothing Then result.Add(New ToolStripControlHost(c))
                ElseIf TypeOf item Is LabelItem Then
                    Dim label As New ToolStripLabel(item.Text)
                    Dim source = item
                    AddHandler label.Click, Sub(s, e) source.PerformClick()
                    result.Add(label)
                Else
                    Dim entry As New ToolStripMenuItem(item.Text) With {.Enabled = item.Enabled, .ToolTipText = item.Tooltip}
                    If TypeOf item Is ButtonItem Then
                        entry.Image = DirectCast(item, ButtonItem).Image
                        entry.Checked = DirectCast(item, ButtonItem).Checked
                    End If
                    If item.SubItems.Count > 0 Then
                        entry.DropDownItems.AddRange(MenuItems(item.SubItems))
                    Else
                        Dim source = item
                        AddHandler entry.Click, Sub(s, e) source.PerformClick()
                    End If
                    result.Add(entry)
                End If
            Next
            Return result.ToArray()
        End Function

        ' Lays the views of items into a panel, in order.
        Friend Shared Sub FillPanel(panel As Control, items As IEnumerable(Of BaseItem))
            panel.SuspendLayout()
            panel.Controls.Clear()
            For Each item In items
                Dim view = item.GetView()
                If view IsNot Nothing Then panel.Controls.Add(view)
            Next
            panel.ResumeLayout()
        End Sub

        Friend Shared Function FlowFor(orientation As eOrientation) As FlowDirection
            Return If(orientation = eOrientation.Vertical, FlowDirection.TopDown, FlowDirection.LeftToRight)
        End Function
    End Class

    Public Class ButtonItem
        Inherits BaseItem

        Private CheckedValue As Boolean
        Private ImageValue As Image
        Private ForeColorValue As Color = Color.Empty
        Private ImagePositionValue As eImagePosition

        Public Property AutoCheckOnClick As Boolean
        ''' <summary>
        ''' ButtonStyle, ColorTable, FixedSize, HotFontUnderline, HotForeColor, HotTrackingStyle,
        ''' ImageFixedSize and PopupAnimation are only stored, and the view never reads them. In
        ''' DotNetBar they decide what the button shows, its colours, its size, its mouse-over look
        ''' and how its popup opens.
        ''' </summary>
        Public Property ButtonStyle As eButtonStyle
        Public Property ColorTable As eButtonColor
        Public Property FixedSize As Size
        Public Property HotFontUnderline As Boolean
        Public Property HotForeColor As Color
        Public Property HotTrackingStyle As eHotTrackingStyle
        Public Property ImageFixedSize As Size
        Public Property PopupAnimation As ePopupAnimation
        Public ReadOnly Property Shortcuts As New List(Of eShortcut)

        Public Property Checked As Boolean
            Get
                Return CheckedValue
            End Get
            Set(value As Boolean)
                CheckedValue = value
                Changed()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return ImageValue
            End Get
            Set(value As Image)
                ImageValue = value
                Changed()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return ForeColorValue
            End Get
            Set(value As Color)
                ForeColorValue = value
                Changed()
            End Set
        End Property

        Public Property ImagePosition As eImagePosition
            Get
                Return ImagePositionValue
            End Get
            Set(value As eImagePosition)
                ImagePositionValue = value
                Changed()
            End Set
        End Property

        Protected Friend Overrides Function CreateView() As Control
            Dim b As New Button With {.AutoSize = True, .FlatStyle = FlatStyle.Flat, .UseVisualStyleBackColor = False}
            b.FlatAppearance.BorderSize = 0
            Return b
        End Function

        Protected Friend Overrides Sub UpdateView(view As Control)
            MyBase.UpdateView(view)
            Dim b = DirectCast(view, Button)
            b.Image = Image
            b.TextImageRelation = If(ImagePosition = eImagePosition.Top, TextImageRelation.ImageAboveText, TextImageRelation.ImageBeforeText)
            If Not ForeColor.IsEmpty Then b.ForeColor = ForeColor
            b.BackColor = If(Checked, SystemColors.GradientInactiveCaption, Color.Transparent)
        End Sub

        Protected Friend Overrides Sub OnViewClick(view As Control)
            PerformClick()
            If SubItems.Any(Function(i) i.Visible) Then
                Dim menu As New ContextMenuStrip()
                menu.Items.AddRange(MenuItems(SubItems))
                menu.Show(view, New Point(0, view.Height))
            End If
        End Sub

        Public Overrides Sub PerformClick()
            If AutoCheckOnClick Then Checked = Not Checked
            MyBase.PerformClick()
        End Sub
    End Class

    ' A colour button: a click asks for a colour and keeps it in SelectedColor.
    Public Class ColorPickerDropDown
        Inherits ButtonItem

        Public Property SelectedColor As Color

        ''' <summary>
        ''' Every click opens a modal ColorDialog, including a click raised from a menu entry or a
        ''' shortcut. DotNetBar's colour picker instead drops down a colour palette from the button.
        ''' </summary>
        Public Overrides Sub PerformClick()
            Using dialog As New ColorDialog With {.Color = SelectedColor}
                If dialog.ShowDialog() = DialogResult.OK Then SelectedColor = dialog.Color
            End Using
            MyBase.PerformClick()
        End Sub
    End Class

    ' In a SuperTabControl's Tabs, a label is shown in the tab strip like a tab.
    Public Class LabelItem
        Inherits BaseItem
        Implements IStripTab

        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property Font As Font
        Public Property Width As Integer
        Public Property Height As Integer
        Public Property PaddingTop As Integer
        Public Property PaddingBottom As Integer

        Protected Friend Overrides Sub UpdateView(view As Control)
            MyBase.UpdateView(view)
            If Not BackColor.IsEmpty Then view.BackColor = BackColor
            If Not ForeColor.IsEmpty Then view.ForeColor = ForeColor
            If Font IsNot Nothing Then view.Font = Font
            view.Padding = New Padding(2, PaddingTop, 2, PaddingBottom)
            If Width > 0 OrElse Height > 0 Then
                DirectCast(view, Label).AutoSize = False
                view.Size = New Size(If(Width > 0, Width, view.PreferredSize.Width), If(Height > 0, Height, view.PreferredSize.Height))
            End If
        End Sub

        Protected Overrides Sub Changed()
            MyBase.Changed()
            If TypeOf Parent Is SuperTabControl Then DirectCast(Parent, SuperTabControl).TabsChanged()
        End Sub

        Private ReadOnly Property StripText As String Implements IStripTab.StripText
            Get
                Return Text
            End Get
        End Property

        Private ReadOnly Property StripImage As Image Implements IStripTab.StripImage
            Get
                Return Nothing
            End Get
        End Property

        Private ReadOnly Property StripVisible As Boolean Implements IStripTab.StripVisible
            Get
                Return Visible
            End Get
        End Property
    End Class

    ' A row or column of items.
    Public Class ItemContainer
        Inherits BaseItem

        Private OrientationValue As eOrientation
        Private MultiLineValue As Boolean

        ''' <summary>
        ''' ResizeItemsToFit and BackgroundStyle are kept but never applied to the flow panel.
        ''' DotNetBar uses them to size the subitems to the container and to paint the container's
        ''' background.
        ''' </summary>
        Public Property ResizeItemsToFit As Boolean = True
        Public ReadOnly Property BackgroundStyle As New ElementStyle

        ' Designers set these after the container is in its host: the view follows them.
        Public Property LayoutOrientation As eOrientation
            Get
                Return OrientationValue
            End Get
            Set(value As eOrientation)
                OrientationValue = value
                Changed()
            End Set
        End Property

        Public Property MultiLine As Boolean
            Get
                Return MultiLineValue
            End Get
            Set(value As Boolean)
                MultiLineValue = value
                Changed()
            End Set
        End Property

        Protected Friend Overrides Function CreateView() As Control
            Return New FlowLayoutPanel With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Margin = New Padding(0)}
        End Function

        Protected Friend Overrides Sub UpdateView(view As Control)
            MyBase.UpdateView(view)
            Dim flow = DirectCast(view, FlowLayoutPanel)
            flow.FlowDirection = FlowFor(LayoutOrientation)
            flow.WrapContents = MultiLine AndAlso LayoutOrientation = eOrientation.Horizontal
        End Sub

        Protected Friend Overrides Sub FillView(view As Control)
            FillPanel(view, SubItems)
        End Sub
    End Class

    ' Hosts a control among items.
    Public Class ControlContainerItem
        Inherits BaseItem

        Private ControlValue As Control

        Public Property Control As Control
            Get
                Return ControlValue
            End Get
            Set(value As Control)
                ControlValue = value
                Changed()
            End Set
        End Property

        Protected Friend Overrides Function CreateView() As Control
            Return New Panel With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink}
        End Function

        Protected Friend Overrides Sub UpdateView(view As Control)
            view.Visible = Visible
            view.Enabled = Enabled
            If Control IsNot Nothing AndAlso Control.Parent IsNot view Then
                view.Controls.Clear()
                Control.Location = Point.Empty
                view.Controls.Add(Control)
            End If
        End Sub
    End Class

    ' A group of items under a title; a click on the title folds the group.
    Public Class ExplorerBarGroupItem
        Inherits BaseItem

        Private ExpandedValue As Boolean = True

        ''' <summary>
        ''' BackStyle, TitleHotStyle, DropShadow and the Expand colours are only stored, and of
        ''' TitleStyle only the text and back colours reach the title label. DotNetBar paints the
        ''' group body, the hovered title, the shadow and the expand button from these.
        ''' </summary>
        Public ReadOnly Property BackStyle As New ElementStyle
        Public ReadOnly Property TitleStyle As New ElementStyle
        Public ReadOnly Property TitleHotStyle As New ElementStyle
        Public Property DropShadow As Boolean
        Public Property ExpandBackColor As Color
        Public Property ExpandBorderColor As Color
        Public Property ExpandForeColor As Color
        Public Property ExpandHotBackColor As Color
        Public Property ExpandHotBorderColor As Color
        Public Property ExpandHotForeColor As Color

        Public Property Expanded As Boolean
            Get
                Return ExpandedValue
            End Get
            Set(value As Boolean)
                ExpandedValue = value
                Changed()
            End Set
        End Property

        Protected Friend Overrides Function CreateView() As Control
            Dim group As New FlowLayoutPanel With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}
            Dim title As New Label With {.AutoSize = True, .Font = New Font(Control.DefaultFont, FontStyle.Bold), .Cursor = Cursors.Hand}
            AddHandler title.Click, Sub(s, e) Expanded = Not Expanded
            Dim body As New FlowLayoutPanel With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}
            group.Controls.Add(title)
            group.Controls.Add(body)
            Return group
        End Function

        Protected Friend Overrides Sub UpdateView(view As Control)
            view.Visible = Visible
            view.Enabled = Enabled
            view.Controls(0).Text = Text
            If Not TitleStyle.TextColor.IsEmpty Then view.Controls(0).ForeColor = TitleStyle.TextColor
            If Not TitleStyle.BackColor.IsEmpty Then view.Controls(0).BackColor = TitleStyle.BackColor
            view.Controls(1).Visible = Expanded
        End Sub

        Protected Friend Overrides Sub FillView(view As Control)
            FillPanel(view.Controls(1), SubItems)
        End Sub
    End Class

    ' Shows items in a row or a column and runs their shortcuts while its form is active.
    Public Class ItemPanel
        Inherits FlowLayoutPanel

        Private OrientationValue As eOrientation
        Private HookedForm As Form

        Public ReadOnly Property Items As SubItemsCollection
        ''' <summary>
        ''' BackgroundStyle is stored but not painted, so the panel keeps the plain FlowLayoutPanel
        ''' look rather than the background that DotNetBar draws from this style.
        ''' </summary>
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property ContainerControlProcessDialogKey As Boolean

        Public Sub New()
            Items = New SubItemsCollection(Me, Sub() BaseItem.FillPanel(Me, Items))
            WrapContents = True
        End Sub

        Public Property LayoutOrientation As eOrientation
            Get
                Return OrientationValue
            End Get
            Set(value As eOrientation)
                OrientationValue = value
                FlowDirection = BaseItem.FlowFor(value)
                WrapContents = (value = eOrientation.Horizontal)
            End Set
        End Property

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            HookForm()
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            HookForm()
        End Sub

        Private Sub HookForm()
            Dim form = FindForm()
            If form Is Nothing OrElse form Is HookedForm Then Return
            If HookedForm IsNot Nothing Then RemoveHandler HookedForm.KeyDown, AddressOf FormKeyDown
            HookedForm = form
            form.KeyPreview = True
            AddHandler form.KeyDown, AddressOf FormKeyDown
        End Sub

        Private Sub FormKeyDown(sender As Object, e As KeyEventArgs)
            Dim item = FindShortcut(Items, e.KeyData)
            If item IsNot Nothing Then
                e.Handled = True
                e.SuppressKeyPress = True
                item.PerformClick()
            End If
        End Sub

        Private Shared Function FindShortcut(items As IEnumerable(Of BaseItem), keys As Keys) As ButtonItem
            For Each item In items
                Dim button = TryCast(item, ButtonItem)
                If button IsNot Nothing AndAlso button.Enabled AndAlso button.Shortcuts.Contains(CType(keys, eShortcut)) Then Return button
                Dim inner = FindShortcut(item.SubItems, keys)
                If inner IsNot Nothing Then Return inner
            Next
            Return Nothing
        End Function
    End Class

    ' A column of ExplorerBarGroupItem groups.
    Public Class ExplorerBar
        Inherits FlowLayoutPanel
        Implements System.ComponentModel.ISupportInitialize

        Public ReadOnly Property Groups As SubItemsCollection
        ''' <summary>
        ''' BackStyle, ColorScheme, GroupImages, Images and StockStyle are only stored here. In
        ''' DotNetBar they give the bar its background and colours, and supply the images of its
        ''' groups and items.
        ''' </summary>
        Public ReadOnly Property BackStyle As New ElementStyle
        Public ReadOnly Property ColorScheme As New ColorScheme
        Public Property GroupImages As ImageList
        Public Property Images As ImageList
        Public Property StockStyle As eExplorerBarStockStyle

        Public Sub New()
            Groups = New SubItemsCollection(Me, Sub() BaseItem.FillPanel(Me, Groups))
            FlowDirection = FlowDirection.TopDown
            WrapContents = False
            AutoScroll = True
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ' Holds items that serve as context menus: SetContextMenuEx gives a control a menu made of an
    ' item's SubItems.
    Public Class ContextMenuBar
        Inherits Control

        Public ReadOnly Property Items As SubItemsCollection

        Public Sub New()
            Items = New SubItemsCollection(Me, Nothing)
            Visible = False
        End Sub

        Public Sub SetContextMenuEx(target As Control, item As BaseItem)
            If item Is Nothing Then
                target.ContextMenuStrip = Nothing
                Return
            End If
            Dim menu As New ContextMenuStrip()
            AddHandler menu.Opening,
                Sub(s, e)
                    menu.Items.Clear()
                    menu.Items.AddRange(BaseItem.MenuItems(item.SubItems))
                    e.Cancel = (menu.Items.Count = 0)
                End Sub
            target.ContextMenuStrip = menu
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Metro

    ' A tile: a title line over the text, fixed size.
    Public Class MetroTileItem
        Inherits BaseItem

        Public Property TileSize As Size = New Size(150, 60)
        Public ReadOnly Property TileStyle As New ElementStyle
        Public Property TitleText As String = ""
        Public Property TitleTextColor As Color = Color.Empty

        Protected Friend Overrides Function CreateView() As Control
            Dim b As New Button With {.FlatStyle = FlatStyle.Flat, .TextAlign = ContentAlignment.MiddleLeft, .UseVisualStyleBackColor = False}
            b.FlatAppearance.BorderSize = 0
            Return b
        End Function

        Protected Friend Overrides Sub UpdateView(view As Control)
            MyBase.UpdateView(view)
            view.Text = TitleText & vbCrLf & Text
            view.Size = TileSize
            If Not TileStyle.BackColor.IsEmpty Then view.BackColor = TileStyle.BackColor
            If Not TitleTextColor.IsEmpty Then view.ForeColor = TitleTextColor
        End Sub
    End Class

End Namespace
