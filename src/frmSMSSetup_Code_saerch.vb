' Lets the user pick a code from the yj table and hands it back to the owning frmSMSSetup_Code
' form. The owner passes itself to the constructor. Loading the form, pressing Enter in either
' text box or clicking the custom button all run Saerch, which rebuilds the grid from a filtered
' query. Double-clicking a row copies its four columns into the owner's text boxes and closes this
' form.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports pelnodexModCommon

Public Class frmSMSSetup_Code_saerch
    ''' <summary>
    ''' Owner form whose text boxes receive the chosen row; it is set once in the constructor.
    ''' </summary>
    Private _frmSMSSetup_Code As frmSMSSetup_Code
    Sub New(ByVal frmSMSSetup_Code As frmSMSSetup_Code)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        _frmSMSSetup_Code = frmSMSSetup_Code
    End Sub
    Private Sub frmSMSSetup_Code_saerch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Size = New Size(467, 541)
        Saerch()
    End Sub

    Private Sub FpS_Search_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles spr_Search.CellDoubleClick
        ' Columns 0 to 3 hold ys_code, jk_kormyung, ys_hcode and ys_mcode, in the order Saerch
        ' fills them.
        _frmSMSSetup_Code.Txt_UserCode.Text = spr_Search_Sheet1.Cells(e.Row, 0).Value
        _frmSMSSetup_Code.Txt_Codename.Text = spr_Search_Sheet1.Cells(e.Row, 1).Value
        _frmSMSSetup_Code.Txt_Hcode.Text = spr_Search_Sheet1.Cells(e.Row, 2).Value
        _frmSMSSetup_Code.Txt_Mcode.Text = spr_Search_Sheet1.Cells(e.Row, 3).Value

        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub txt_Code_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_Code.KeyDown
        If e.KeyCode = Keys.Return Then
            Saerch()
        End If
    End Sub

    Private Sub txt_Codename_ButtonCustomClick(sender As Object, e As EventArgs) Handles txt_Codename.ButtonCustomClick
        Saerch()
    End Sub

    Private Sub txt_Codename_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_Codename.KeyDown
        If e.KeyCode = Keys.Return Then
            Saerch()
        End If
    End Sub


    '***************************************************************************************************
    '**  FORM Function
    '***************************************************************************************************
    Sub P_New()
        ' With both boxes empty, the next Saerch applies only the fixed bunryu and hcode
        ' conditions.
        txt_Code.Text = ""
        txt_Codename.Text = ""
    End Sub
    Sub Saerch()

        Dim ltbl_pat_mst As New DataTable
        ' Clearing first means an empty result leaves an empty grid behind the message box.
        spr_Search_Sheet1.Rows.Clear()

        Dim lstr_sql As String = ""

        lstr_sql += " SELECT ys_code, jk_kormyung, ys_hcode, ys_mcode "
        lstr_sql += " FROM yj"
        lstr_sql += " WHERE ys_bunryu <> '' "
        lstr_sql += "   and ys_hcode in ('08','09')"

        ' Each non-empty box adds a substring LIKE filter, joined with AND; backslashes and quotes
        ' are doubled, so typing O'K yields like '%O''K%'.
        If txt_Code.Text <> "" Then
            lstr_sql += $" and ys_code like '%{txt_Code.Text.Replace("\", "\\").Replace("'", "''")}%'"
        End If

        If txt_Codename.Text <> "" Then
            lstr_sql += $" and jk_kormyung like '%{txt_Codename.Text.Replace("\", "\\").Replace("'", "''")}%'"
        End If


        lstr_sql += " ORDER BY ys_code ASC"

        ltbl_pat_mst = My_SELECT(myCon, lstr_sql, WSREC.DBDir)

        If ltbl_pat_mst.Rows.Count > 0 Then
            ' RowCount is set to the result size before filling, so cell rows 0 through Count-1
            ' exist.
            spr_Search_Sheet1.RowCount = ltbl_pat_mst.Rows.Count
            For i As Integer = 0 To ltbl_pat_mst.Rows.Count - 1
                spr_Search_Sheet1.Cells(i, 0).Value = ltbl_pat_mst.Rows(i)("ys_code")
                spr_Search_Sheet1.Cells(i, 1).Value = ltbl_pat_mst.Rows(i)("jk_kormyung")
                spr_Search_Sheet1.Cells(i, 2).Value = ltbl_pat_mst.Rows(i)("ys_hcode")
                spr_Search_Sheet1.Cells(i, 3).Value = ltbl_pat_mst.Rows(i)("ys_mcode")

            Next

        Else
            MessageBox.Show("조회내역이 없습니다.!!", "예 시 회 사 (주)")
            Exit Sub
        End If

        ltbl_pat_mst = Nothing
    End Sub
    Sub Save()

    End Sub
    Sub Delete()

    End Sub
    Sub Cancel()

    End Sub
    Sub Print()

    End Sub
End Class
