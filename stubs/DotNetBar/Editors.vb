' Stand-in for DevComponents DotNetBar (not available here): DevComponents.Editors - the side-button settings
' (InputButtonSettings), DateTimeInput (a DateTimePicker that can also be empty) and IntegerInput.

Imports System.ComponentModel
Imports DevComponents.DotNetBar

Namespace DevComponents.Editors

    ' Settings of a button beside an editor (TextBoxX.ButtonCustom, DateTimeInput.ButtonDropDown ...).
    Public Class InputButtonSettings
        Private m_visible As Boolean
        Private m_text As String = ""
        Private m_symbol As String = ""
        Private m_checked As Boolean

        Friend Event Changed As EventHandler

        Public Property Shortcut As eShortcut

        Public Property Visible As Boolean
            Get
                Return m_visible
            End Get
            Set(value As Boolean)
                m_visible = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Text As String
            Get
                Return m_text
            End Get
            Set(value As String)
                m_text = If(value, "")
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Symbol As String
            Get
                Return m_symbol
            End Get
            Set(value As String)
                m_symbol = If(value, "")
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return m_checked
            End Get
            Set(value As Boolean)
                m_checked = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    ' A whole-number box (NumericUpDown) with Value as Integer.
    Public Class IntegerInput
        Inherits NumericUpDown

        Public Shadows Property Value As Integer
            Get
                Return CInt(MyBase.Value)
            End Get
            Set(value As Integer)
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, value))
            End Set
        End Property
    End Class

End Namespace

Namespace DevComponents.Editors.DateTimeAdv

    ' Settings of the drop-down calendar: kept, not used.
    Public Class MonthCalendarItem
        Public Property BackgroundStyle As New ElementStyle
        Public Property CommandsBackgroundStyle As New ElementStyle
        Public Property NavigationBackgroundStyle As New ElementStyle
        Public Property CalendarDimensions As New Size(1, 1)
        Public Property ClearButtonVisible As Boolean
        Public Property TodayButtonVisible As Boolean
        Public Property DisplayMonth As Date
    End Class

    ' A DateTimePicker shown as yyyy-MM-dd that may also be empty: then Text is "" and Value is Date.MinValue.
    ' It starts empty; setting Value to Nothing (Date.MinValue) or Text to "" empties it.
    Public Class DateTimeInput
        Inherits DateTimePicker
        Implements ISupportInitialize

        Private Const DateFormat As String = "yyyy-MM-dd"
        Private m_empty As Boolean = True
        Private m_dropped As Boolean

        Public Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property ButtonCustom As New InputButtonSettings
        Public ReadOnly Property ButtonDropDown As New InputButtonSettings
        Public ReadOnly Property MonthCalendar As New MonthCalendarItem
        Public Property IsPopupCalendarOpen As Boolean
        Public Property WatermarkAlignment As eTextAlignment
        Public Property Style As eDotNetBarStyle

        Public Sub New()
            Format = DateTimePickerFormat.Custom
            CustomFormat = " "
            ' Mono raises DropDown without calling OnDropDown.
            AddHandler DropDown, Sub(s, e) m_dropped = True
        End Sub

        Public Property InputHorizontalAlignment As eHorizontalAlignment

        Public Shadows Property Value As Date
            Get
                Return If(m_empty, Date.MinValue, MyBase.Value)
            End Get
            Set(value As Date)
                If value < MinDate OrElse value > MaxDate Then
                    SetEmpty()
                Else
                    Dim wasEmpty As Boolean = m_empty
                    m_empty = False
                    CustomFormat = DateFormat
                    If MyBase.Value <> value Then
                        MyBase.Value = value
                    ElseIf wasEmpty Then
                        OnValueChanged(EventArgs.Empty)
                    End If
                End If
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return If(m_empty, "", MyBase.Value.ToString(DateFormat))
            End Get
            Set(value As String)
                Dim d As Date
                If value IsNot Nothing AndAlso Date.TryParse(value, d) Then
                    Me.Value = d
                Else
                    SetEmpty()
                End If
            End Set
        End Property

        Private Sub SetEmpty()
            If m_empty Then Return
            m_empty = True
            CustomFormat = " "
            MyBase.OnValueChanged(EventArgs.Empty)
        End Sub

        ' A date picked by the user fills an empty box: in the box, or in the drop-down calendar (under
        ' Mono the calendar changes the value while it has the focus, the box has not).
        Protected Overrides Sub OnValueChanged(e As EventArgs)
            If m_empty AndAlso (Focused OrElse m_dropped) Then
                m_empty = False
                CustomFormat = DateFormat
            End If
            MyBase.OnValueChanged(e)
        End Sub

        ' Mono never raises CloseUp: its calendar gives the focus back to the box when it closes.
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            If m_dropped Then OnCloseUp(EventArgs.Empty)
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnCloseUp(e As EventArgs)
            m_dropped = False
            If m_empty Then
                m_empty = False
                CustomFormat = DateFormat
                MyBase.OnValueChanged(EventArgs.Empty)
            End If
            MyBase.OnCloseUp(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
