' Maintains rows of the smsyj table through a grid and four text fields; each row is keyed by
' sms_yscode and also holds sms_myung, sms_hcode and sms_mcode. Saerch builds a SELECT filtered by
' the fields that are not empty and fills the grid. Clicking a grid row copies its values back
' into the fields. Save and Delete act on the row that matches the code field, then clear the
' fields and search again.
Imports pelnodexModCommon

Public Class frmSMSSetup_Code
    Private _frmCrmMain As frmCrmMain
    Private Property frmSMSSetup_Code_saerch As frmSMSSetup_Code_saerch
    Public Sub New(ByVal frmCrmMain As frmCrmMain)

        ' 이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        _frmCrmMain = frmCrmMain
    End Sub
    ''' <summary>
    ''' Runs a first search on load, filtered by whatever the text fields hold at that moment.
    ''' </summary>
    Private Sub frmSMSSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Saerch()
    End Sub


    ''' <summary>
    ''' Enter calls the custom-button handler directly; passing Nothing works because that handler
    ''' never reads its arguments.
    ''' </summary>
    Private Sub Txt_UserCode_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_UserCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            Txt_UserCode_ButtonCustomClick(Nothing, Nothing)
        End If
    End Sub
    Private Sub Txt_Codename_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Codename.KeyDown
        If e.KeyCode = Keys.Enter Then
            Txt_UserCode_ButtonCustomClick(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Columns 0 to 3 are in the same order Saerch fills them, so a click loads that row into the
    ''' fields, ready for Save or Delete.
    ''' </summary>
    Private Sub FpS__Search_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr_Search.CellClick
        Txt_UserCode.Text = spr_Search_Sheet1.Cells(e.Row, 0).Value
        Txt_Codename.Text = spr_Search_Sheet1.Cells(e.Row, 1).Value
        Txt_Hcode.Text = spr_Search_Sheet1.Cells(e.Row, 2).Value
        Txt_Mcode.Text = spr_Search_Sheet1.Cells(e.Row, 3).Value

    End Sub

    ''' <summary>
    ''' The dialog receives this form and starts with the current code and name; ShowDialog blocks
    ''' until it closes.
    ''' </summary>
    Private Sub Txt_UserCode_ButtonCustomClick(sender As Object, e As EventArgs) Handles Txt_UserCode.ButtonCustomClick
        Dim frmSearch As New frmSMSSetup_Code_saerch(Me)
        frmSearch.txt_Code.Text = Txt_UserCode.Text
        frmSearch.txt_Codename.Text = Txt_Codename.Text
        frmSearch.ShowDialog()
    End Sub
    Public Sub P_New()
        Txt_UserCode.Text = ""
        Txt_Hcode.Text = ""
        Txt_Mcode.Text = ""
        Txt_Codename.Text = ""
    End Sub
    ''' <summary>
    ''' Doubles backslashes and single quotes before a value goes inside quotes in the SQL text,
    ''' e.g. O'Ki\m becomes O''Ki\\m.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function
    Public Sub Saerch()

        Dim Dt As New DataTable
        Dim sSql As String = ""
        ' Rows are cleared first, so when nothing matches the grid stays empty after the message.
        spr_Search_Sheet1.Rows.Clear()
        sSql = ""
        sSql &= "Select sms_yscode, sms_myung, sms_hcode, sms_mcode "
        sSql &= " from smsyj"
        sSql &= " where sms_yscode <> '' "
        ' Each field that is not empty adds one AND condition. The codes must match exactly, while
        ' the name matches as a substring, e.g. name kim alone gives sms_myung like '%kim%'.
        If Txt_UserCode.Text <> "" Then
            sSql &= " and sms_yscode = '" & SqlText(Txt_UserCode.Text) & "'"
        End If
        If Txt_Hcode.Text <> "" Then
            sSql &= " and sms_hcode = '" & SqlText(Txt_Hcode.Text) & "'"
        End If
        If Txt_Mcode.Text <> "" Then
            sSql &= " and sms_mcode = '" & SqlText(Txt_Mcode.Text) & "'"
        End If
        If Txt_Codename.Text <> "" Then
            sSql &= " and sms_myung like '%" & SqlText(Txt_Codename.Text) & "%'"
        End If
        Dt = My_SELECT(myCon, sSql, WSREC.DBDir)
        If Dt.Rows.Count > 0 Then
            spr_Search_Sheet1.RowCount = Dt.Rows.Count
            For i As Integer = 0 To Dt.Rows.Count - 1
                spr_Search_Sheet1.Cells(i, 0).Value = Dt.Rows(i)("sms_yscode")
                spr_Search_Sheet1.Cells(i, 1).Value = Dt.Rows(i)("sms_myung")
                spr_Search_Sheet1.Cells(i, 2).Value = Dt.Rows(i)("sms_hcode")
                spr_Search_Sheet1.Cells(i, 3).Value = Dt.Rows(i)("sms_mcode")
            Next
        Else
            MessageBox.Show("조회내역이 없습니다.!!", "샘 플 회 사 (주)")
            Exit Sub
        End If
        Dt = Nothing

    End Sub
    Public Sub Save()
        Dim Dt As New DataTable
        Dim sSql As String = ""
        ' The confirmation comes before the empty-code check, so an empty code is only reported
        ' after the user agrees to save.
        If MsgBox("저장하시겠습니까?", vbOKCancel, "샘 플 회 사 (주)") = vbCancel Then
            Exit Sub
        End If
        If Txt_UserCode.Text = "" Then
            MsgBox("코드를 입력하세요", vbOKOnly, "샘 플 회 사 (주)")
            Exit Sub
        End If

        sSql = ""
        sSql &= " SELECT sms_yscode, sms_myung, sms_hcode, sms_mcode"
        sSql &= " FROM smsyj "
        sSql &= " WHERE sms_yscode = '" & SqlText(Txt_UserCode.Text) & "'"
        sSql &= " ORDER BY sms_yscode ASC"
        Dt = My_SELECT(myCon, sSql, WSREC.DBDir)
        ' If a row with this sms_yscode exists, all four columns are overwritten; otherwise a new
        ' row is inserted, so saving the same code again updates it instead of adding another.
        If Dt.Rows.Count > 0 Then
            sSql = ""
            sSql &= " UPDATE smsyj SET  "
            sSql &= "        sms_yscode = '" & SqlText(Txt_UserCode.Text) & "'"
            sSql &= "       ,sms_myung  = '" & SqlText(Txt_Codename.Text) & "'"
            sSql &= "       ,sms_hcode = '" & SqlText(Txt_Hcode.Text) & "'"
            sSql &= "       ,sms_mcode = '" & SqlText(Txt_Mcode.Text) & "'"
            sSql &= " WHERE sms_yscode = '" & SqlText(Txt_UserCode.Text) & "'"
            My_EXECUTE(myCon, sSql, WSREC.DBDir)
        Else
            sSql = ""
            sSql &= "INSERT INTO smsyj"
            sSql &= "  (sms_yscode, sms_myung, sms_hcode, sms_mcode) "
            sSql &= "VALUES"
            sSql &= " ("
            sSql &= "  '" & SqlText(Txt_UserCode.Text) & "', "
            sSql &= "  '" & SqlText(Txt_Codename.Text) & "', "
            sSql &= "  '" & SqlText(Txt_Hcode.Text) & "',"
            sSql &= "  '" & SqlText(Txt_Mcode.Text) & "'"
            sSql &= ")"
            My_EXECUTE(myCon, sSql, WSREC.DBDir)
        End If
        MessageBox.Show("저장완료")
        ' Clearing the fields before Saerch removes every filter, so the refreshed grid lists all
        ' rows whose sms_yscode is not empty.
        P_New()
        Saerch()

    End Sub
    Public Sub Delete()
        Dim sSql As String = ""
        If MsgBox("삭제하시겠습니까?", vbOKCancel, "샘 플 회 사 (주)") = vbCancel Then
            Exit Sub
        End If
        If Txt_UserCode.Text = "" Then
            MsgBox("선택된 코드가 업습니다", vbOKCancel, "샘 플 회 사 (주)")
            Exit Sub
        End If
        ' Removes every row whose sms_yscode equals the code field.
        sSql = "DELETE FROM smsyj WHERE sms_yscode = '" & SqlText(Txt_UserCode.Text) & "'"
        My_EXECUTE(myCon, sSql, WSREC.DBDir)
        MessageBox.Show("삭제완료")
        P_New()
        Saerch()
    End Sub
    ''' <summary>
    ''' Clears the fields without touching the database or the grid.
    ''' </summary>
    Public Sub Cancel()
        P_New()
    End Sub
    Public Sub Print()

    End Sub
End Class
