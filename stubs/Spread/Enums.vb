' Stand-in for FarPoint Spread for Windows Forms (not available here): the enumerations, skins and renderer
' settings the designer files set. Renderers and skins only keep what they are given; the grid draws itself plainly.

Namespace FarPoint.Win
    Public Enum VisualStyles
        Auto
        Off
    End Enum

    Public Enum HorizontalAlignment
        Left
        Center
        Right
    End Enum

    Public Enum VerticalAlignment
        Top
        Center
        Bottom
    End Enum

    Public Enum RenderStyle
        Normal
    End Enum

    ''' <summary>A background picture setting (kept, not drawn).</summary>
    Public Class Picture
        Public Sub New(image As System.Drawing.Image, style As RenderStyle, transparencyColor As System.Drawing.Color,
                       transparencyTolerance As Integer, alignHorz As HorizontalAlignment, alignVert As VerticalAlignment)
            Me.Image = image
            Me.Style = style
        End Sub
        Public Property Image As System.Drawing.Image
        Public Property Style As RenderStyle
    End Class
End Namespace

Namespace FarPoint.Win.Spread.Model
    Public Enum ReferenceStyle
        A1
        R1C1
    End Enum

    Public Enum SelectionPolicy
        [Single]
        Range
        MultiRange
    End Enum

    Public Enum SelectionUnit
        Cell
        Row
        Column
    End Enum
End Namespace

Namespace FarPoint.Win.Spread
    ''' <summary>Default and General both mean: text to the left, numbers to the right.</summary>
    Public Enum CellHorizontalAlignment
        General = 0
        [Default] = 0
        Left
        Center
        Right
    End Enum

    Public Enum CellVerticalAlignment
        General = 0
        [Default] = 0
        Top
        Center
        Bottom
    End Enum

    Public Enum NonEmptyItemFlag
        Data = 1
    End Enum

    Public Enum OperationMode
        Normal
        [ReadOnly]
        RowMode
        SingleSelect
        MultiSelect
        ExtendedSelect
    End Enum

    Public Enum ScrollBarPolicy
        AsNeeded
        Always
        Never
    End Enum

    Public Enum LegacyBehaviors
        None = 0
    End Enum

    Public Enum TabStripPolicy
        AsNeeded
        Always
        Never
    End Enum

    ''' <summary>A named look for the whole control (kept only).</summary>
    Public Class SpreadSkin
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public Property Name As String
    End Class

    Public NotInheritable Class DefaultSpreadSkins
        Public Shared ReadOnly Office2007 As New SpreadSkin("Office2007")
    End Class

    ''' <summary>A named look for one sheet (kept only).</summary>
    Public Class SheetSkin
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public Property Name As String
    End Class

    Public NotInheritable Class DefaultSkins
        Public Shared ReadOnly [Default] As New SheetSkin("Default")
    End Class

    ''' <summary>Focus rectangle renderer setting (kept only).</summary>
    Public Class EnhancedFocusIndicatorRenderer
        Public Property Enabled As Boolean
    End Class

    ''' <summary>Scroll bar look settings (kept only).</summary>
    Public Class EnhancedScrollBarRenderer
        Public Property Enabled As Boolean
    End Class

    Public Class FlatScrollBarRenderer
        Public Property ArrowColor As System.Drawing.Color
        Public Property BackColor As System.Drawing.Color
        Public Property BorderActiveColor As System.Drawing.Color
        Public Property TrackBarBackColor As System.Drawing.Color
    End Class
End Namespace

Namespace FarPoint.Win.Spread.CellType
    ''' <summary>Row header look settings (kept only).</summary>
    Public Class EnhancedRowHeaderRenderer
        Public Property BackColor As System.Drawing.Color
        Public Property BackColor2 As System.Drawing.Color
        Public Property DarkColor As System.Drawing.Color
        Public Property LightColor As System.Drawing.Color
        Public Property ForeColor As System.Drawing.Color
        Public Property Font As System.Drawing.Font
        Public Property Name As String
        Public Property TextRotationAngle As Double
        Public Property HorizontalAlignment As FarPoint.Win.HorizontalAlignment
        Public Property VerticalAlignment As FarPoint.Win.VerticalAlignment
    End Class
End Namespace
