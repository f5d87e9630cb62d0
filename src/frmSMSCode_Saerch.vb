' Lets the user pick a code category, optionally filter by code and name text, and list the
' matching database rows in a spread sheet. Double-clicking a row copies its code and name into
' the code sheet of the frmSMSSend form that opened this one. Load fills both combo boxes and runs
' Search. Changing either combo, pressing Enter in either text box, or clicking the name box's
' button runs Search again. Search builds one SELECT whose columns are always aliased to the same
' five names, so a single fill loop serves every table.
Imports FarPoint.Win.Spread
Imports cspModCommon

Public Class frmSMSCode_Saerch
    ''' <summary>
    ''' Set only by the constructor that takes frmSMSSend, and the double-click handler depends on
    ''' it.
    ''' </summary>
    Private _frmSMSSend As frmSMSSend
    Private _frmDMreference As frmDMreference

    Private SQL As String
    Private ds As DataSet
    Private dds As DataSet

    Private Code_Gubn As String = ""
    ''' <summary>
    ''' Keeps the opening send form so that double-clicked rows can be written back into its code
    ''' sheet.
    ''' </summary>
    Public Sub New(frmSMSSend As frmSMSSend)
        InitializeComponent()
        _frmSMSSend = frmSMSSend
    End Sub
    Public Sub New(frmDMreference As frmDMreference)
        InitializeComponent()
        _frmDMreference = frmDMreference
    End Sub

    Private Sub frmCode_Saerch_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The blank first entry in each list stands for no selection, and a blank type makes
        ' Search empty the sheet without querying.
        cb_search_type.Items.Clear()
        cb_search_type.Items.Add("")
        With cb_search_type
            .Items.Add("01.약수가 코드")
            .Items.Add("02.상병코드")
        End With

        cb_search_typeSub.Items.Clear()
        cb_search_typeSub.Items.Add("")
        With cb_search_typeSub
            .Items.Add("양방")
            .Items.Add("한방")
        End With

        ' If no type is selected yet, this call only empties the sheet.
        Call Search()
    End Sub

    Private Sub cb_search_type_SelectedValueChanged(sender As Object, e As EventArgs) Handles cb_search_type.SelectedValueChanged
        Me.spr_Search_Sheet1.RowCount = 0
        Me.spr_Search_Sheet1.Rows.Clear()
        Call Search()
    End Sub

    ''' <summary>
    ''' The sub-type only affects the query when the type is "02". For "01" this reruns the same
    ''' query.
    ''' </summary>
    Private Sub cb_search_typeSub_SelectedValueChanged(sender As Object, e As EventArgs) Handles cb_search_typeSub.SelectedValueChanged
        Me.spr_Search_Sheet1.RowCount = 0
        Me.spr_Search_Sheet1.Rows.Clear()
        Call Search()
    End Sub

    Private Sub txt_Code_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_Code.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call Search()
        End If
    End Sub

    Private Sub txt_CodeName_ButtonCustomClick(sender As Object, e As EventArgs) Handles txt_CodeName.ButtonCustomClick
        Call Search()
    End Sub
    Private Sub txt_CodeName_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_CodeName.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call Search()
        End If
    End Sub

    Private Sub spr_Search_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles spr_Search.CellDoubleClick
        ' When the form was opened with frmDMreference, a double-click does nothing.
        If _frmSMSSend Is Nothing Then
            Exit Sub
        End If
        ' Compares the clicked row's code in column 0 with each code already in the target sheet.
        ' On a match it shows a message and adds nothing.
        If _frmSMSSend.SprCode_Sheet1.RowCount <> 0 Then
            For i As Integer = 0 To _frmSMSSend.SprCode_Sheet1.RowCount - 1
                If _frmSMSSend.SprCode_Sheet1.Cells(i, 0).Value = Me.spr_Search_Sheet1.Cells(e.Row, 0).Value Then
                    MessageBox.Show("이미 추가 되어 있습니다.!!", "예 시 상 사 (주)")
                    Exit Sub
                End If
            Next
        End If
        ' Appends one row to the target sheet with the code and the name taken from search column
        ' 2. For example, a target sheet with 2 rows receives the new values in row index 2.
        _frmSMSSend.SprCode_Sheet1.RowCount = _frmSMSSend.SprCode_Sheet1.RowCount + 1
        _frmSMSSend.SprCode_Sheet1.Cells(_frmSMSSend.SprCode_Sheet1.RowCount - 1, 0).Value = Me.spr_Search_Sheet1.Cells(e.Row, 0).Value
        _frmSMSSend.SprCode_Sheet1.Cells(_frmSMSSend.SprCode_Sheet1.RowCount - 1, 1).Value = Me.spr_Search_Sheet1.Cells(e.Row, 2).Value
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so that typed text stays inside the quoted LIKE
    ''' literal, e.g. O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(value As String) As String
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    Public Sub Search()
        Dim Code_Gubn As String = ""
        Dim DtSearch As New DataTable
        SQL = ""

        ' The first two characters of the combo text choose the branch, so "01.…" gives "01".
        ' Blank text matches no case and leaves SQL empty.
        Code_Gubn = Mid(cb_search_type.Text, 1, 2)
        Select Case Code_Gubn
            Case "01"
                SQL = ""
                SQL += " SELECT ys_code as code, jk_ycode as ycode, jk_kormyung as kormyung, ys_hcode as hcode, ys_mcode as mcode"
                SQL += " FROM yj"
                SQL += " WHERE ys_yakgu = '3'"
                If txt_Code.Text <> "" Then
                    SQL += " and ys_code like '%" & SqlText(txt_Code.Text) & "%'"
                End If
                If txt_CodeName.Text <> "" Then
                    SQL += " and jk_kormyung like '%" & SqlText(txt_CodeName.Text) & "%'"
                End If
                SQL += " ORDER BY ys_code ASC"
            ' The sk and hsk queries differ only in their FROM table. A blank sub-type leaves SQL
            ' empty.
            Case "02"
                If cb_search_typeSub.Text = "양방" Then
                    SQL = ""
                    ' Selecting an empty mcode keeps the five aliases identical to the "01" query,
                    ' which the fill loop reads by name.
                    SQL += " SELECT sk_code as code, sk_code as ycode, sk_kormyung as kormyung, sk_kwamok as hcode, '' as mcode"
                    SQL += " FROM sk"
                    SQL += " WHERE sk_code <> ''"
                    If txt_Code.Text <> "" Then
                        SQL += " and sk_code like '%" & SqlText(txt_Code.Text) & "%'"
                    End If
                    If txt_CodeName.Text <> "" Then
                        SQL += " and sk_kormyung like '%" & SqlText(txt_CodeName.Text) & "%'"
                    End If
                    SQL += " ORDER BY sk_code ASC"
                ElseIf cb_search_typeSub.Text = "한방" Then
                    SQL = ""
                    SQL += " SELECT sk_code as code, sk_code as ycode, sk_kormyung as kormyung, sk_kwamok as hcode, '' as mcode"
                    SQL += " FROM hsk"
                    SQL += " WHERE sk_code <> ''"
                    If txt_Code.Text <> "" Then
                        SQL += " and sk_code like '%" & SqlText(txt_Code.Text) & "%'"
                    End If
                    If txt_CodeName.Text <> "" Then
                        SQL += " and sk_kormyung like '%" & SqlText(txt_CodeName.Text) & "%'"
                    End If
                    SQL += " ORDER BY sk_code ASC"
                End If
        End Select
        ' An empty SQL string means the type or sub-type selection is incomplete.
        If SQL = "" Then
            Me.spr_Search_Sheet1.RowCount = 0
            Exit Sub
        End If
        DtSearch = My_SELECT(myCon, SQL, WSREC.DBDir)

        ' The sheet is sized to the result before it is filled. Zero rows leave it empty and show
        ' the no-results message.
        Me.spr_Search_Sheet1.RowCount = DtSearch.Rows.Count
        If DtSearch.Rows.Count > 0 Then
            For i As Integer = 0 To DtSearch.Rows.Count - 1
                Me.spr_Search_Sheet1.Cells(i, 0).Value = DtSearch.Rows(i).Item("code")
                Me.spr_Search_Sheet1.Cells(i, 1).Value = DtSearch.Rows(i).Item("ycode")
                Me.spr_Search_Sheet1.Cells(i, 2).Value = DtSearch.Rows(i).Item("kormyung")
                Me.spr_Search_Sheet1.Cells(i, 3).Value = DtSearch.Rows(i).Item("hcode")
                Me.spr_Search_Sheet1.Cells(i, 4).Value = DtSearch.Rows(i).Item("mcode")
            Next
        Else
            MessageBox.Show("조회내역이 없습니다!!", "예 시 상 사 (주)")
            Exit Sub
        End If

        DtSearch = Nothing
    End Sub
End Class
