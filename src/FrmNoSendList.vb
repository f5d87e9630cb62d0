' A form showing two tabbed spread grids, each filled and printed by the controller passed to the
' constructor, with index 0 for the first grid and 1 for the second. Switching tabs reloads the
' grid on the selected page. In the first grid, column 0 drives the checkbox column "C", and the
' send-cancel button gives that grid to the controller's NoSendUpdate once the user confirms.
' Right-clicking a column header in either grid opens a search on that column.
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModCommon
Imports DevExpress.XtraTab

Public Class FrmNoSendList

    Private _frmCrmMain As frmCrmMain

    Private _view As INoSendList

    ''' <summary>
    ''' ActiveSheet is read again on every access, so sv always follows the grid's current sheet.
    ''' </summary>
    Private ReadOnly Property sv As FarPoint.Win.Spread.SheetView
        Get
            sv = sprList.ActiveSheet
        End Get
    End Property
    Private ReadOnly Property sv1 As FarPoint.Win.Spread.SheetView
        Get
            sv1 = sprCancelList.ActiveSheet
        End Get
    End Property
    Public Sub New(view As NoSendListController, frmCrmMain As frmCrmMain)
        ' _view must be set before ListLoad(0) runs below, because loading goes through it.
        _view = view

        Call InitializeComponent()
        Call SpreadSetCursor(Me)

        XtraTab.SelectedTabPageIndex = 0
        ListLoad(0)

        ' These run alongside the Handles-clause handlers, so a left header click on column 0 both
        ' sorts and toggles every checkbox.
        AddHandler Me.sprList.CellClick,
            Sub(s As Object, e As FarPoint.Win.Spread.CellClickEventArgs)
                If e.ColumnHeader = True Then SpreadSort(sprList, e)
            End Sub
        AddHandler Me.sprCancelList.CellClick,
            Sub(s As Object, e As FarPoint.Win.Spread.CellClickEventArgs)
                If e.ColumnHeader = True Then SpreadSort(sprCancelList, e)
            End Sub
    End Sub
    ''' <summary>
    ''' Set only when the tab changes: 0 for the first page, 1 for any other.
    ''' </summary>
    Public SpreadGubun As Integer

    ''' <summary>
    ''' Gubun 0 selects the first grid. Any other value selects the second.
    ''' </summary>
    Public Sub ListLoad(ByVal Gubun As Integer)
        If Gubun = 0 Then
            _view.ListLoad(sv, 0)
            Exit Sub
        End If
        _view.ListLoad(sv1, 1)
    End Sub
    Public Sub ListPrint(ByVal Gubun As Integer)
        If Gubun = 0 Then
            _view.ListPrint(sv, 0)
            Exit Sub
        End If
        _view.ListPrint(sv1, 1)
    End Sub

    Private Sub sprList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        Dim sv = Me.sv

        If e.Button = MouseButtons.Left And e.ColumnHeader = True And e.Column = 0 Then
            ' Counts the unchecked rows to decide how the header click toggles.
            Dim loopCount As Integer = 0

            For i As Integer = 0 To sv.RowCount - 1
                If CellX(sv, i, "C").Value = False Then
                    loopCount = loopCount + 1
                End If
            Next

            ' With 5 rows and 2 unchecked, all become checked. With 0 unchecked, all are cleared.
            ' With all 5 unchecked, all become checked. An empty grid takes the loopCount = 0
            ' branch and changes nothing.
            If loopCount > 0 And loopCount <> sv.RowCount Then
                For i As Integer = 0 To sv.RowCount - 1
                    If CellX(sv, i, "C").Value = False Then
                        CellX(sv, i, "C").Value = True
                    End If
                Next
            ElseIf loopCount = 0 Then
                For i As Integer = 0 To sv.RowCount - 1
                    CellX(sv, i, "C").Value = False
                Next
            ElseIf loopCount = sv.RowCount Then
                For i As Integer = 0 To sv.RowCount - 1
                    CellX(sv, i, "C").Value = True
                Next
            End If

        ElseIf e.Button = MouseButtons.Left And e.ColumnHeader = False And e.Column = 0 Then
            ' A left click on column 0 of a data row flips only that row's checkbox.
            If CellX(sv, e.Row, "C").Value = False Then
                CellX(sv, e.Row, "C").Value = True
            Else
                CellX(sv, e.Row, "C").Value = False
            End If
        End If

        ' Column 0 is excluded, so the checkbox column gets no search.
        If e.Button = MouseButtons.Right And e.ColumnHeader = True And e.Column > 0 Then
            SprSearchShow(sprList, 0, e.Column, sprList.Sheets(0).ColumnHeader.Cells(0, e.Column).Text)
        End If

        sv = Nothing
    End Sub

    Private Sub btnSendCancel_Click(sender As Object, e As EventArgs) Handles btnSendCancel.Click
        Dim chked As Boolean

        ' On the second tab the button does nothing.
        If XtraTab.SelectedTabPageIndex = 0 Then
            ' Stops at the first checked row. NoSendUpdate still receives the whole sheet.
            For i As Integer = 0 To sv.RowCount - 1
                If CellX(sv, i, "C").Value = True Then
                    chked = True
                    Exit For
                End If
            Next

            If chked Then
                If Msg("해당 건의 전송을 취소하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                    _view.NoSendUpdate(sv)
                End If
            Else
                Msg("취소할 건을 체크한 후 버튼을 눌러주세요!!", MessageBoxButtons.OK, 1, "")
            End If
        End If
    End Sub

    Private Sub XtraTab_SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs) Handles XtraTab.SelectedPageChanged
        ' The grid reloads on every tab change, so values checked in the first grid are not kept
        ' across a switch.
        If XtraTab.SelectedTabPageIndex = 0 Then
            SpreadGubun = 0
            _view.ListLoad(sv, 0)
        Else
            SpreadGubun = 1
            _view.ListLoad(sv1, 1)
        End If
    End Sub

    Private Sub sprCancelList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprCancelList.CellClick
        Dim sv = sprCancelList.Sheets(0)

        ' Unlike the first grid, any header column here, including 0, opens the search.
        If e.Button = MouseButtons.Right And e.ColumnHeader = True Then
            SprSearchShow(sprCancelList, 0, e.Column, sprCancelList.Sheets(0).ColumnHeader.Cells(0, e.Column).Text)
        End If

    End Sub
End Class
