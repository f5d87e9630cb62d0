' Stand-in for DevExpress.XtraTab (not available here): XtraTabControl and XtraTabPage on a Windows Forms TabControl, with the page-changing events.
Imports DevExpress.Utils

Namespace DevExpress.XtraTab

    Public Enum TabHeaderLocation
        Top = 0
    End Enum

    ''' <summary>Raised before the selected page changes; Cancel keeps the current page.</summary>
    Public Class TabPageChangingEventArgs
        Inherits System.ComponentModel.CancelEventArgs
    End Class

    ''' <summary>Raised after the selected page changed.</summary>
    Public Class TabPageChangedEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>Appearance of tab headers and of the page area.</summary>
    Public Class PageAppearance
        Public Sub New(Optional page As Control = Nothing)
            PageClient = New AppearanceObject(page)
        End Sub

        Public ReadOnly Property Header As New AppearanceObject()
        Public ReadOnly Property PageClient As AppearanceObject
    End Class

    Public Class XtraTabPage
        Inherits TabPage

        Public Sub New()
            Appearance = New PageAppearance(Me)
        End Sub

        Public ReadOnly Property Appearance As PageAppearance
    End Class

    ''' <summary>
    ''' A tab control. SelectedPageChanging is raised before the page changes (SelectedTabPageIndex
    ''' is still the page being left) and may cancel; SelectedPageChanged follows a change.
    ''' </summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements System.ComponentModel.ISupportInitialize

        Public Event SelectedPageChanging(sender As Object, e As TabPageChangingEventArgs)
        Public Event SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs)

        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property AppearancePage As New PageAppearance()
        Public Property HeaderLocation As TabHeaderLocation = TabHeaderLocation.Top

        Private _asked As Boolean

        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                If value = SelectedIndex Then Return
                If Not MayChange() Then Return
                _asked = True
                Try
                    SelectedIndex = value
                Finally
                    _asked = False
                End Try
            End Set
        End Property

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTabPageIndex = TabPages.IndexOf(value)
            End Set
        End Property

        ''' <summary>Raises SelectedPageChanging while the current page is still selected.</summary>
        Private Function MayChange() As Boolean
            Dim args As New TabPageChangingEventArgs()
            RaiseEvent SelectedPageChanging(Me, args)
            Return Not args.Cancel
        End Function

        ' A click on another tab header asks first (Mono changes the page on mouse down, before
        ' Selecting; Windows raises Selecting before the change, and the header is then current).
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If e.Button = MouseButtons.Left Then
                For i = 0 To TabCount - 1
                    If i <> SelectedIndex AndAlso GetTabRect(i).Contains(e.Location) Then
                        If Not MayChange() Then Return
                        _asked = True
                        Try
                            MyBase.OnMouseDown(e)
                        Finally
                            _asked = False
                        End Try
                        Return
                    End If
                Next
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnSelecting(e As TabControlCancelEventArgs)
            If Not _asked AndAlso Not MayChange() Then e.Cancel = True
            MyBase.OnSelecting(e)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs())
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
