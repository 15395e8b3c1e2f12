' Stand-in for DevComponents DotNetBar (commercial, not served): the controls that src/ and Form1 use, each a
' subclass of the Windows Forms control it resembles so that it really works. Looks (Style, BackgroundStyle,
' ColorTable, Shape, Symbol, colours, corner types ...) are plain properties that change nothing. Text markup
' such as "<b>" is dropped from the text of labels, buttons and check boxes, which show it plain.
' Written from the callers: only the types and members they use.

Namespace DevComponents.DotNetBar

    Public Enum eCornerType
        Square
        Rounded
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
    End Enum

    Public Enum eColorSchemePart
        None
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
        ItemText
    End Enum

    Public Enum eStyleTextAlignment
        Near
        Center
    End Enum

    Public Enum eDotNetBarStyle
        Office2007
        StyleManagerControlled
        Metro
        VS2010
    End Enum

    Public Enum eButtonColor
        Orange
        OrangeWithBackground
        BlueWithBackground
    End Enum

    Public Enum eCheckBoxStyle
        CheckBox
        RadioButton
    End Enum

    Public Enum eShortcut
        None
        F2
    End Enum

    Public Enum eGrabHandleStyle
        None
        Office2003
    End Enum

    Public Enum eBorderType
        None
        SingleLine
    End Enum

    Public Enum eBarType
        Toolbar
        StatusBar
    End Enum

    ''' <summary>Look settings of a control (Style, BackgroundStyle, Border): kept, never drawn.</summary>
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property BorderColor As Color
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTopWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property CornerType As eCornerType
        Public Property CornerDiameter As Integer
        Public Property TextColor As Color
        Public Property TextColorSchemePart As eColorSchemePart
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextLineAlignment As eStyleTextAlignment
    End Class

    ''' <summary>A colour given by value or by colour-scheme part (PanelEx.Style.BackColor1 ...).</summary>
    Public Class SchemeColor
        Public Property Color As Color
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>PanelEx.Style: look settings, kept; Alignment places the panel's text.</summary>
    Public Class ItemStyle
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property BackColor1 As New SchemeColor
        Public Property BackColor2 As New SchemeColor
        Public Property BorderColor As New SchemeColor
        Public Property ForeColor As New SchemeColor
        Public Property Border As eBorderType
        Public Property GradientAngle As Integer
    End Class

    Public Class ShapeDescriptor
    End Class

    Public Class EllipticalShapeDescriptor
        Inherits ShapeDescriptor
    End Class

    ''' <summary>Settings of a button inside an input (TextBoxX.ButtonCustom, IntegerInput.ButtonFreeText).</summary>
    Public Class InputButtonSettings
        Private ReadOnly changed As Action
        Private textValue As String = ""
        Private visibleValue As Boolean

        Friend Sub New(Optional changed As Action = Nothing)
            Me.changed = changed
        End Sub

        Public Property Text As String
            Get
                Return textValue
            End Get
            Set(value As String)
                textValue = value
                changed?.Invoke()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return visibleValue
            End Get
            Set(value As Boolean)
                visibleValue = value
                changed?.Invoke()
            End Set
        End Property

        Public Property Shortcut As eShortcut
    End Class

    ''' <summary>Drops DotNetBar text markup (tags such as p, b, i, u, font, div, span, a); br becomes a line break.</summary>
    Friend Module Markup
        Function Plain(text As String) As String
            If String.IsNullOrEmpty(text) Then Return text
            Dim breaks = System.Text.RegularExpressions.Regex.Replace(text, "<br\s*/?>", Environment.NewLine, System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            Return System.Text.RegularExpressions.Regex.Replace(breaks, "</?(p|b|i|u|s|font|div|span|a|expand)\b[^>]*>", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        End Function
    End Module

    ''' <summary>Every dialog's base form.</summary>
    Public Class Office2007Form
        Inherits Form
    End Class

    Public Class ButtonX
        Inherits Button

        Private tip As System.Windows.Forms.ToolTip
        Private tipText As String = ""

        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
        Public Property Shape As ShapeDescriptor
        Public Property Symbol As String = ""
        Public Property SymbolSize As Single

        ''' <summary>Text markup (b, i, font, br ...) is dropped: the text shows plain.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = Markup.Plain(value)
            End Set
        End Property

        ''' <summary>Shown when the mouse rests on the button.</summary>
        Public Property Tooltip As String
            Get
                Return tipText
            End Get
            Set(value As String)
                tipText = If(value, "")
                If tip Is Nothing Then tip = New System.Windows.Forms.ToolTip()
                tip.SetToolTip(Me, tipText)
            End Set
        End Property

        ''' <summary>Mono draws no text on a button whose text is taller than its height less 8 pixels (as on the
        ''' dialogs scaled down to this machine's fonts): such a text is drawn here.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If String.IsNullOrEmpty(Text) OrElse TextRenderer.MeasureText(Text, Font).Height <= ClientSize.Height - 8 Then Return
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText),
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPadding Or
                                  TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso tip IsNot Nothing Then tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class LabelX
        Inherits Label

        Public Property BackgroundStyle As New ElementStyle
        Public Property WordWrap As Boolean

        ''' <summary>Text markup (b, i, font, br ...) is dropped: the text shows plain.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = Markup.Plain(value)
            End Set
        End Property

        Public Property PaddingLeft As Integer
            Get
                Return Padding.Left
            End Get
            Set(value As Integer)
                Padding = New Padding(value, Padding.Top, Padding.Right, Padding.Bottom)
            End Set
        End Property
    End Class

    ''' <summary>A panel that shows its Text (placed by Style.Alignment, vertically centred).</summary>
    Public Class PanelEx
        Inherits Panel

        Public Property CanvasColor As Color
        Public Property Style As New ItemStyle

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If String.IsNullOrEmpty(Text) Then Return
            Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak
            Select Case Style.Alignment
                Case StringAlignment.Center : flags = flags Or TextFormatFlags.HorizontalCenter
                Case StringAlignment.Far : flags = flags Or TextFormatFlags.Right
            End Select
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, flags)
        End Sub
    End Class

    ''' <summary>A bar docked on a form (status bar in Register); shows nothing of its own.</summary>
    Public Class Bar
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize

        Public Property BarType As eBarType
        Public Property GrabHandleStyle As eGrabHandleStyle
        Public Property Stretch As Boolean
        Public Property Style As eDotNetBarStyle

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Items of a ribbon, a ribbon bar or a button's drop-down; added and removed items are reported
    ''' to the owner.</summary>
    Public Class SubItemsCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseItem)

        Private ReadOnly added As Action(Of BaseItem)
        Private ReadOnly removed As Action(Of BaseItem)

        Friend Sub New(Optional added As Action(Of BaseItem) = Nothing, Optional removed As Action(Of BaseItem) = Nothing)
            Me.added = added
            Me.removed = removed
        End Sub

        Public Sub AddRange(items As BaseItem())
            For Each newItem As BaseItem In items
                Add(newItem)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            added?.Invoke(item)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As BaseItem)
            Dim old = Me.Item(index)
            MyBase.SetItem(index, item)
            removed?.Invoke(old)
            added?.Invoke(item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim old = Me.Item(index)
            MyBase.RemoveItem(index)
            removed?.Invoke(old)
        End Sub

        Protected Overrides Sub ClearItems()
            Dim olds = Me.ToArray()
            MyBase.ClearItems()
            For Each old In olds
                removed?.Invoke(old)
            Next
        End Sub
    End Class

    ''' <summary>Base of the ribbon's items. Each item is a button, so it is shown, enabled and clicked as one.
    ''' Visible reports what was last set, whether or not the form is shown.</summary>
    Public Class BaseItem
        Inherits Button

        Private visibleValue As Boolean = True

        Public Sub New()
            AutoSize = True
            AutoSizeMode = AutoSizeMode.GrowAndShrink
            UseVisualStyleBackColor = True
        End Sub

        Public Shadows Property Visible As Boolean
            Get
                Return visibleValue
            End Get
            Set(value As Boolean)
                visibleValue = value
                MyBase.Visible = value
            End Set
        End Property

        ''' <summary>Raises Click when the item is enabled, shown or not.</summary>
        Public Shadows Sub PerformClick()
            If Enabled Then OnClick(EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A button item; with SubItems, a click also drops down a menu whose entries click the sub items.</summary>
    Public Class ButtonItem
        Inherits BaseItem

        Public ReadOnly Property SubItems As New SubItemsCollection()

        Public Sub New()
            TextImageRelation = TextImageRelation.ImageAboveText
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If SubItems.Count > 0 AndAlso IsHandleCreated AndAlso MyBase.Visible Then
                Dim menu As New ContextMenuStrip()
                AddMenuEntries(menu.Items, SubItems)
                AddHandler menu.Closed, Sub() menu.BeginInvoke(New Action(AddressOf menu.Dispose))
                menu.Show(Me, New Point(0, Height))
            End If
        End Sub

        Private Shared Sub AddMenuEntries(entries As ToolStripItemCollection, items As SubItemsCollection)
            For Each item In items
                Dim target = item
                Dim entry As New ToolStripMenuItem(item.Text, item.Image)
                entry.Enabled = item.Enabled
                entry.Visible = item.Visible
                Dim button = TryCast(item, ButtonItem)
                If button IsNot Nothing AndAlso button.SubItems.Count > 0 Then
                    AddMenuEntries(entry.DropDownItems, button.SubItems)
                Else
                    AddHandler entry.Click, Sub() target.PerformClick()
                End If
                entries.Add(entry)
            Next
        End Sub
    End Class

    ''' <summary>The ribbon's start button (an item with a drop-down of sub items).</summary>
    Public Class Office2007StartButton
        Inherits ButtonItem
    End Class

    ''' <summary>A ribbon tab: its header in the ribbon's header row; clicking it selects the tab and shows its
    ''' Panel.</summary>
    Public Class RibbonTabItem
        Inherits BaseItem

        Private panelValue As RibbonPanel
        Private checkedValue As Boolean
        Friend Owner As RibbonControl

        Public Property Panel As RibbonPanel
            Get
                Return panelValue
            End Get
            Set(value As RibbonPanel)
                panelValue = value
                Owner?.ShowSelected()
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return checkedValue
            End Get
            Set(value As Boolean)
                checkedValue = value
                If value AndAlso Owner IsNot Nothing AndAlso Owner.SelectedRibbonTabItem IsNot Me Then
                    Owner.SelectedRibbonTabItem = Me
                End If
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If Owner IsNot Nothing Then Owner.SelectedRibbonTabItem = Me
            MyBase.OnClick(e)
        End Sub
    End Class

    ''' <summary>The area of a ribbon tab, shown while its tab is selected.</summary>
    Public Class RibbonPanel
        Inherits Panel

        Public Sub New()
            Dock = DockStyle.Fill
        End Sub
    End Class

    ''' <summary>A group of item buttons in a ribbon panel, with its Text as a caption under them.</summary>
    Public Class RibbonBar
        Inherits FlowLayoutPanel

        Public ReadOnly Property Items As SubItemsCollection

        Public Sub New()
            Items = New SubItemsCollection(Sub(item) Controls.Add(item), Sub(item) Controls.Remove(item))
            Padding = New Padding(2, 2, 2, 18)
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim caption As New Rectangle(0, ClientSize.Height - 18, ClientSize.Width, 18)
            TextRenderer.DrawText(e.Graphics, Text, Font, caption, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

    ''' <summary>A ribbon: a header row with one button per item (tab headers and other items such as the start
    ''' button) above the selected tab's panel; the other tabs' panels are hidden.</summary>
    Public Class RibbonControl
        Inherits Panel

        Private ReadOnly header As FlowLayoutPanel
        Private selected As RibbonTabItem
        Private selectedFont As Font

        Public ReadOnly Property Items As SubItemsCollection

        Public Sub New()
            Items = New SubItemsCollection(AddressOf ItemAdded, AddressOf ItemRemoved)
            header = New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 30, .WrapContents = False}
            Controls.Add(header)
        End Sub

        Private Sub ItemAdded(item As BaseItem)
            header.Controls.Add(item)
            Dim ribbonTab = TryCast(item, RibbonTabItem)
            If ribbonTab Is Nothing Then Return
            ribbonTab.Owner = Me
            If ribbonTab.Checked Then SelectedRibbonTabItem = ribbonTab Else ShowSelected()
        End Sub

        Private Sub ItemRemoved(item As BaseItem)
            header.Controls.Remove(item)
            Dim ribbonTab = TryCast(item, RibbonTabItem)
            If ribbonTab Is Nothing Then Return
            ribbonTab.Owner = Nothing
            If ribbonTab Is selected Then selected = Nothing
            ShowSelected()
        End Sub

        ''' <summary>Keeps the header row docked above the panels (a control docks before those added after it).</summary>
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot header Then header.SendToBack()
            ShowSelected()
        End Sub

        Public Property SelectedRibbonTabItem As RibbonTabItem
            Get
                Return selected
            End Get
            Set(value As RibbonTabItem)
                selected = value
                For Each ribbonTab In Items.OfType(Of RibbonTabItem)()
                    If ribbonTab IsNot value AndAlso ribbonTab.Checked Then ribbonTab.Checked = False
                Next
                If value IsNot Nothing AndAlso Not value.Checked Then value.Checked = True
                ShowSelected()
            End Set
        End Property

        Public Sub SelectFirstVisibleRibbonTab()
            Dim first = Items.OfType(Of RibbonTabItem)().FirstOrDefault(Function(ribbonTab) ribbonTab.Visible)
            If first IsNot Nothing Then SelectedRibbonTabItem = first
        End Sub

        ''' <summary>Shows the selected tab's panel, hides the other tabs' panels, marks the selected header.</summary>
        Friend Sub ShowSelected()
            If selectedFont Is Nothing Then selectedFont = New Font(Font, FontStyle.Bold)
            For Each ribbonTab In Items.OfType(Of RibbonTabItem)()
                Dim isSelected = ribbonTab Is selected
                If ribbonTab.Panel IsNot Nothing Then ribbonTab.Panel.Visible = isSelected
                ribbonTab.Font = If(isSelected, selectedFont, Nothing)
                If isSelected Then
                    ribbonTab.BackColor = SystemColors.Window
                Else
                    ribbonTab.BackColor = SystemColors.Control
                    ribbonTab.UseVisualStyleBackColor = True
                End If
            Next
        End Sub

        Protected Overrides Sub OnCreateControl()
            If selected Is Nothing Then SelectFirstVisibleRibbonTab()
            MyBase.OnCreateControl()
        End Sub
    End Class

    ''' <summary>A ribbonTab page of the DotNetBar ribbonTab control.</summary>
    Public Class TabItem
        Inherits TabPage
    End Class

    Public Class TabControl
        Inherits System.Windows.Forms.TabControl

        Public Shadows Property SelectedTab As TabItem
            Get
                Return TryCast(MyBase.SelectedTab, TabItem)
            End Get
            Set(value As TabItem)
                MyBase.SelectedTab = value
            End Set
        End Property

        Public ReadOnly Property Tabs As TabPageCollection
            Get
                Return TabPages
            End Get
        End Property
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Enum ePanelColorTable
        [Default]
        Yellow
    End Enum

    ''' <summary>A panel; its Text, when set, is a title row above the children (who are moved below it when the
    ''' panel is first created, as their places are given under the title).</summary>
    Public Class GroupPanel
        Inherits Panel

        Private titled As Boolean

        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property ColorTable As ePanelColorTable
        Public Property Style As New ElementStyle
        Public Property StyleMouseDown As New ElementStyle
        Public Property StyleMouseOver As New ElementStyle

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Private ReadOnly Property TitleHeight As Integer
            Get
                Return Font.Height + 2
            End Get
        End Property

        Protected Overrides Sub OnCreateControl()
            If Not titled AndAlso Not String.IsNullOrEmpty(Text) Then
                titled = True
                Padding = New Padding(Padding.Left, Padding.Top + TitleHeight, Padding.Right, Padding.Bottom)
                For Each child As Control In Controls
                    If child.Dock = DockStyle.None Then child.Top += TitleHeight
                Next
            End If
            MyBase.OnCreateControl()
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If String.IsNullOrEmpty(Text) Then Return
            Dim title As New Rectangle(0, 0, ClientSize.Width, TitleHeight)
            e.Graphics.FillRectangle(SystemBrushes.ControlLight, title)
            TextRenderer.DrawText(e.Graphics, Text, Font, title, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

    Public Class ReflectionLabel
        Inherits Label

        Public Property BackgroundStyle As New ElementStyle

        ''' <summary>Text markup (b, i, font, br ...) is dropped: the text shows plain.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = Markup.Plain(value)
            End Set
        End Property
    End Class

    ''' <summary>A text box; ButtonCustom, when Visible, is a small button over the right end of the box raising
    ''' ButtonCustomClick. (The button is the box's sibling, kept on top of it: Mono paints a text box over its
    ''' own child controls.)</summary>
    Public Class TextBoxX
        Inherits TextBox

        Private ReadOnly customButton As Button
        Private shown As Boolean = True

        Public Property Border As New ElementStyle
        Public Property WatermarkText As String = ""
        Public ReadOnly Property ButtonCustom As InputButtonSettings

        Public Event ButtonCustomClick As EventHandler

        Public Sub New()
            customButton = New ButtonX With {.Visible = False, .TabStop = False, .Cursor = Cursors.Default}
            AddHandler customButton.Click, Sub() RaiseEvent ButtonCustomClick(Me, EventArgs.Empty)
            ButtonCustom = New InputButtonSettings(AddressOf PlaceButton)
        End Sub

        Private Sub PlaceButton()
            If customButton.Parent IsNot Parent Then
                customButton.Parent?.Controls.Remove(customButton)
                Parent?.Controls.Add(customButton)
            End If
            Dim side = Math.Max(Height - 4, 8)
            customButton.Bounds = New Rectangle(Right - side - 2, Top + 2, side, side)
            customButton.Text = ButtonCustom.Text
            customButton.Visible = ButtonCustom.Visible AndAlso shown
            If customButton.Parent IsNot Nothing Then customButton.BringToFront()
        End Sub

        Protected Overrides Sub SetVisibleCore(value As Boolean)
            shown = value
            MyBase.SetVisibleCore(value)
            PlaceButton()
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            PlaceButton()
        End Sub

        Protected Overrides Sub OnLocationChanged(e As EventArgs)
            MyBase.OnLocationChanged(e)
            PlaceButton()
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            PlaceButton()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                customButton.Parent?.Controls.Remove(customButton)
                customButton.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A check box; with CheckBoxStyle RadioButton it behaves as a radio button among the radio-style
    ''' CheckBoxX of the same parent.</summary>
    Public Class CheckBoxX
        Inherits CheckBox

        Public Property BackgroundStyle As New ElementStyle
        Public Property CheckBoxStyle As eCheckBoxStyle
        Public Property CheckValue As Object

        ''' <summary>Text markup (b, i, font, br ...) is dropped: the text shows plain.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = Markup.Plain(value)
            End Set
        End Property
        Public Property Style As eDotNetBarStyle

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If CheckBoxStyle = eCheckBoxStyle.RadioButton AndAlso Checked Then
                ' A checked radio stays checked when clicked.
                Dim autoCheckWas = AutoCheck
                AutoCheck = False
                MyBase.OnClick(e)
                AutoCheck = autoCheckWas
            Else
                MyBase.OnClick(e)
            End If
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Checked AndAlso CheckBoxStyle = eCheckBoxStyle.RadioButton AndAlso Parent IsNot Nothing Then
                For Each sibling In Parent.Controls.OfType(Of CheckBoxX)()
                    If sibling IsNot Me AndAlso sibling.CheckBoxStyle = eCheckBoxStyle.RadioButton AndAlso sibling.Checked Then
                        sibling.Checked = False
                    End If
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    ''' <summary>An on/off switch: a push-like check box showing ON or OFF; a click toggles Value.</summary>
    Public Class SwitchButton
        Inherits CheckBox

        Public Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle

        ''' <summary>Raised when Value changes (only then).</summary>
        Public Event ValueChanged As EventHandler

        Public Sub New()
            Appearance = Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
            Text = "OFF"
        End Sub

        Public Property Value As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            Text = If(Checked, "ON", "OFF")
            MyBase.OnCheckedChanged(e)
            RaiseEvent ValueChanged(Me, e)
        End Sub
    End Class

    ''' <summary>A combo box; owner-drawn items are drawn as their text.</summary>
    Public Class ComboBoxEx
        Inherits ComboBox

        Public Property Style As eDotNetBarStyle
        Public Property WatermarkText As String = ""

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                e.DrawBackground()
                Dim textColor = If((e.State And DrawItemState.Selected) = DrawItemState.Selected, SystemColors.HighlightText, ForeColor)
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, textColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
                e.DrawFocusRectangle()
            End If
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    Public Class DataGridViewX
        Inherits DataGridView

        ''' <summary>An empty cell shows its column's NullValue (the account store's link column shows "Add This",
        ''' the text the user clicks); Mono's inherited cell style leaves that value out.</summary>
        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            If e.ColumnIndex < 0 OrElse Not (e.Value Is Nothing OrElse TypeOf e.Value Is DBNull) Then Exit Sub
            Dim shown As String = TryCast(Columns(e.ColumnIndex).DefaultCellStyle.NullValue, String)
            If Not String.IsNullOrEmpty(shown) Then e.Value = shown
        End Sub
    End Class

    Public Class ListViewEx
        Inherits ListView
    End Class

End Namespace

Namespace DevComponents.Editors

    ''' <summary>An item of a ComboBoxEx; it shows as its Text.</summary>
    Public Class ComboItem
        Public Property Text As String = ""

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>An integer input: Value is kept within MinValue and MaxValue (no bound unless set); typed text
    ''' becomes the Value.</summary>
    Public Class IntegerInput
        Inherits NumericUpDown

        Public Property BackgroundStyle As New DevComponents.DotNetBar.ElementStyle
        Public Property ButtonFreeText As New DevComponents.DotNetBar.InputButtonSettings()
        Public Property ShowUpDown As Boolean
        Public Property WatermarkText As String = ""

        Public Sub New()
            Maximum = Integer.MaxValue
            Minimum = Integer.MinValue
        End Sub

        Public Property MinValue As Integer
            Get
                Return CInt(Minimum)
            End Get
            Set(value As Integer)
                Dim current = Me.Value
                Minimum = value
                If Maximum < value Then Maximum = value
                Me.Value = current
            End Set
        End Property

        Public Property MaxValue As Integer
            Get
                Return CInt(Maximum)
            End Get
            Set(value As Integer)
                Dim current = Me.Value
                Maximum = value
                If Minimum > value Then Minimum = value
                Me.Value = current
            End Set
        End Property

        Public Shadows Property Value As Integer
            Get
                TakeTypedText()
                Return CInt(MyBase.Value)
            End Get
            Set(value As Integer)
                MyBase.Value = Math.Min(Math.Max(CDec(value), Minimum), Maximum)
            End Set
        End Property

        ''' <summary>Text typed into the box and not yet taken becomes the Value (kept within the bounds).</summary>
        Private Sub TakeTypedText()
            Dim typed As Integer
            If Integer.TryParse(Text.Trim(), typed) AndAlso typed <> MyBase.Value Then
                MyBase.Value = Math.Min(Math.Max(CDec(typed), Minimum), Maximum)
            End If
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            TakeTypedText()
            MyBase.OnLostFocus(e)
        End Sub
    End Class

End Namespace
