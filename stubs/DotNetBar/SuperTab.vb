' Stand-in for DevComponents DotNetBar (not available here): SuperTabControl, SuperTabItem, SuperTabControlPanel.
' A strip of tab buttons across the top; each SuperTabItem shows its panel (AttachedControl) when selected.
' Other items put in Tabs (ButtonItem, CheckBoxItem) sit on the strip after the tabs (ItemAlignment Far: at the right).

Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    Public Class SuperTabStripSelectedTabChangedEventArgs
        Inherits EventArgs

        Public ReadOnly Property OldValue As BaseItem
        Public ReadOnly Property NewValue As BaseItem

        Public Sub New(oldValue As BaseItem, newValue As BaseItem)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub
    End Class

    Public Class SuperTabItem
        Inherits BaseItem

        Private m_selected As Boolean

        Private m_attached As Control

        ' The panel this tab shows; it is visible only while the tab is selected.
        Public Property AttachedControl As Control
            Get
                Return m_attached
            End Get
            Set(value As Control)
                m_attached = value
                If value IsNot Nothing Then value.Visible = m_selected
            End Set
        End Property

        Friend Overrides Function CreateView() As Control
            Dim r As New RadioButton() With {.Appearance = Appearance.Button, .AutoCheck = False, .TextAlign = ContentAlignment.MiddleCenter}
            AddHandler r.Click, Sub(s, e)
                                    Dim tc As SuperTabControl = If(OwnerCollection Is Nothing, Nothing, TryCast(OwnerCollection.Owner, SuperTabControl))
                                    If tc IsNot Nothing Then tc.SelectedTab = Me
                                    PerformItemClick()
                                End Sub
            Return r
        End Function

        Friend Property IsSelected As Boolean
            Get
                Return m_selected
            End Get
            Set(value As Boolean)
                m_selected = value
                UpdateView()
            End Set
        End Property

        Friend Overrides Sub UpdateView()
            MyBase.UpdateView()
            If HasView Then DirectCast(View, RadioButton).Checked = m_selected
        End Sub
    End Class

    Public Class SuperTabControlPanel
        Inherits Panel

        Public Property TabItem As SuperTabItem
    End Class

    ' The control box of the strip (close and menu boxes): settings only, never shown.
    Public Class SuperTabControlBox
        Inherits BaseItem

        Public ReadOnly Property CloseBox As New BaseItem
        Public ReadOnly Property MenuBox As New BaseItem
    End Class

    Public Class SuperTabControl
        Inherits Control
        Implements ISupportInitialize

        Private Const StripHeight As Integer = 26
        Private ReadOnly m_tabs As SubItemsCollection
        Private ReadOnly m_strip As New Panel()
        Private m_selected As SuperTabItem
        Private m_pendingIndex As Integer = -1
        Private m_initializing As Boolean
        Private m_tabFont As Font
        Private m_selectedTabFont As Font

        Public Event SelectedTabChanged As EventHandler(Of SuperTabStripSelectedTabChangedEventArgs)

        Public ReadOnly Property ControlBox As New SuperTabControlBox
        Public Property ReorderTabsEnabled As Boolean
        Public Property TabStyle As eSuperTabStyle

        Public Sub New()
            m_tabs = New SubItemsCollection(Me)
            AddHandler m_tabs.Changed, AddressOf TabsChanged
            AddHandler m_strip.Layout, AddressOf PlaceItems
            Controls.Add(m_strip)
        End Sub

        Public ReadOnly Property Tabs As SubItemsCollection
            Get
                Return m_tabs
            End Get
        End Property

        Public Property TabFont As Font
            Get
                Return If(m_tabFont, Font)
            End Get
            Set(value As Font)
                m_tabFont = value
                UpdateTabs()
            End Set
        End Property

        Public Property SelectedTabFont As Font
            Get
                Return If(m_selectedTabFont, TabFont)
            End Get
            Set(value As Font)
                m_selectedTabFont = value
                UpdateTabs()
            End Set
        End Property

        Public Property SelectedTab As SuperTabItem
            Get
                Return m_selected
            End Get
            Set(value As SuperTabItem)
                If value IsNot Nothing AndAlso Not m_tabs.Contains(value) Then Return
                If value Is m_selected Then Return
                Dim old As SuperTabItem = m_selected
                m_selected = value
                UpdateTabs()
                If Not m_initializing Then RaiseEvent SelectedTabChanged(Me, New SuperTabStripSelectedTabChangedEventArgs(old, value))
            End Set
        End Property

        ' Index of the selected tab in Tabs; set before the tabs exist, it is applied when they are added.
        Public Property SelectedTabIndex As Integer
            Get
                If m_selected Is Nothing Then Return m_pendingIndex
                Return m_tabs.IndexOf(m_selected)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < m_tabs.Count AndAlso TypeOf m_tabs(value) Is SuperTabItem Then
                    m_pendingIndex = -1
                    SelectedTab = DirectCast(m_tabs(value), SuperTabItem)
                Else
                    m_pendingIndex = value
                End If
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_initializing = True
        End Sub

        ' The tab selected while the designer set the control up is announced once it is complete.
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_initializing = False
            If m_selected IsNot Nothing Then RaiseEvent SelectedTabChanged(Me, New SuperTabStripSelectedTabChangedEventArgs(Nothing, m_selected))
        End Sub

        Private Sub TabsChanged(sender As Object, e As EventArgs)
            m_strip.Controls.Clear()
            For Each it As BaseItem In m_tabs
                m_strip.Controls.Add(it.View)
            Next
            If m_selected IsNot Nothing AndAlso Not m_tabs.Contains(m_selected) Then m_selected = Nothing
            If m_selected Is Nothing Then
                Dim idx As Integer = If(m_pendingIndex >= 0, m_pendingIndex, 0)
                If idx < m_tabs.Count AndAlso TypeOf m_tabs(idx) Is SuperTabItem Then
                    m_pendingIndex = -1
                    SelectedTab = DirectCast(m_tabs(idx), SuperTabItem)
                End If
            End If
            UpdateTabs()
        End Sub

        ' Shows the selected tab's panel and hides the others; marks the selected tab button.
        Private Sub UpdateTabs()
            For Each it As BaseItem In m_tabs
                Dim t As SuperTabItem = TryCast(it, SuperTabItem)
                If t Is Nothing Then Continue For
                t.IsSelected = (t Is m_selected)
                t.View.Font = If(t.IsSelected, SelectedTabFont, TabFont)
                If t.AttachedControl IsNot Nothing Then t.AttachedControl.Visible = t.IsSelected
            Next
            If m_selected IsNot Nothing AndAlso m_selected.AttachedControl IsNot Nothing Then m_selected.AttachedControl.BringToFront()
            m_strip.BringToFront()
            PerformLayout()
            m_strip.PerformLayout()
        End Sub

        ' The panels fill the area below the strip.
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Return New Rectangle(0, StripHeight, ClientSize.Width, Math.Max(0, ClientSize.Height - StripHeight))
            End Get
        End Property

        ' The strip spans the top; a change of its size lays out its items again. (Set here, not in
        ' OnLayout: a designer's ResumeLayout(False) drops the layout asked for while it was suspended.)
        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            m_strip.SetBounds(0, 0, ClientSize.Width, StripHeight)
        End Sub

        ' Places the items on the strip; runs whenever the strip lays out: an item added, shown, hidden
        ' or renamed (BaseItem.UpdateView), the strip resized.
        Private Sub PlaceItems(sender As Object, e As LayoutEventArgs)
            Dim x As Integer = 0
            Dim right As Integer = m_strip.Width
            For Each it As BaseItem In m_tabs
                Dim v As Control = it.View
                v.Visible = it.Visible
                If Not it.Visible Then Continue For
                Dim w As Integer = TextRenderer.MeasureText(it.Text, v.Font).Width + 24
                If it.ItemAlignment = eItemAlignment.Far AndAlso Not TypeOf it Is SuperTabItem Then
                    right -= w + 2
                    v.SetBounds(right, 2, w, StripHeight - 4)
                Else
                    If it.BeginGroup Then x += 6
                    v.SetBounds(x, 2, w, StripHeight - 2)
                    x += w + If(TypeOf it Is SuperTabItem, 0, 2)
                End If
            Next
        End Sub
    End Class

End Namespace
