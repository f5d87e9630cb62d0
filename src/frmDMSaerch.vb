' Searches the dm table by partial code and name, lists the matches in a spread grid, and on
' double-click writes the chosen row back into the owning reference form before closing. Pressing
' Enter in either text box, or the name box's custom button, runs the same search.
Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon

Public Class frmDMSaerch
    Private _frmDMreference As frmDMreference ' 전역 변수 선언

    ' 생성자
    Public Sub New(frmDMreference As frmDMreference)
        Me.InitializeComponent()
        _frmDMreference = frmDMreference
    End Sub

    Private Sub txt_chartnum_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_code.KeyDown
        If e.KeyCode = Keys.Enter Then Call Saerch()
    End Sub

    Private Sub txt_name_ButtonCustomClick(sender As Object, e As EventArgs) Handles txt_name.ButtonCustomClick
        Call Saerch()
    End Sub


    Private Sub txt_name_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_name.KeyDown
        If e.KeyCode = Keys.Enter Then Call Saerch()
    End Sub


    Private Sub spr_Search_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles spr_Search.CellDoubleClick
        ' Column 1 holds the code without its first two characters, so that prefix is not written
        ' back.
        _frmDMreference.TxtCode.Text = spr_Search_Sheet1.Cells(e.Row, 1).Value
        _frmDMreference.TxtName.Text = spr_Search_Sheet1.Cells(e.Row, 3).Value
        ' Birth is treated as yyyymmdd text, so "19850312" gives year 1985, month 03 and day 12.
        _frmDMreference.CmbYear.Text = Mid$(spr_Search_Sheet1.Cells(e.Row, 4).Value, 1, 4)
        _frmDMreference.cmbMonth.Text = Mid$(spr_Search_Sheet1.Cells(e.Row, 4).Value, 5, 2)
        _frmDMreference.cmbDay.Text = Mid$(spr_Search_Sheet1.Cells(e.Row, 4).Value, 7, 2)


        ' 작업 완료후 폼 닫기
        Me.Close()
        Me.Dispose()
    End Sub

    Public Sub Saerch()

        Dim DataTable As New DataTable
        ' Clears the old rows first, so a search with no match leaves the grid empty.
        spr_Search_Sheet1.Rows.Clear()

        Dim sql As String
        sql = ""
        sql = sql & " SELECT dm_code, dm_name, dm_birth "
        sql = sql & " FROM dm "
        sql = sql & " WHERE dm_code <> ''"

        ' txt_code의 값이 ""가 아닐 경우 조건 추가
        If txt_code.Text <> "" Then
            ' Backslashes and single quotes are doubled so the typed text stays inside the
            ' literal, and the surrounding % signs match it anywhere in the code.
            sql = sql & " and dm_code like '%" & Replace(Replace(txt_code.Text, "\", "\\"), "'", "''") & "%' "
        End If

        ' txt_name의 값이 ""가 아닐 경우 조건 추가
        If txt_name.Text <> "" Then
            sql = sql & " and dm_name like '%" & Replace(Replace(txt_name.Text, "\", "\\"), "'", "''") & "%' "
        End If

        sql = sql & " ORDER BY dm_code "

        DataTable = My_SELECT(myCon, sql, WSREC.DBDir)

        If DataTable.Rows.Count > 0 Then
            spr_Search_Sheet1.RowCount = DataTable.Rows.Count
            For i As Integer = 0 To DataTable.Rows.Count - 1
                ' Splits the trimmed code, so "AB12345" gives "AB" in column 0 and "12345" in
                ' column 1.
                spr_Search_Sheet1.Cells(i, 0).Value = Mid$(Trim(DataTable.Rows(i).Item("dm_code")), 1, 2)
                spr_Search_Sheet1.Cells(i, 1).Value = Mid$(Trim(DataTable.Rows(i).Item("dm_code")), 3, 10)
                spr_Search_Sheet1.Cells(i, 3).Value = DataTable.Rows(i).Item("dm_name")
                spr_Search_Sheet1.Cells(i, 4).Value = DataTable.Rows(i).Item("dm_birth")
            Next
        Else
            MessageBox.Show("조회내역이 없습니다!!", "한 빛 시 스 템 (주)")
            Exit Sub
        End If
        DataTable = Nothing
    End Sub

End Class
