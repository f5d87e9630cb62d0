' Stand-in for DevComponents DotNetBar (not available here): the items (BaseItem, ButtonItem, CheckBoxItem,
' ItemContainer) and their collection. An item shown by a host (ItemPanel, SuperTabControl strip, ItemContainer)
' is drawn by a plain Windows Forms control (its view); a click on the view raises the item's Click.

Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)

        Friend ReadOnly Owner As Object
        Friend Event Changed As EventHandler

        Friend Sub New(owner As Object)
            Me.Owner = owner
        End Sub

        Public Sub AddRange(items As BaseItem())
            For Each it As BaseItem In items
                Add(it)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            item.OwnerCollection = Me
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As BaseItem)
            item.OwnerCollection = Me
            MyBase.SetItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).OwnerCollection = Nothing
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            For Each it As BaseItem In Me
                it.OwnerCollection = Nothing
            Next
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class BaseItem
        Inherits Component

        Private m_text As String = ""
        Private m_visible As Boolean = True
        Private m_enabled As Boolean = True
        Private m_subItems As SubItemsCollection
        Private m_view As Control
        Friend OwnerCollection As SubItemsCollection

        Public Event Click As EventHandler

        Public Property Name As String = ""
        Public Property GlobalItem As Boolean = True
        Public Property BeginGroup As Boolean
        Public Property ItemAlignment As eItemAlignment

        Public Property Text As String
            Get
                Return m_text
            End Get
            Set(value As String)
                m_text = If(value, "")
                UpdateView()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_visible
            End Get
            Set(value As Boolean)
                m_visible = value
                UpdateView()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_enabled
            End Get
            Set(value As Boolean)
                m_enabled = value
                UpdateView()
            End Set
        End Property

        Public ReadOnly Property SubItems As SubItemsCollection
            Get
                If m_subItems Is Nothing Then m_subItems = New SubItemsCollection(Me)
                Return m_subItems
            End Get
        End Property

        ' The control that shows this item inside its host; made on first use.
        Friend ReadOnly Property View As Control
            Get
                If m_view Is Nothing Then
                    m_view = CreateView()
                    UpdateView()
                End If
                Return m_view
            End Get
        End Property

        Friend ReadOnly Property HasView As Boolean
            Get
                Return m_view IsNot Nothing
            End Get
        End Property

        Friend Overridable Function CreateView() As Control
            Return New Control()
        End Function

        Friend Overridable Sub UpdateView()
            If m_view Is Nothing Then Return
            m_view.Text = m_text
            m_view.Enabled = m_enabled
            m_view.Visible = m_visible
            ' An item inside a container also changes the container's size in its own host.
            Dim p As Control = m_view.Parent
            While p IsNot Nothing
                p.PerformLayout()
                If Not TypeOf p Is ItemStackPanel Then Exit While
                p = p.Parent
            End While
        End Sub

        ' Raises Click, then tells the ItemPanel that holds the item (directly or through containers).
        Friend Sub PerformItemClick()
            If Not m_enabled Then Return
            RaiseEvent Click(Me, EventArgs.Empty)
            Dim owner As Object = If(OwnerCollection Is Nothing, Nothing, OwnerCollection.Owner)
            While TypeOf owner Is BaseItem
                Dim oc As SubItemsCollection = DirectCast(owner, BaseItem).OwnerCollection
                owner = If(oc Is Nothing, Nothing, oc.Owner)
            End While
            If TypeOf owner Is ItemPanel Then DirectCast(owner, ItemPanel).OnItemClick(Me)
        End Sub
    End Class

    Public Class ButtonItem
        Inherits BaseItem

        ''' <summary>
        ''' The colour scheme is only stored: the view is a plain Windows Forms button in visual
        ''' style, whereas DotNetBar paints a ButtonItem with the colours its ColorTable selects.
        ''' </summary>
        Public Property ColorTable As eButtonColor

        Friend Overrides Function CreateView() As Control
            Dim b As New Button()
            b.UseVisualStyleBackColor = True
            AddHandler b.Click, Sub(s, e) PerformItemClick()
            Return b
        End Function
    End Class

    Public Class CheckBoxItem
        Inherits BaseItem

        Private m_checked As Boolean
        Private m_style As eCheckBoxStyle

        Public Property CheckBoxStyle As eCheckBoxStyle
            Get
                Return m_style
            End Get
            Set(value As eCheckBoxStyle)
                m_style = value
                UpdateView()
            End Set
        End Property

        ' A radio-style item unchecks the other radio-style items of the same collection.
        Public Property Checked As Boolean
            Get
                Return m_checked
            End Get
            Set(value As Boolean)
                If m_checked = value Then Return
                m_checked = value
                If value AndAlso m_style = eCheckBoxStyle.RadioButton AndAlso OwnerCollection IsNot Nothing Then
                    For Each it As BaseItem In OwnerCollection
                        Dim cb As CheckBoxItem = TryCast(it, CheckBoxItem)
                        If cb IsNot Nothing AndAlso cb IsNot Me AndAlso cb.CheckBoxStyle = eCheckBoxStyle.RadioButton Then cb.Checked = False
                    Next
                End If
                UpdateView()
            End Set
        End Property

        ''' <summary>
        ''' Indeterminate sets the item checked, and the getter never returns Indeterminate, whereas
        ''' DotNetBar's CheckBoxItem can hold Indeterminate as a third state.
        ''' </summary>
        Public Property CheckState As CheckState
            Get
                Return If(m_checked, CheckState.Checked, CheckState.Unchecked)
            End Get
            Set(value As CheckState)
                Checked = (value <> CheckState.Unchecked)
            End Set
        End Property

        ' The view is a CheckBoxX (it draws a radio button for the radio style, which designers may set later).
        Friend Overrides Function CreateView() As Control
            Dim v As New Controls.CheckBoxX() With {.AutoCheck = False}
            AddHandler v.Click, Sub(s, e)
                                    If m_style = eCheckBoxStyle.RadioButton Then Checked = True Else Checked = Not Checked
                                    PerformItemClick()
                                End Sub
            Return v
        End Function

        Friend Overrides Sub UpdateView()
            MyBase.UpdateView()
            If Not HasView Then Return
            Dim v As Controls.CheckBoxX = DirectCast(View, Controls.CheckBoxX)
            v.CheckBoxStyle = m_style
            v.AutoCheck = False
            v.Checked = m_checked
        End Sub
    End Class

    Public Class ItemContainer
        Inherits BaseItem

        ''' <summary>
        ''' Both styles are kept but never read, so the container's view gets no background or title
        ''' from them, whereas DotNetBar draws both.
        ''' </summary>
        Public Property BackgroundStyle As New ElementStyle
        Public Property TitleStyle As New ElementStyle
        Public Property LayoutOrientation As eOrientation

        Friend Overrides Function CreateView() As Control
            Return New ItemStackPanel(SubItems, Function() LayoutOrientation = eOrientation.Vertical)
        End Function
    End Class

    ' Lays out the views of a collection of items in a row or a column (used by ItemContainer and ItemPanel).
    Friend Class ItemStackPanel
        Inherits Panel

        Friend Const ItemHeight As Integer = 30
        Private ReadOnly m_items As SubItemsCollection
        Private ReadOnly m_vertical As Func(Of Boolean)

        Friend Sub New(items As SubItemsCollection, vertical As Func(Of Boolean))
            m_items = items
            m_vertical = vertical
            AddHandler items.Changed, Sub(s, e) Rebuild()
            Rebuild()
        End Sub

        Private Sub Rebuild()
            Controls.Clear()
            For Each it As BaseItem In m_items
                Controls.Add(it.View)
            Next
            PerformLayout()
        End Sub

        ' Height (vertical) or width (horizontal) the visible items need.
        Friend Shared Function Measure(items As SubItemsCollection, vertical As Boolean) As Integer
            Dim total As Integer = 0
            For Each it As BaseItem In items
                If Not it.Visible Then Continue For
                If TypeOf it Is ItemContainer Then
                    total += Measure(it.SubItems, DirectCast(it, ItemContainer).LayoutOrientation = eOrientation.Vertical)
                ElseIf vertical Then
                    total += ItemHeight + If(it.BeginGroup, 4, 0)
                Else
                    total += TextRenderer.MeasureText(it.Text, SystemFonts.DefaultFont).Width + 24
                End If
            Next
            Return total
        End Function

        Friend Shared Sub Arrange(items As SubItemsCollection, area As Rectangle, vertical As Boolean)
            Dim pos As Integer = If(vertical, area.Top, area.Left)
            For Each it As BaseItem In items
                Dim v As Control = it.View
                v.Visible = it.Visible
                If Not it.Visible Then Continue For
                ' BeginGroup only adds a 4-pixel gap, and only in a column, while DotNetBar draws
                ' a group separator before such an item.
                If it.BeginGroup AndAlso vertical Then pos += 4
                Dim extent As Integer
                If TypeOf it Is ItemContainer Then
                    extent = Measure(it.SubItems, DirectCast(it, ItemContainer).LayoutOrientation = eOrientation.Vertical)
                ElseIf vertical Then
                    extent = ItemHeight
                Else
                    extent = TextRenderer.MeasureText(it.Text, v.Font).Width + 24
                End If
                If vertical Then
                    v.SetBounds(area.Left, pos, area.Width, extent)
                Else
                    v.SetBounds(pos, area.Top, extent, area.Height)
                End If
                pos += extent
            Next
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Arrange(m_items, ClientRectangle, m_vertical())
        End Sub
    End Class

End Namespace
