' Stand-in for DevExpress.XtraEditors.CheckedListBoxControl (not available here): a checked list of CheckedListBoxItem on a Windows Forms CheckedListBox, with the ItemChecking event.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>One item: Value, the Description shown (Value when empty), a Tag and its CheckState.</summary>
    Public Class CheckedListBoxItem
        Friend Owner As CheckedListBoxControl
        Friend State As CheckState = CheckState.Unchecked
        Private _description As String = ""

        Public Sub New(value As Object)
            Me.Value = value
        End Sub

        Public Property Value As Object
        Public Property Tag As Object

        Public Property Description As String
            Get
                Return _description
            End Get
            Set(value As String)
                _description = If(value, "")
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        ''' <summary>The item's check state; a value other than Checked/Indeterminate shows unchecked.</summary>
        Public Property CheckState As CheckState
            Get
                Return State
            End Get
            Set(value As CheckState)
                State = value
                If Owner IsNot Nothing Then Owner.ShowState(Me)
            End Set
        End Property

        Public Overrides Function ToString() As String
            If _description <> "" Then Return _description
            Return If(Value Is Nothing, "", Value.ToString())
        End Function
    End Class

    ''' <summary>The items of a CheckedListBoxControl (held in the list box itself).</summary>
    Public Class CheckedListBoxItemCollection
        Private ReadOnly _owner As CheckedListBoxControl

        Friend Sub New(owner As CheckedListBoxControl)
            _owner = owner
        End Sub

        ''' <summary>Adds an item; a value that is not a CheckedListBoxItem becomes the Value of a new one.</summary>
        Public Function Add(value As Object) As Integer
            Dim item = TryCast(value, CheckedListBoxItem)
            If item Is Nothing Then item = New CheckedListBoxItem(value)
            item.Owner = _owner
            Dim index = _owner.BaseItems.Add(item)
            _owner.ShowState(item)
            ' Like DevExpress list boxes, a list that gets items has its first item focused.
            If _owner.SelectedIndex < 0 Then _owner.SelectedIndex = index
            Return index
        End Function

        Public Sub Clear()
            For Each item As CheckedListBoxItem In _owner.BaseItems
                item.Owner = Nothing
            Next
            _owner.BaseItems.Clear()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _owner.BaseItems.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As CheckedListBoxItem
            Get
                Return DirectCast(_owner.BaseItems(index), CheckedListBoxItem)
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' A checked list box. ItemChecking is raised before a click (or the space key) changes an
    ''' item; its handler may change NewValue, cancel, or set other items. Changes made in code
    ''' (item CheckState, SetItemCheckState) do not raise it.
    ''' </summary>
    Public Class CheckedListBoxControl
        Inherits CheckedListBox
        Implements System.ComponentModel.ISupportInitialize

        Private _inCode As Boolean

        Public Event ItemChecking As ItemCheckingEventHandler

        Public Sub New()
            Items = New CheckedListBoxItemCollection(Me)
            Appearance = New AppearanceObject(Me)
        End Sub

        Public Shadows ReadOnly Property Items As CheckedListBoxItemCollection
        Public ReadOnly Property Appearance As AppearanceObject
        ''' <summary>Check mark style (Radio for single choice); kept only.</summary>
        Public Property CheckStyle As CheckStyles

        Friend ReadOnly Property BaseItems As ObjectCollection
            Get
                Return MyBase.Items
            End Get
        End Property

        Public ReadOnly Property ItemCount As Integer
            Get
                Return MyBase.Items.Count
            End Get
        End Property

        Public Shadows Sub SetItemCheckState(index As Integer, value As CheckState)
            Items(index).CheckState = value
        End Sub

        Private Shared Function Shown(state As CheckState) As CheckState
            If state = CheckState.Checked OrElse state = CheckState.Indeterminate Then Return state
            Return CheckState.Unchecked
        End Function

        ''' <summary>Puts an item's state on screen without raising ItemChecking.</summary>
        Friend Sub ShowState(item As CheckedListBoxItem)
            Dim index = MyBase.Items.IndexOf(item)
            If index < 0 Then Return
            Dim was = _inCode
            _inCode = True
            Try
                MyBase.SetItemCheckState(index, Shown(item.State))
            Finally
                _inCode = was
            End Try
        End Sub

        Protected Overrides Sub OnItemCheck(e As ItemCheckEventArgs)
            If Not _inCode AndAlso e.Index >= 0 AndAlso e.Index < ItemCount Then
                Dim item = Items(e.Index)
                Dim args As New ItemCheckingEventArgs(e.Index, e.NewValue)
                RaiseEvent ItemChecking(Me, args)
                If Not args.Cancel Then item.State = args.NewValue
                ShowState(item)
                e.NewValue = Shown(item.State)
            End If
            MyBase.OnItemCheck(e)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
