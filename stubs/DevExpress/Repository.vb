' Stand-in for DevExpress.XtraEditors.Repository (not available here): the Properties objects of TextEdit, ComboBoxEdit and CheckEdit.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of one editor; its Appearance applies to the editor control.</summary>
    Public Class RepositoryItem
        Implements System.ComponentModel.ISupportInitialize

        Protected ReadOnly Owner As Control

        Public Sub New(owner As Control)
            Me.Owner = owner
            Appearance = New AppearanceObject(owner)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Public Sub New(owner As Control)
            MyBase.New(owner)
        End Sub
    End Class

    ''' <summary>Settings of a ComboBoxEdit: Items is the combo's own item list.</summary>
    Public Class RepositoryItemComboBox
        Inherits RepositoryItemTextEdit

        Public Sub New(owner As ComboBox)
            MyBase.New(owner)
        End Sub

        Public ReadOnly Property Buttons As New EditorButtonCollection()

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return DirectCast(Owner, ComboBox).Items
            End Get
        End Property
    End Class

    Public Class CheckBoxOptions
        Public Property Style As CheckBoxStyle
    End Class

    ''' <summary>Settings of a CheckEdit: Caption is its text; RadioGroupIndex (-1 = none) groups radio edits.</summary>
    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Public Sub New(owner As Control)
            MyBase.New(owner)
        End Sub

        Public ReadOnly Property CheckBoxOptions As New CheckBoxOptions()

        Public Property RadioGroupIndex As Integer = -1

        Public Property Caption As String
            Get
                Return Owner.Text
            End Get
            Set(value As String)
                Owner.Text = value
            End Set
        End Property
    End Class

End Namespace
