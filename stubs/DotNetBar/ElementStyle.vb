' Stand-in for DevComponents DotNetBar (not available here): ElementStyle (BackgroundStyle, Border, Style of
' the editors and labels) and ItemStyle / ItemStyleColor (Style of PanelEx): plain settings that keep their values.

Namespace DevComponents.DotNetBar

    ''' <summary>
    ''' Unlike DotNetBar, where these settings shape how a control is drawn, the stub TextBoxX,
    ''' CheckBoxX, ProgressBarX and MaskedTextBoxAdv never read them.
    ''' </summary>
    Public Class ElementStyle
        Public Property [Class] As String = ""
        Public Property CornerType As eCornerType = eCornerType.Square
        Public Property CornerDiameter As Integer
        Public Property BackColor As Color = Color.Empty
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property BorderTopColorSchemePart As eColorSchemePart
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTopWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextLineAlignment As eStyleTextAlignment
        Public Property TextColorSchemePart As eColorSchemePart
    End Class

    Public Class ItemStyleColor
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    Public Class ItemStyle
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property BackColor1 As New ItemStyleColor
        Public Property BackColor2 As New ItemStyleColor
        Public Property BorderColor As New ItemStyleColor
        Public Property ForeColor As New ItemStyleColor
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide = eBorderSide.All
        Public Property GradientAngle As Integer
    End Class

End Namespace
