' Stand-in for DevExpress.XtraEditors (not available here): LabelControl, PanelControl, SeparatorControl, SimpleButton, TextEdit, CheckEdit and ComboBoxEdit on Windows Forms controls.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>A label that sizes itself to its text and image.</summary>
    Public Class LabelControl
        Inherits Label

        Public Sub New()
            AutoSize = True
            Appearance = New AppearanceObject(Me)
            ImageOptions = New ImageOptions(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property ImageOptions As ImageOptions

        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            Dim s = MyBase.GetPreferredSize(proposedSize)
            If Image IsNot Nothing Then
                If Text = "" Then s.Width = 0
                s = New Size(s.Width + Image.Width, Math.Max(s.Height, Image.Height))
            End If
            Return s
        End Function
    End Class

    ''' <summary>A panel; its default border is a thin line, NoBorder removes it.</summary>
    Public Class PanelControl
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize

        Private _borderStyle As BorderStyles = BorderStyles.Default

        Public Sub New()
            MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Appearance = New AppearanceObject(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyles)
                _borderStyle = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A horizontal line across the middle of the control.</summary>
    Public Class SeparatorControl
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim y = ClientSize.Height \ 2
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, y, ClientSize.Width, y)
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A push button with appearance and an image before its text.</summary>
    Public Class SimpleButton
        Inherits Button

        Public Sub New()
            Appearance = New AppearanceObject(Me)
            ImageOptions = New ImageOptions(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        ''' <summary>Colours while pressed; kept only.</summary>
        Public ReadOnly Property AppearancePressed As New AppearanceObject()
        Public ReadOnly Property ImageOptions As ImageOptions
    End Class

    ''' <summary>A one-line text box; EditValue is its text.</summary>
    Public Class TextEdit
        Inherits TextBox

        Public Sub New()
            Properties = New RepositoryItemTextEdit(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemTextEdit

        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A check box. With Properties.RadioGroupIndex set (0 or more), the CheckEdits of one parent
    ''' that share the index act as one radio group: checking one unchecks the others, and
    ''' clicking the checked one leaves it checked. CheckBoxOptions.Style SvgRadio2 draws a radio mark.
    ''' </summary>
    Public Class CheckEdit
        Inherits CheckBox

        Public Sub New()
            Properties = New RepositoryItemCheckEdit(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemCheckEdit

        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(value As Object)
                Checked = If(value Is Nothing, False, CBool(value))
            End Set
        End Property

        Private ReadOnly Property InRadioGroup As Boolean
            Get
                Return Properties.RadioGroupIndex >= 0
            End Get
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If InRadioGroup AndAlso Checked AndAlso AutoCheck Then
                AutoCheck = False
                MyBase.OnClick(e)
                AutoCheck = True
            Else
                MyBase.OnClick(e)
            End If
        End Sub

        ' A radio style draws a round mark in place of the check box.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If Properties.CheckBoxOptions.Style <> CheckBoxStyle.SvgRadio2 Then
                MyBase.OnPaint(e)
                Return
            End If
            Dim back = If(BackColor.A < 255 AndAlso Parent IsNot Nothing, Parent.BackColor, BackColor)
            e.Graphics.Clear(back)
            Dim state = If(Checked, ButtonState.Checked, ButtonState.Normal) Or If(Enabled, ButtonState.Normal, ButtonState.Inactive)
            ControlPaint.DrawRadioButton(e.Graphics, New Rectangle(1, (ClientSize.Height - 13) \ 2, 13, 13), state)
            TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(18, 0, ClientSize.Width - 18, ClientSize.Height),
                                  If(Enabled, ForeColor, SystemColors.GrayText), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Checked AndAlso InRadioGroup AndAlso Parent IsNot Nothing Then
                For Each c As Control In Parent.Controls
                    Dim other = TryCast(c, CheckEdit)
                    If other IsNot Nothing AndAlso other IsNot Me AndAlso other.Checked AndAlso
                       other.Properties.RadioGroupIndex = Properties.RadioGroupIndex Then
                        other.Checked = False
                    End If
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    ''' <summary>
    ''' An editable combo box; Properties.Items is its item list. Setting SelectedIndex outside the
    ''' items selects nothing and empties the text (no exception).
    ''' </summary>
    Public Class ComboBoxEdit
        Inherits ComboBox

        Public Sub New()
            Properties = New RepositoryItemComboBox(Me)
        End Sub

        Public ReadOnly Property Properties As RepositoryItemComboBox

        Public Overrides Property SelectedIndex As Integer
            Get
                Return MyBase.SelectedIndex
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < Items.Count Then
                    MyBase.SelectedIndex = value
                Else
                    MyBase.SelectedIndex = -1
                    Text = ""
                End If
            End Set
        End Property
    End Class

End Namespace
