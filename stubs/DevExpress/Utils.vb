' Stand-in for DevExpress.Utils (not available here): appearance and image settings that the designers set.
Namespace DevExpress.Utils

    ''' <summary>Which appearance values are in use (kept as set).</summary>
    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
    End Class

    ''' <summary>
    ''' Font and colours of a control part. Values are kept; when the appearance belongs to a
    ''' control, a value set here is applied to that control at once.
    ''' </summary>
    Public Class AppearanceObject
        Private ReadOnly _target As Control
        Private _font As Font
        Private _foreColor As Color
        Private _backColor As Color

        Public Sub New(Optional target As Control = Nothing)
            _target = target
        End Sub

        Public ReadOnly Property Options As New AppearanceOptions()

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value
                If _target IsNot Nothing AndAlso value IsNot Nothing Then _target.Font = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                If _target IsNot Nothing Then _target.ForeColor = value
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                If _target IsNot Nothing Then _target.BackColor = value
            End Set
        End Property

        ''' <summary>Second colour of a gradient; kept only.</summary>
        Public Property BackColor2 As Color
    End Class

    ''' <summary>The image of a label or button; shown on the owning control.</summary>
    Public Class ImageOptions
        Private ReadOnly _target As Control
        Private _image As Image

        Public Sub New(target As Control)
            _target = target
        End Sub

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                If TypeOf _target Is Label Then
                    Dim l = DirectCast(_target, Label)
                    l.Image = value
                    l.ImageAlign = ContentAlignment.MiddleLeft
                ElseIf TypeOf _target Is ButtonBase Then
                    Dim b = DirectCast(_target, ButtonBase)
                    b.Image = value
                    b.ImageAlign = ContentAlignment.MiddleLeft
                    b.TextImageRelation = TextImageRelation.ImageBeforeText
                End If
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.Utils.Layout

    ''' <summary>A panel stacking its children; the designer places them, so a plain panel serves.</summary>
    Public Class StackPanel
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
