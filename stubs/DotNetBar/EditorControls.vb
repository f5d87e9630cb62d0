' Stand-in for DevComponents DotNetBar (not available here): DevComponents.DotNetBar.Controls - TextBoxX,
' ComboBoxEx, CheckBoxX, ProgressBarX, MaskedTextBoxAdv and GroupPanel, built on the Windows Forms controls.

Imports DevComponents.DotNetBar
Imports DevComponents.Editors

Namespace DevComponents.DotNetBar.Controls

    ' A TextBox with up to two side buttons (ButtonCustom, ButtonCustom2) at its right edge; a click on a
    ' visible button raises ButtonCustomClick / ButtonCustom2Click.
    Public Class TextBoxX
        Inherits TextBox

        Private ReadOnly m_button1 As New SideButton()
        Private ReadOnly m_button2 As New SideButton()

        Public Event ButtonCustomClick As EventHandler
        Public Event ButtonCustom2Click As EventHandler

        Public ReadOnly Property ButtonCustom As New InputButtonSettings
        Public ReadOnly Property ButtonCustom2 As New InputButtonSettings
        ''' <summary>
        ''' Border, DisabledBackColor and PreventEnterBeep are only stored and nothing here reads
        ''' them, so unlike DotNetBar's TextBoxX a disabled box keeps the system disabled colour and
        ''' the standard border, and Enter in a single-line box can beep as in a plain TextBox.
        ''' </summary>
        Public Property Border As New ElementStyle
        Public Property DisabledBackColor As Color = Color.Empty
        Public Property PreventEnterBeep As Boolean

        Public Sub New()
            For Each b As Button In {m_button1, m_button2}
                b.Visible = False
                b.TabStop = False
                b.Cursor = Cursors.Default
                b.Padding = Padding.Empty
                b.Margin = Padding.Empty
                Controls.Add(b)
            Next
            AddHandler m_button1.Click, Sub(s, e) RaiseEvent ButtonCustomClick(Me, EventArgs.Empty)
            AddHandler m_button2.Click, Sub(s, e) RaiseEvent ButtonCustom2Click(Me, EventArgs.Empty)
            AddHandler ButtonCustom.Changed, Sub(s, e) SyncButtons()
            AddHandler ButtonCustom2.Changed, Sub(s, e) SyncButtons()
        End Sub

        Private Shared Sub SyncButton(b As Button, settings As InputButtonSettings)
            b.Visible = settings.Visible
            ' Symbol fonts are not here: a symbol-only button shows "...".
            b.Text = If(settings.Text <> "", settings.Text, "...")
            b.Invalidate()
        End Sub

        Private Sub SyncButtons()
            SyncButton(m_button1, ButtonCustom)
            SyncButton(m_button2, ButtonCustom2)
            PerformLayout()
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim h As Integer = ClientSize.Height
            Dim right As Integer = ClientSize.Width
            For Each b As Button In {m_button2, m_button1}
                If Not If(b Is m_button1, ButtonCustom, ButtonCustom2).Visible Then Continue For
                Dim w As Integer = Math.Max(h, TextRenderer.MeasureText(b.Text, b.Font).Width + 6)
                right -= w
                b.SetBounds(right, 0, w, h)
            Next
        End Sub
    End Class

    ' The small button beside a TextBoxX's text: draws its text without the padding of a plain Button.
    Friend Class SideButton
        Inherits Button

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(If(ClientRectangle.Contains(PointToClient(Cursor.Position)), SystemColors.ControlLight, SystemColors.Control))
            g.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            TextRenderer.DrawText(g, Text, Font, ClientRectangle, If(Enabled, SystemColors.ControlText, SystemColors.GrayText),
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPadding)
        End Sub
    End Class

    ' A ComboBox. DrawMode is kept but items are drawn as in a plain ComboBox.
    Public Class ComboBoxEx
        Inherits ComboBox

        Public Property Style As eDotNetBarStyle
        ''' <summary>
        ''' Setting this shadowing property never reaches ComboBox.DrawMode, so unlike DotNetBar's
        ''' ComboBoxEx an owner-draw mode set here does not raise DrawItem.
        ''' </summary>
        Public Shadows Property DrawMode As DrawMode
    End Class

    ' A CheckBox; with CheckBoxStyle RadioButton it looks and acts as a radio button: checking it unchecks
    ' the other radio-style CheckBoxX of the same parent. CheckValue is "Y"/"N"; CheckValueChanged follows Checked.
    Public Class CheckBoxX
        Inherits CheckBox

        Private m_style As eCheckBoxStyle

        Public Event CheckValueChanged As EventHandler

        Public Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle

        Public Property CheckBoxStyle As eCheckBoxStyle
            Get
                Return m_style
            End Get
            Set(value As eCheckBoxStyle)
                m_style = value
                AutoCheck = (value = eCheckBoxStyle.CheckBox)
                Invalidate()
            End Set
        End Property

        Public Property CheckValue As Object
            Get
                Return If(Checked, "Y", "N")
            End Get
            Set(value As Object)
                Checked = (TypeOf value Is Boolean AndAlso CBool(value)) OrElse
                          (TypeOf value Is String AndAlso String.Equals(CStr(value), "Y", StringComparison.OrdinalIgnoreCase))
            End Set
        End Property

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If m_style = eCheckBoxStyle.RadioButton AndAlso Checked AndAlso Parent IsNot Nothing Then
                For Each c As Control In Parent.Controls
                    Dim other As CheckBoxX = TryCast(c, CheckBoxX)
                    If other IsNot Nothing AndAlso other IsNot Me AndAlso other.CheckBoxStyle = eCheckBoxStyle.RadioButton Then other.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
            RaiseEvent CheckValueChanged(Me, EventArgs.Empty)
        End Sub

        ' As in DotNetBar, Click comes before a check box turns over (the DM filters' Click handlers read the old state).
        Protected Overrides Sub OnClick(e As EventArgs)
            If m_style = eCheckBoxStyle.RadioButton AndAlso Not Checked Then Checked = True
            If m_style <> eCheckBoxStyle.CheckBox OrElse Not AutoCheck Then MyBase.OnClick(e) : Return
            AutoCheck = False
            Try
                MyBase.OnClick(e)
            Finally
                AutoCheck = True
            End Try
            Checked = Not Checked
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If m_style <> eCheckBoxStyle.RadioButton Then
                MyBase.OnPaint(e)
                Return
            End If
            Dim g As Graphics = e.Graphics
            Dim bg As Color = BackColor
            If bg.A < 255 AndAlso Parent IsNot Nothing Then bg = Parent.BackColor
            Using b As New SolidBrush(bg)
                g.FillRectangle(b, ClientRectangle)
            End Using
            Const box As Integer = 13
            Dim state As ButtonState = If(Checked, ButtonState.Checked, ButtonState.Normal)
            If Not Enabled Then state = state Or ButtonState.Inactive
            ControlPaint.DrawRadioButton(g, New Rectangle(1, (Height - box) \ 2, box, box), state)
            TextRenderer.DrawText(g, Text, Font, New Rectangle(box + 4, 0, Math.Max(0, Width - box - 4), Height),
                                  If(Enabled, ForeColor, SystemColors.GrayText), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            If Focused AndAlso ShowFocusCues Then ControlPaint.DrawFocusRectangle(g, New Rectangle(box + 2, 1, Math.Max(0, Width - box - 3), Height - 2))
        End Sub
    End Class

    ' A progress bar that shows its Text over the bar (when TextVisible).
    Public Class ProgressBarX
        Inherits Control

        Private m_value As Integer
        Private m_minimum As Integer
        Private m_maximum As Integer = 100

        ''' <summary>
        ''' BackgroundStyle is only stored: the bar is always drawn light green on the window colour
        ''' with a dark border, whereas DotNetBar applies the style.
        ''' </summary>
        Public Property BackgroundStyle As New ElementStyle
        Public Property TextVisible As Boolean

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Minimum As Integer
            Get
                Return m_minimum
            End Get
            Set(value As Integer)
                m_minimum = value
                If m_maximum < value Then m_maximum = value
                Me.Value = m_value
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return m_maximum
            End Get
            Set(value As Integer)
                m_maximum = value
                If m_minimum > value Then m_minimum = value
                Me.Value = m_value
            End Set
        End Property

        Public Property Value As Integer
            Get
                Return m_value
            End Get
            Set(value As Integer)
                m_value = Math.Max(m_minimum, Math.Min(m_maximum, value))
                Repaint()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Repaint()
        End Sub

        ' Long loops set Value without yielding, so the bar is drawn at once.
        Private Sub Repaint()
            If IsHandleCreated AndAlso Visible Then Refresh() Else Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(SystemColors.Window)
            Dim range As Integer = m_maximum - m_minimum
            If range > 0 Then
                Dim w As Integer = CInt(CLng(Width - 2) * (m_value - m_minimum) \ range)
                g.FillRectangle(Brushes.LightGreen, 1, 1, w, Height - 2)
            End If
            g.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            If TextVisible AndAlso Text <> "" Then
                TextRenderer.DrawText(g, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End If
        End Sub
    End Class

    Public Class MaskedTextBoxAdv
        Inherits MaskedTextBox

        ''' <summary>
        ''' BackgroundStyle and Style are only stored, so unlike DotNetBar the box looks like a
        ''' plain MaskedTextBox.
        ''' </summary>
        Public Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
    End Class

    ' A GroupBox with DotNetBar's style settings kept.
    Public Class GroupPanel
        Inherits GroupBox

        ''' <summary>
        ''' None of these settings is read, so unlike DotNetBar's GroupPanel the panel is drawn as a
        ''' plain GroupBox whatever CanvasColor, Style or the mouse-over and mouse-down styles hold.
        ''' </summary>
        Public Property CanvasColor As Color = SystemColors.Control
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color = Color.Empty
        Public Property Style As New ElementStyle
        Public Property StyleMouseDown As New ElementStyle
        Public Property StyleMouseOver As New ElementStyle
    End Class

End Namespace
