' Stand-in for DevComponents DotNetBar (not available here): OfficeForm, PanelEx, LabelX, ButtonX and ItemPanel,
' each built on the Windows Forms control it resembles.

Imports System.Drawing.Drawing2D
Imports DevComponents.DotNetBar.Rendering

Namespace DevComponents.DotNetBar

    ' Base form of most forms: a plain Form.
    Public Class OfficeForm
        Inherits Form

        ''' <summary>
        ''' EnableGlass is only kept here and changes nothing; in DotNetBar it decides whether the
        ''' form's frame uses the Windows glass effect.
        ''' </summary>
        Public Property EnableGlass As Boolean = True
    End Class

    ' A Panel that paints Style's colours, border and text.
    Public Class PanelEx
        Inherits Panel

        Public Property CanvasColor As Color = SystemColors.Control
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color = Color.Empty
        Public Property Style As New ItemStyle

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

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
            Dim c1 As Color = Style.BackColor1.Color, c2 As Color = Style.BackColor2.Color
            If c1.IsEmpty OrElse Width <= 0 OrElse Height <= 0 Then Return
            If c2.IsEmpty OrElse c2 = c1 Then
                Using b As New SolidBrush(c1)
                    e.Graphics.FillRectangle(b, ClientRectangle)
                End Using
            Else
                Using b As New LinearGradientBrush(ClientRectangle, c1, c2, CSng(Style.GradientAngle))
                    e.Graphics.FillRectangle(b, ClientRectangle)
                End Using
            End If
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Style.Border <> eBorderType.None Then
                Dim bc As Color = If(Style.BorderColor.Color.IsEmpty, SystemColors.ControlDark, Style.BorderColor.Color)
                Using p As New Pen(bc)
                    Dim r As Rectangle = New Rectangle(0, 0, Width - 1, Height - 1)
                    If (Style.BorderSide And eBorderSide.Left) <> 0 Then e.Graphics.DrawLine(p, r.Left, r.Top, r.Left, r.Bottom)
                    If (Style.BorderSide And eBorderSide.Right) <> 0 Then e.Graphics.DrawLine(p, r.Right, r.Top, r.Right, r.Bottom)
                    If (Style.BorderSide And eBorderSide.Top) <> 0 Then e.Graphics.DrawLine(p, r.Left, r.Top, r.Right, r.Top)
                    If (Style.BorderSide And eBorderSide.Bottom) <> 0 Then e.Graphics.DrawLine(p, r.Left, r.Bottom, r.Right, r.Bottom)
                End Using
            End If
            If Text <> "" Then
                Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak
                If Style.Alignment = StringAlignment.Center Then flags = flags Or TextFormatFlags.HorizontalCenter
                If Style.Alignment = StringAlignment.Far Then flags = flags Or TextFormatFlags.Right
                Dim fc As Color = If(Style.ForeColor.Color.IsEmpty, ForeColor, Style.ForeColor.Color)
                TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, fc, SystemColors.GrayText), flags)
            End If
        End Sub
    End Class

    ' A Label, text vertically centred; TextAlignment sets the horizontal alignment.
    Public Class LabelX
        Inherits Label

        Private m_align As StringAlignment = StringAlignment.Near

        Public Property BackgroundStyle As New ElementStyle
        Public Property ImagePosition As eImagePosition
        Public Property Style As eDotNetBarStyle
        Public Property WordWrap As Boolean

        Public Sub New()
            TextAlign = ContentAlignment.MiddleLeft
        End Sub

        Public Property TextAlignment As StringAlignment
            Get
                Return m_align
            End Get
            Set(value As StringAlignment)
                m_align = value
                TextAlign = If(value = StringAlignment.Center, ContentAlignment.MiddleCenter,
                               If(value = StringAlignment.Far, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft))
            End Set
        End Property

        ' BackgroundStyle's centred text and four solid borders take effect when the label is created.
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If m_align = StringAlignment.Near AndAlso BackgroundStyle.TextAlignment = eStyleTextAlignment.Center Then TextAlignment = StringAlignment.Center
            If BorderStyle = BorderStyle.None AndAlso BackgroundStyle.BorderLeft <> eStyleBorderType.None AndAlso
               BackgroundStyle.BorderRight <> eStyleBorderType.None AndAlso BackgroundStyle.BorderTop <> eStyleBorderType.None AndAlso
               BackgroundStyle.BorderBottom <> eStyleBorderType.None Then BorderStyle = BorderStyle.FixedSingle
        End Sub

        Public Property FontBold As Boolean
            Get
                Return Font.Bold
            End Get
            Set(value As Boolean)
                If value <> Font.Bold Then Font = New Font(Font, If(value, Font.Style Or FontStyle.Bold, Font.Style And Not FontStyle.Bold))
            End Set
        End Property
    End Class

    ' A Button. With ShowSubItems and SubItems (ButtonItems), a click also drops a menu of the sub-items.
    ' CustomColorName names a button colour table of GlobalManager.Renderer that colours the button.
    Public Class ButtonX
        Inherits Button

        Private m_subItems As SubItemsCollection
        Private m_normalImage As Image
        Private m_textColor As Color = Color.Empty
        Private m_customColorName As String = ""

        ''' <summary>
        ''' ColorTable is only kept, as is Style below; in DotNetBar they pick the button's
        ''' predefined colours and rendering style, while in this stub only a CustomColorName found
        ''' by GlobalManager changes the button's colours.
        ''' </summary>
        Public Property ColorTable As eButtonColor
        ''' <summary>
        ''' EnableMarkup is only kept: this stub shows Text as written, whereas DotNetBar with
        ''' markup enabled reads tags in the text as formatting.
        ''' </summary>
        Public Property EnableMarkup As Boolean = True
        Public Property HoverImage As Image
        Public Property PressedImage As Image
        Public Property Style As eDotNetBarStyle
        ''' <summary>
        ''' Symbol is only kept, like SymbolSet and SymbolSize, and nothing is drawn for them;
        ''' DotNetBar's ButtonX draws the named symbol from its symbol font as the button's icon.
        ''' </summary>
        Public Property Symbol As String = ""
        Public Property SymbolSet As eSymbolSet
        Public Property SymbolSize As Single
        Public Property ShowSubItems As Boolean = True
        Public Property SubItemsExpandWidth As Integer = 12

        Public ReadOnly Property SubItems As SubItemsCollection
            Get
                If m_subItems Is Nothing Then m_subItems = New SubItemsCollection(Me)
                Return m_subItems
            End Get
        End Property

        Public Property CustomColorName As String
            Get
                Return m_customColorName
            End Get
            Set(value As String)
                m_customColorName = If(value, "")
                ApplyColors(0)
            End Set
        End Property

        Public Property TextColor As Color
            Get
                Return m_textColor
            End Get
            Set(value As Color)
                m_textColor = value
                If Not value.IsEmpty Then ForeColor = value
            End Set
        End Property

        Public Property ImagePosition As eImagePosition
            Get
                Select Case TextImageRelation
                    Case TextImageRelation.ImageAboveText : Return eImagePosition.Top
                    Case TextImageRelation.TextAboveImage : Return eImagePosition.Bottom
                    Case TextImageRelation.TextBeforeImage : Return eImagePosition.Right
                    Case Else : Return eImagePosition.Left
                End Select
            End Get
            Set(value As eImagePosition)
                Select Case value
                    Case eImagePosition.Top : TextImageRelation = TextImageRelation.ImageAboveText
                    Case eImagePosition.Bottom : TextImageRelation = TextImageRelation.TextAboveImage
                    Case eImagePosition.Right, eImagePosition.Far : TextImageRelation = TextImageRelation.TextBeforeImage
                    Case Else : TextImageRelation = TextImageRelation.ImageBeforeText
                End Select
            End Set
        End Property

        ' state: 0 normal, 1 mouse over, 2 pressed.
        Private Sub ApplyColors(state As Integer)
            Dim t As Office2007ButtonItemColorTable = GlobalManager.FindButtonColors(m_customColorName)
            If t Is Nothing Then Return
            Dim s As Office2007ButtonItemStateColorTable = If(state = 2, t.Pressed, If(state = 1, t.MouseOver, t.Default))
            If s Is Nothing OrElse s.TopBackground Is Nothing OrElse s.TopBackground.Start.IsEmpty Then s = t.Default
            If s Is Nothing OrElse s.TopBackground Is Nothing OrElse s.TopBackground.Start.IsEmpty Then Return
            FlatStyle = FlatStyle.Flat
            FlatAppearance.BorderColor = ControlPaint.Dark(s.TopBackground.Start)
            BackColor = s.TopBackground.Start
            If state = 0 AndAlso Not m_textColor.IsEmpty Then
                ForeColor = m_textColor
            ElseIf Not s.Text.IsEmpty Then
                ForeColor = s.Text
            End If
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ApplyColors(0)
        End Sub

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            MyBase.OnMouseEnter(e)
            ApplyColors(1)
            If HoverImage IsNot Nothing Then
                If m_normalImage Is Nothing Then m_normalImage = Image
                Image = HoverImage
            End If
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            ApplyColors(0)
            If m_normalImage IsNot Nothing Then Image = m_normalImage : m_normalImage = Nothing
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            ApplyColors(2)
            If PressedImage IsNot Nothing Then
                If m_normalImage Is Nothing Then m_normalImage = Image
                Image = PressedImage
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            ApplyColors(1)
            If m_normalImage IsNot Nothing AndAlso HoverImage IsNot Nothing Then Image = HoverImage
        End Sub

        Private Function HasMenu() As Boolean
            If Not ShowSubItems OrElse m_subItems Is Nothing Then Return False
            For Each it As BaseItem In m_subItems
                If it.Visible Then Return True
            Next
            Return False
        End Function

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If Not HasMenu() Then Return
            Dim menu As New ContextMenuStrip()
            For Each it As BaseItem In m_subItems
                If Not it.Visible Then Continue For
                Dim item As BaseItem = it
                If item.BeginGroup AndAlso menu.Items.Count > 0 Then menu.Items.Add(New ToolStripSeparator())
                Dim mi As New ToolStripMenuItem(item.Text) With {.Enabled = item.Enabled}
                AddHandler mi.Click, Sub(s, a) item.PerformItemClick()
                menu.Items.Add(mi)
            Next
            menu.Show(Me, New Point(0, Height))
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' Mono's Button lays its caption out one line high in the button less 4 px a side, and
            ' drops it when no line fits there (a button under 20 px); ButtonX shows it: draw it centred.
            Using f As New StringFormat(StringFormatFlags.LineLimit)
                Dim fitted, lines As Integer
                e.Graphics.MeasureString(Text, Font, New SizeF(Width - 8, Math.Max(Font.Height, Height - 8)), f, fitted, lines)
                If Text <> "" AndAlso fitted = 0 Then
                    f.FormatFlags = StringFormatFlags.NoWrap : f.Alignment = StringAlignment.Center : f.LineAlignment = StringAlignment.Center
                    Using b As New SolidBrush(If(Enabled, ForeColor, SystemColors.GrayText))
                        e.Graphics.DrawString(Text, Font, b, New RectangleF(0, 0, Width, Height), f)
                    End Using
                End If
            End Using
            If Not HasMenu() Then Return
            ' A small arrow at the right edge marks the drop-down.
            Dim cx As Integer = Width - Math.Max(SubItemsExpandWidth, 10) \ 2 - 2, cy As Integer = Height \ 2
            Using b As New SolidBrush(If(Enabled, ForeColor, SystemColors.GrayText))
                e.Graphics.FillPolygon(b, {New Point(cx - 3, cy - 1), New Point(cx + 4, cy - 1), New Point(cx, cy + 3)})
            End Using
        End Sub
    End Class

    ' A Panel listing its Items (ButtonItems, ItemContainers ...) as buttons, top to bottom.
    ' A click on a button raises the item's Click, selects it (SelectedIndex) and raises ItemClick (sender = item).
    Public Class ItemPanel
        Inherits Panel

        Private ReadOnly m_items As SubItemsCollection
        Private m_selectedIndex As Integer = -1

        Public Event ItemClick As EventHandler

        Public Property BackgroundStyle As New ElementStyle
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property DragDropSupport As Boolean
        Public Property LicenseKey As String = ""
        Public Property LayoutOrientation As eOrientation

        Public Sub New()
            m_items = New SubItemsCollection(Me)
            AddHandler m_items.Changed, AddressOf ItemsChanged
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return m_items
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return m_selectedIndex
            End Get
            Set(value As Integer)
                m_selectedIndex = If(value >= 0 AndAlso value < m_items.Count, value, -1)
                For i As Integer = 0 To m_items.Count - 1
                    Dim b As Button = TryCast(m_items(i).View, Button)
                    If b Is Nothing Then Continue For
                    If i = m_selectedIndex Then
                        b.BackColor = SystemColors.GradientActiveCaption
                    Else
                        b.BackColor = SystemColors.Control
                        b.UseVisualStyleBackColor = True
                    End If
                Next
            End Set
        End Property

        Private Sub ItemsChanged(sender As Object, e As EventArgs)
            Controls.Clear()
            For Each it As BaseItem In m_items
                Controls.Add(it.View)
            Next
            PerformLayout()
        End Sub

        Friend Sub OnItemClick(item As BaseItem)
            Dim i As Integer = m_items.IndexOf(item)
            If i >= 0 Then SelectedIndex = i
            RaiseEvent ItemClick(item, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim vertical As Boolean = (LayoutOrientation = eOrientation.Vertical)
            Dim r As Rectangle = ClientRectangle
            If vertical Then
                r.Height = ItemStackPanel.Measure(m_items, True)
            Else
                r.Width = ItemStackPanel.Measure(m_items, False)
                r.Height = ItemStackPanel.ItemHeight
            End If
            ItemStackPanel.Arrange(m_items, r, vertical)
        End Sub
    End Class

End Namespace
