' Stand-in for DevExpress.XtraEditors.Controls (not available here): the enums, editor buttons and check-event arguments the forms use.
Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        [Default] = 0
        NoBorder = 1
    End Enum

    Public Enum CheckBoxStyle
        [Default] = 0
        SvgRadio2 = 1
    End Enum

    Public Enum CheckStyles
        Standard = 0
        Radio = 1
    End Enum

    Public Enum ButtonPredefines
        Combo = 0
    End Enum

    ''' <summary>A button of an editor (the drop-down arrow of a combo); kept only.</summary>
    Public Class EditorButton
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Property Kind As ButtonPredefines
    End Class

    Public Class EditorButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of EditorButton)

        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub
    End Class

    ''' <summary>Data of ItemChecking: raised before an item's check state changes.</summary>
    Public Class ItemCheckingEventArgs
        Inherits System.ComponentModel.CancelEventArgs

        Public Sub New(index As Integer, newValue As CheckState)
            Me.Index = index
            Me.NewValue = newValue
        End Sub

        Public ReadOnly Property Index As Integer
        Public Property NewValue As CheckState
    End Class

    Public Delegate Sub ItemCheckingEventHandler(sender As Object, e As ItemCheckingEventArgs)

End Namespace
