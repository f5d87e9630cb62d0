' Stand-in for DevComponents DotNetBar (not available here): the renderer and its button colour tables
' (GlobalManager.Renderer, Office2007Renderer, Office2007ButtonItemColorTable ...), plain data the code fills.
' ButtonX looks its CustomColorName up here to colour itself.

Namespace DevComponents.DotNetBar.Rendering

    Public Class LinearGradientColorTable
        Public Property Start As Color = Color.Empty
        Public Property [End] As Color = Color.Empty
    End Class

    Public Class Office2007ButtonItemStateColorTable
        Public Property TopBackground As New LinearGradientColorTable
        Public Property BottomBackground As New LinearGradientColorTable
        Public Property BottomBackgroundHighlight As New LinearGradientColorTable
        Public Property Text As Color = Color.Empty
    End Class

    Public Class Office2007ButtonItemColorTable
        Public Property Name As String = ""
        Public Property [Default] As New Office2007ButtonItemStateColorTable
        Public Property MouseOver As New Office2007ButtonItemStateColorTable
        Public Property Pressed As New Office2007ButtonItemStateColorTable
    End Class

    Public Class Office2007ColorTable
        ' Starts with the eight built-in button colour tables (Blue ... Office2007WithBackground).
        Public ReadOnly Property ButtonItemColors As New List(Of Office2007ButtonItemColorTable)

        Public Sub New()
            For i As Integer = 0 To 7
                ButtonItemColors.Add(New Office2007ButtonItemColorTable With {.Name = CType(i, eButtonColor).ToString()})
            Next
        End Sub
    End Class

    Public MustInherit Class BaseRenderer
    End Class

    Public Class Office2007Renderer
        Inherits BaseRenderer

        Public Property ColorTable As New Office2007ColorTable
    End Class

    Public NotInheritable Class GlobalManager
        Public Shared Property Renderer As BaseRenderer = New Office2007Renderer()

        ' The button colour table of that name, if the renderer holds one.
        Friend Shared Function FindButtonColors(name As String) As Office2007ButtonItemColorTable
            Dim r As Office2007Renderer = TryCast(Renderer, Office2007Renderer)
            If r Is Nothing OrElse String.IsNullOrEmpty(name) Then Return Nothing
            For Each t As Office2007ButtonItemColorTable In r.ColorTable.ButtonItemColors
                If t IsNot Nothing AndAlso String.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase) Then Return t
            Next
            Return Nothing
        End Function
    End Class

End Namespace
