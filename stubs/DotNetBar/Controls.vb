' Stand-in for DevComponents DotNetBar (not available here): the controls, each on the nearest
' WinForms control with a plain look. ButtonX on Button, PanelEx on Panel (draws its Text, colours
' and background image), ExpandablePanel on PanelEx with a title bar, TextBoxX on TextBox (custom
' buttons, watermark), CheckBoxX on CheckBox, ComboBoxEx on ComboBox, IntegerInput on NumericUpDown,
' Slider on TrackBar, ProgressBarX on ProgressBar, WarningBox a bar with text, options link and
' close button, DataGridViewButtonXColumn a button column that draws its image.

Namespace DevComponents.DotNetBar

    Public Class ButtonX
        Inherits Button

        ''' <summary>
        ''' AntiAlias, ColorTable, Shape and Style are only stored in this stub; the button is
        ''' painted as a plain WinForms button, not in the DotNetBar colour scheme or shape.
        ''' </summary>
        Public Property AntiAlias As Boolean
        Public Property ColorTable As eButtonColor
        Public Property FocusCuesEnabled As Boolean = True
        Public Property Shape As ShapeDescriptor
        Public Property Style As eDotNetBarStyle

        ' A DotNetBar button paints its face from its ColorTable, so a transparent one, or one on a
        ' dark parent, still shows as a button.
        Public Sub New()
            BackColor = SystemColors.Control
        End Sub

        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                MyBase.BackColor = If(value = Color.Transparent, SystemColors.Control, value)
            End Set
        End Property

        Protected Overrides ReadOnly Property ShowFocusCues As Boolean
            Get
                Return FocusCuesEnabled AndAlso MyBase.ShowFocusCues
            End Get
        End Property
    End Class

    ' A button that asks for a colour and shows it in a small square.
    Public Class ColorPickerButton
        Inherits ButtonX

        Private SelectedColorValue As Color = Color.Black

        Public Property SelectedColorImageRectangle As Rectangle = New Rectangle(2, 2, 12, 12)

        Public Sub New()
            ImageAlign = ContentAlignment.MiddleLeft
            TextImageRelation = TextImageRelation.ImageBeforeText
            Padding = New Padding(20, 0, 0, 0)
        End Sub

        Public Property SelectedColor As Color
            Get
                Return SelectedColorValue
            End Get
            Set(value As Color)
                SelectedColorValue = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            ' This stub opens the standard Windows colour dialog on each click, whereas
            ' DotNetBar's ColorPickerButton drops down its own colour picker.
            Using dialog As New ColorDialog With {.Color = SelectedColor}
                If dialog.ShowDialog(Me) = DialogResult.OK Then SelectedColor = dialog.Color
            End Using
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r = SelectedColorImageRectangle
            Dim swatch As New Rectangle(2 + r.X, (Height - 16) \ 2 + r.Y, r.Width, r.Height)
            Using b As New SolidBrush(SelectedColor)
                e.Graphics.FillRectangle(b, swatch)
            End Using
            e.Graphics.DrawRectangle(SystemPens.ControlDark, swatch)
        End Sub
    End Class

    ' A panel that paints its Style (colour, background image, border) and its Text.
    Public Class PanelEx
        Inherits Panel

        Public ReadOnly Property Style As New ItemStyle
        ''' <summary>
        ''' CanvasColor and ColorSchemeStyle are only stored in this stub and take no part in
        ''' painting.
        ''' </summary>
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        <System.ComponentModel.Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            Dim g = e.Graphics
            Dim back = Style.BackColor1.Color
            If back.A > 0 Then
                Using b As New SolidBrush(back)
                    g.FillRectangle(b, ClientRectangle)
                End Using
            End If
            Dim img = Style.BackgroundImage
            If img Is Nothing Then Return
            Dim area = ClientRectangle
            Select Case Style.BackgroundImagePosition
                Case eBackgroundImagePosition.Stretch
                    g.DrawImage(img, area)
                Case eBackgroundImagePosition.Tile
                    Using b As New TextureBrush(img)
                        g.FillRectangle(b, area)
                    End Using
                Case eBackgroundImagePosition.Center
                    g.DrawImage(img, (area.Width - img.Width) \ 2, (area.Height - img.Height) \ 2, img.Width, img.Height)
                Case eBackgroundImagePosition.MiddleRight
                    g.DrawImage(img, area.Width - img.Width, (area.Height - img.Height) \ 2, img.Width, img.Height)
                Case eBackgroundImagePosition.BottomRight
                    g.DrawImage(img, area.Width - img.Width, area.Height - img.Height, img.Width, img.Height)
            End Select
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            If Style.Border <> eBorderType.None Then
                Using pen As New Pen(If(Style.BorderColor.Color.IsEmpty, SystemColors.ControlDark, Style.BorderColor.Color))
                    Dim r = New Rectangle(0, 0, Width - 1, Height - 1)
                    If (Style.BorderSide And eBorderSide.Left) <> 0 Then g.DrawLine(pen, r.Left, r.Top, r.Left, r.Bottom)
                    If (Style.BorderSide And eBorderSide.Right) <> 0 Then g.DrawLine(pen, r.Right, r.Top, r.Right, r.Bottom)
                    If (Style.BorderSide And eBorderSide.Top) <> 0 Then g.DrawLine(pen, r.Left, r.Top, r.Right, r.Top)
                    If (Style.BorderSide And eBorderSide.Bottom) <> 0 OrElse Style.Border = eBorderType.BottomLine Then g.DrawLine(pen, r.Left, r.Bottom, r.Right, r.Bottom)
                End Using
            End If
            If String.IsNullOrEmpty(Text) Then Return
            Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak
            If Style.Alignment = StringAlignment.Center Then flags = flags Or TextFormatFlags.HorizontalCenter
            If Style.Alignment = StringAlignment.Far Then flags = flags Or TextFormatFlags.Right
            TextRenderer.DrawText(g, Text, If(Style.Font, Font), ContentArea(), If(Style.ForeColor.Color.IsEmpty, ForeColor, Style.ForeColor.Color), flags)
        End Sub

        Friend Overridable Function ContentArea() As Rectangle
            Return ClientRectangle
        End Function
    End Class

    ' A PanelEx with a title bar (TitleText) above its contents.
    Public Class ExpandablePanel
        Inherits PanelEx

        Private TitleTextValue As String = ""
        Private TitleHeightValue As Integer = 26

        Public ReadOnly Property TitleStyle As New ItemStyle
        ''' <summary>
        ''' This stub draws no expand button and the panel never collapses, whatever this is set to;
        ''' in DotNetBar the title-bar button expands and collapses the panel.
        ''' </summary>
        Public Property ExpandButtonVisible As Boolean = True

        Public Property TitleText As String
            Get
                Return TitleTextValue
            End Get
            Set(value As String)
                TitleTextValue = value
                Invalidate()
            End Set
        End Property

        Public Property TitleHeight As Integer
            Get
                Return TitleHeightValue
            End Get
            Set(value As Integer)
                TitleHeightValue = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r = MyBase.DisplayRectangle
                Return New Rectangle(r.X, r.Y + TitleHeight, r.Width, Math.Max(0, r.Height - TitleHeight))
            End Get
        End Property

        Friend Overrides Function ContentArea() As Rectangle
            Return New Rectangle(0, TitleHeight, Width, Math.Max(0, Height - TitleHeight))
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim bar As New Rectangle(0, 0, Width, TitleHeight)
            Using b As New SolidBrush(If(TitleStyle.BackColor1.Color.IsEmpty, SystemColors.ControlLight, TitleStyle.BackColor1.Color))
                e.Graphics.FillRectangle(b, bar)
            End Using
            Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis
            If TitleStyle.Alignment = StringAlignment.Center Then flags = flags Or TextFormatFlags.HorizontalCenter
            TextRenderer.DrawText(e.Graphics, TitleText, If(TitleStyle.Font, Font), bar, If(TitleStyle.ForeColor.Color.IsEmpty, ForeColor, TitleStyle.ForeColor.Color), flags)
        End Sub
    End Class

    Public Class ExpandableSplitter
        Inherits Splitter
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ' Text, image, visibility and state of one of TextBoxX's custom buttons.
    Public Class InputButtonSettings
        Private ReadOnly Owner As TextBoxX
        Private TextValue As String = ""
        Private ImageValue As Image
        Private VisibleValue As Boolean
        Private EnabledValue As Boolean = True
        Friend View As Label

        Friend Sub New(owner As TextBoxX)
            Me.Owner = owner
        End Sub

        Public Property Text As String
            Get
                Return TextValue
            End Get
            Set(value As String)
                TextValue = value
                Owner.UpdateButton(Me)
            End Set
        End Property

        Public Property Image As Image
            Get
                Return ImageValue
            End Get
            Set(value As Image)
                ImageValue = value
                Owner.UpdateButton(Me)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return VisibleValue
            End Get
            Set(value As Boolean)
                VisibleValue = value
                Owner.UpdateButton(Me)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return EnabledValue
            End Get
            Set(value As Boolean)
                EnabledValue = value
                Owner.UpdateButton(Me)
            End Set
        End Property
    End Class

    ' A TextBox with up to two custom buttons (clickable labels) at its right edge and a watermark
    ' shown while it is empty and not focused.
    Public Class TextBoxX
        Inherits TextBox

        Private Shared ReadOnly Tips As New ToolTip()
        Private ReadOnly Watermark As New Label With {.AutoSize = True, .Location = New Point(1, 1), .Cursor = Cursors.IBeam, .Visible = False}
        Private WatermarkColorValue As Color = SystemColors.GrayText

        Public Event ButtonCustomClick As EventHandler
        Public Event ButtonCustom2Click As EventHandler

        ''' <summary>
        ''' Border and FocusHighlightColor are only stored in this stub: the box keeps the plain
        ''' TextBox border and does not change colour on focus as DotNetBar's TextBoxX can.
        ''' </summary>
        Public ReadOnly Property Border As New ElementStyle
        Public ReadOnly Property ButtonCustom As InputButtonSettings
        Public ReadOnly Property ButtonCustom2 As InputButtonSettings
        Public Property FocusHighlightColor As Color

        Public Sub New()
            ButtonCustom = New InputButtonSettings(Me)
            ButtonCustom2 = New InputButtonSettings(Me)
            AddHandler Watermark.Click, Sub(s, e)
                                            Focus()
                                            OnClick(e)
                                        End Sub
            Controls.Add(Watermark)
        End Sub

        Public Property WatermarkText As String
            Get
                Return Watermark.Text
            End Get
            Set(value As String)
                Watermark.Text = value
                UpdateWatermark()
            End Set
        End Property

        Public Property WatermarkColor As Color
            Get
                Return WatermarkColorValue
            End Get
            Set(value As Color)
                WatermarkColorValue = value
                Watermark.ForeColor = value
            End Set
        End Property

        Public Property WatermarkFont As Font
            Get
                Return Watermark.Font
            End Get
            Set(value As Font)
                Watermark.Font = value
            End Set
        End Property

        Private Sub UpdateWatermark()
            If Watermark Is Nothing Then Return
            Watermark.BackColor = BackColor
            Watermark.ForeColor = WatermarkColorValue
            Watermark.Visible = Watermark.Text <> "" AndAlso TextLength = 0 AndAlso Not Focused
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            UpdateWatermark()
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If Watermark IsNot Nothing Then Watermark.Visible = False
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.OnLostFocus(e)
            UpdateWatermark()
        End Sub

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            If Watermark IsNot Nothing Then Watermark.BackColor = BackColor
        End Sub

        ' Shows, hides and refreshes the button of one custom button setting.
        Friend Sub UpdateButton(settings As InputButtonSettings)
            If settings.View Is Nothing Then
                If Not settings.Visible Then Return
                Dim b As New Label With {.Dock = DockStyle.Right, .Cursor = Cursors.Hand, .TextAlign = ContentAlignment.MiddleCenter, .ImageAlign = ContentAlignment.MiddleCenter}
                AddHandler b.Click, Sub(s, e) If settings Is ButtonCustom Then OnButtonCustomClick(e) Else OnButtonCustom2Click(e)
                settings.View = b
                Controls.Add(b)
                b.BringToFront()
            End If
            Dim v = settings.View
            v.Visible = settings.Visible
            v.Enabled = settings.Enabled
            v.Image = settings.Image
            v.Text = If(settings.Image Is Nothing, settings.Text, "")
            Tips.SetToolTip(v, settings.Text)
            v.Width = If(settings.Image IsNot Nothing, settings.Image.Width + 6, TextRenderer.MeasureText(settings.Text, Font).Width + 8)
        End Sub

        Protected Overridable Sub OnButtonCustomClick(e As EventArgs)
            RaiseEvent ButtonCustomClick(Me, e)
        End Sub

        Protected Overridable Sub OnButtonCustom2Click(e As EventArgs)
            RaiseEvent ButtonCustom2Click(Me, e)
        End Sub
    End Class

    ' A CheckBox; with CheckBoxStyle RadioButton it unchecks the other radio-style CheckBoxX
    ' beside it when checked.
    Public Class CheckBoxX
        Inherits CheckBox

        Private CheckBoxStyleValue As eCheckBoxStyle

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        ''' <summary>
        ''' These images are only stored in this stub; the standard check mark is drawn instead.
        ''' </summary>
        Public Property CheckBoxImageChecked As Image
        Public Property CheckBoxImageUnChecked As Image
        Public Property CheckBoxImageIndeterminate As Image
        Public Property CheckValue As Object
        Public Property Style As eDotNetBarStyle

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property

        Public Property CheckBoxStyle As eCheckBoxStyle
            Get
                Return CheckBoxStyleValue
            End Get
            Set(value As eCheckBoxStyle)
                CheckBoxStyleValue = value
                AutoCheck = (value = eCheckBoxStyle.CheckBox)
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If CheckBoxStyle = eCheckBoxStyle.RadioButton Then Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If CheckBoxStyle = eCheckBoxStyle.RadioButton AndAlso Checked AndAlso Parent IsNot Nothing Then
                For Each other In Parent.Controls.OfType(Of CheckBoxX)()
                    If other IsNot Me AndAlso other.CheckBoxStyle = eCheckBoxStyle.RadioButton Then other.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    Public Class ComboBoxEx
        Inherits ComboBox

        ' Fills the list with the names of the installed font families.
        Public Sub LoadFonts()
            Items.Clear()
            Using fonts As New System.Drawing.Text.InstalledFontCollection()
                For Each family In fonts.Families
                    Items.Add(family.Name)
                Next
            End Using
        End Sub
    End Class

    Public Class ProgressBarX
        Inherits ProgressBar

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property AntiAlias As Boolean
        ''' <summary>
        ''' The chunk colours, gradient angle and AntiAlias are only stored in this stub; the bar
        ''' draws in the system's progress bar style.
        ''' </summary>
        Public Property ChunkColor As Color
        Public Property ChunkColor2 As Color
        Public Property ChunkGradientAngle As Single
        Public Shadows Property Style As eDotNetBarStyle

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub
    End Class

    Public Class Slider
        Inherits TrackBar

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        ''' <summary>
        ''' Only stored in this stub: the slider draws no label, unlike DotNetBar's Slider, which
        ''' can show its Text beside the track.
        ''' </summary>
        Public Property LabelPosition As eSliderLabelPosition
        Public Property LabelWidth As Integer
        Public Property Style As eDotNetBarStyle

        Public Sub New()
            AutoSize = False
            TickStyle = TickStyle.None
        End Sub

        Public Property [Step] As Integer
            Get
                Return SmallChange
            End Get
            Set(value As Integer)
                SmallChange = value
            End Set
        End Property
    End Class

    ' A bar with an image, a text (markup tags left out), an options link (OptionsClick) and a
    ' close button; it hides itself AutoCloseTimeout seconds after it is shown.
    Public Class WarningBox
        Inherits Panel

        Private ReadOnly Picture As New PictureBox With {.Dock = DockStyle.Left, .SizeMode = PictureBoxSizeMode.CenterImage, .Width = 36}
        Private ReadOnly Message As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly Options As New LinkLabel With {.Dock = DockStyle.Right, .AutoSize = True, .TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly CloseButton As New Button With {.Dock = DockStyle.Right, .Width = 28, .Text = "×", .FlatStyle = FlatStyle.Flat}
        Private ReadOnly CloseTimer As New Timer()
        Private TimeoutValue As Integer

        Public Event OptionsClick As EventHandler

        Public Sub New()
            Controls.Add(Message)
            Controls.Add(Options)
            Controls.Add(CloseButton)
            Controls.Add(Picture)
            AddHandler Options.LinkClicked, Sub(s, e) RaiseEvent OptionsClick(Me, EventArgs.Empty)
            AddHandler CloseButton.Click, Sub(s, e) Hide()
            AddHandler CloseTimer.Tick, Sub(s, e)
                                            CloseTimer.Stop()
                                            Hide()
                                        End Sub
        End Sub

        Public Property Image As Image
            Get
                Return Picture.Image
            End Get
            Set(value As Image)
                Picture.Image = value
            End Set
        End Property

        Public Property OptionsText As String
            Get
                Return Options.Text
            End Get
            Set(value As String)
                Options.Text = value
            End Set
        End Property

        Public Property CloseButtonVisible As Boolean
            Get
                Return CloseButton.Visible
            End Get
            Set(value As Boolean)
                CloseButton.Visible = value
            End Set
        End Property

        Public Property AutoCloseTimeout As Integer
            Get
                Return TimeoutValue
            End Get
            Set(value As Integer)
                TimeoutValue = value
            End Set
        End Property

        <System.ComponentModel.Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                If Message IsNot Nothing Then Message.Text = System.Text.RegularExpressions.Regex.Replace(If(value, ""), "<[^>]*>", "")
            End Set
        End Property

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If CloseTimer Is Nothing Then Return
            CloseTimer.Stop()
            If Visible AndAlso TimeoutValue > 0 Then
                CloseTimer.Interval = TimeoutValue * 1000
                CloseTimer.Start()
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then CloseTimer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ' A button column whose buttons show the column's Image.
    Public Class DataGridViewButtonXColumn
        Inherits DataGridViewButtonColumn

        Public Property ColorTable As eButtonColor
        Public Property Image As Image
        ''' <summary>
        ''' Only Image is drawn by this stub's cells; HoverImage and PressedImage are never shown,
        ''' whereas DotNetBar swaps to them on hover and press.
        ''' </summary>
        Public Property HoverImage As Image
        Public Property PressedImage As Image
        Public Property Style As eDotNetBarStyle

        Public Sub New()
            CellTemplate = New ImageButtonCell()
        End Sub
    End Class

    Friend Class ImageButtonCell
        Inherits DataGridViewButtonCell

        Protected Overrides Sub Paint(graphics As Graphics, clipBounds As Rectangle, cellBounds As Rectangle, rowIndex As Integer, elementState As DataGridViewElementStates,
                                      value As Object, formattedValue As Object, errorText As String, cellStyle As DataGridViewCellStyle,
                                      advancedBorderStyle As DataGridViewAdvancedBorderStyle, paintParts As DataGridViewPaintParts)
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, elementState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)
            Dim column = TryCast(OwningColumn, DataGridViewButtonXColumn)
            If column Is Nothing OrElse column.Image Is Nothing Then Return
            Dim img = column.Image
            Dim size = Math.Min(Math.Min(img.Width, cellBounds.Width - 4), cellBounds.Height - 4)
            If size <= 0 Then Return
            graphics.DrawImage(img, cellBounds.X + (cellBounds.Width - size) \ 2, cellBounds.Y + (cellBounds.Height - size) \ 2, size, size)
        End Sub
    End Class

End Namespace

Namespace DevComponents.Editors

    ' An entry of a ComboBoxEx; the list shows its Text.
    Public Class ComboItem
        Inherits System.ComponentModel.Component

        Public Property Text As String = ""

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ' A NumericUpDown for whole numbers.
    Public Class IntegerInput
        Inherits NumericUpDown

        Public Sub New()
            Minimum = Integer.MinValue
            Maximum = Integer.MaxValue
        End Sub

        Public Shadows Property Value As Integer
            Get
                Return CInt(MyBase.Value)
            End Get
            Set(value As Integer)
                MyBase.Value = value
            End Set
        End Property

        ' Setting the text sets the value when it is a whole number.
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Dim number As Integer
                If Integer.TryParse(value, number) AndAlso number <> Me.Value Then Me.Value = number
            End Set
        End Property
    End Class

End Namespace
