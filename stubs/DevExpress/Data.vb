' Stand-in for DevExpress.Data (not available here): VirtualServerModeSource, which the designer only creates.
Namespace DevExpress.Data

    ''' <summary>A data source component the form creates but never binds; a plain component.</summary>
    Public Class VirtualServerModeSource
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Sub New(container As System.ComponentModel.IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
