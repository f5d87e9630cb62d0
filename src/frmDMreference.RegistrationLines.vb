' Manages the form's DM registration lines, keeping a grid (spr_dmRegistration_Sheet1) and the dm
' table in step with the entry boxes. btnl_LineAdd validates the code fields and scans the grid
' for the same code. For a match it upserts the record through chksayongja and reloads with
' DMSaveSearch; otherwise it appends a grid row and calls Save. The delete handler removes the dm
' row by its composite code, then the matching grid rows, then clears the boxes.
' Environment_Setting fills the combos, which must happen first because the code prefix and
' honorific read back the two-digit codes it loads.
Imports pelnodexModCommon

Partial Public Class frmDMreference
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Writes the entry boxes into one dm row as a MySQL REPLACE INTO. A row whose primary or
    ''' unique key matches is removed and the new one inserted, so the same statement serves as
    ''' insert or update.
    ''' </summary>
    Public Sub chksayongja()

        Dim strDmcode As String = ""
        Dim strDmName As String = ""
        Dim strDmBirth As String = ""
        Dim strDmHometel As String = ""
        Dim strDmHptel As String = ""
        Dim strDmHomepost As String = ""
        Dim StrDmHomejuso As String = ""
        Dim strDmHomebunji As String = ""
        Dim strDmJikmyung As String = ""
        Dim strDmJiktel As String = ""
        Dim strDmJikfax As String = ""
        Dim strDmJikpost As String = ""
        Dim strDmJikjuso As String = ""
        Dim strDmJikbunji As String = ""
        Dim strDmEmail As String = ""
        Dim strDmChamgo As String = ""
        Dim _result As String = ""


        ' The key is the two-character prefix of CmbDm plus the trimmed code. For example, "05
        ' ..." with code "123" gives "05123", the same key the delete handler builds.
        strDmcode = Trim(Strings.Left(CmbDm.Text, 2)) & Trim(TxtCode.Text)
        strDmName = Trim(TxtName.Text)
        ' Year, month and day are joined with no separator here, while the grid shows them with
        ' dots.
        strDmBirth = Trim(CmbYear.Text) & Trim(cmbMonth.Text) & Trim(cmbDay.Text)
        strDmHometel = Trim(TxtHTel.Text)
        strDmHptel = Trim(TxtHp.Text)
        ' Hyphens are stripped before storing, so "123-456" is saved as "123456".
        strDmHomepost = Replace(Trim(TxtHomePost.Text), "-", "")
        StrDmHomejuso = Trim(TxtHJuso.Text)
        strDmHomebunji = Trim(TxtHbunji.Text)
        strDmJikmyung = Trim(TxtJMyung.Text)
        strDmJiktel = Trim(TxtJTel.Text)
        strDmJikfax = Trim(TxtFax.Text)
        strDmJikpost = Replace(TxtJikPost.Text, "-", "")
        strDmJikjuso = Trim(TxtJJuso.Text)
        strDmJikbunji = Trim(TxtJbunji.Text)
        strDmEmail = Trim(TxtEmail.Text)
        strDmChamgo = Trim(TxtChamgo.Text)


        _result = ""
        _result &= " REPLACE INTO dm(dm_code, dm_name, dm_birth, dm_hometel, dm_hptel, dm_homepost, dm_homejuso, "
        _result &= " dm_homebunji, dm_jikmyung, dm_jiktel, dm_jikfax, dm_jikpost, dm_jikjuso, dm_jikbunji, "
        _result &= " dm_email, dm_chamgo"
        _result &= ") "

        ' Every value passes through SqlEscape and is wrapped in single quotes, so an empty box is
        ' stored as an empty string rather than NULL.
        _result &= " VALUES( '" & SqlEscape(strDmcode) & "', '" & SqlEscape(strDmName) & "', '" & SqlEscape(strDmBirth) & "', "
        _result &= " '" & SqlEscape(strDmHometel) & "', '" & SqlEscape(strDmHptel) & "', '" & SqlEscape(strDmHomepost) & "', '" & SqlEscape(StrDmHomejuso) & "', '" & SqlEscape(strDmHomebunji) & "', '" & SqlEscape(strDmJikmyung) & "', "
        _result &= " '" & SqlEscape(strDmJiktel) & "', '" & SqlEscape(strDmJikfax) & "', '" & SqlEscape(strDmJikpost) & "', '" & SqlEscape(strDmJikjuso) & "', '" & SqlEscape(strDmJikbunji) & "', '" & SqlEscape(strDmEmail) & "', '" & SqlEscape(strDmChamgo) & "' "
        _result &= ") "

        Call modCommon.My_EXECUTE(myCon, _result, WSREC.DBDir)

    End Sub
    ''' <summary>
    ''' Entry point for adding a line. It validates, resolves the honorific and address labels, and
    ''' then either updates an existing code or appends a new grid row.
    ''' </summary>
    Public Sub btnl_LineAdd()

        Dim strDmCus As String = ""
        Dim strDmWhere As String = ""
        Dim nRow As System.Int32 = 0

        ' Covers three incomplete combinations of code box and DM combo. Only when both hold text
        ' does execution continue.
        If TxtCode.Text = "" And Mid(CmbDm.Text, 1, 2) = "" Then
            Call Msg("DM 정보를 입력해 주세요.", MessageBoxButtons.OK, 1, "")
            CmbDm.Focus()
            Exit Sub
        ElseIf TxtCode.Text <> "" And Mid(CmbDm.Text, 1, 2) = "" Then
            Call Msg("DM 대상을 선택해 주세요.", MessageBoxButtons.OK, 1, "")
            CmbDm.Focus()
            Exit Sub
        ElseIf TxtCode.Text = "" And Mid(CmbDm.Text, 1, 2) <> "" Then
            Call Msg("관리번호(코드)를 입력해 주세요.", MessageBoxButtons.OK, 1, "")
            TxtCode.Focus()
            Exit Sub
        End If

        ' Reads the two-digit code that Environment_Setting puts at the front of each honorific
        ' item. Any code other than "01" or "02" leaves the label empty.
        Select Case Strings.Mid(CmbEtcHoching.Text, 1, 2)
            Case "01"
                strDmCus = "귀하"
            Case "02"
                strDmCus = "사장님"
        End Select


        '연락처 주소
        Select Case Strings.Left(CmbWhere.Text, 1)
            ' "0" and "1" both give the home label. Environment_Setting only loads items starting
            ' with "1" and "2".
            Case "0"
                strDmWhere = "자택"
            Case "1"
                strDmWhere = "자택"
            Case "2"
                strDmWhere = "직장"
        End Select


        '같은 사용자 존재 여부 확인
        With spr_dmRegistration_Sheet1
            ' The duplicate test compares only TxtCode with column 0, so the same code under a
            ' different DM prefix still counts as a match.
            For nRow = 0 To .RowCount - 1
                If TxtCode.Text = .Cells(nRow, 0).Value Then
                    ' Either answer ends the method, so a duplicate code never produces a second
                    ' grid row. Yes upserts the record and reloads the grid through DMSaveSearch.
                    If Msg("같은 환자를 입력하셨습니다. 환자 정보를 수정하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                        chksayongja()
                        Call Msg("수정 되었습니다.", MessageBoxButtons.OK, 1, "")
                        DMSaveSearch()
                        Exit Sub
                    Else
                        Exit Sub
                    End If
                End If
            Next nRow

            ' The row is added at the end, so RowCount - 1 addresses the new row in every
            ' assignment below.
            .AddRows(.RowCount, 1)
            .Cells(.RowCount - 1, 0).Value = TxtCode.Text
            .Cells(.RowCount - 1, 1).Value = TxtName.Text
            .Cells(.RowCount - 1, 2).Value = CmbYear.Text & "." & cmbMonth.Text & "." & cmbDay.Text
            .Cells(.RowCount - 1, 3).Value = TxtHTel.Text
            .Cells(.RowCount - 1, 4).Value = TxtHp.Text
            ' The grid shows the postal code only when its first character is a digit; otherwise
            ' the cell is left blank.
            If IsNumeric(Strings.Left(TxtHomePost.Text, 1)) = False Then
                .Cells(.RowCount - 1, 5).Value = ""
            Else
                .Cells(.RowCount - 1, 5).Value = TxtHomePost.Text
            End If
            .Cells(.RowCount - 1, 6).Value = TxtHJuso.Text
            .Cells(.RowCount - 1, 7).Value = TxtHbunji.Text
            .Cells(.RowCount - 1, 8).Value = TxtJMyung.Text
            .Cells(.RowCount - 1, 9).Value = TxtJTel.Text
            If IsNumeric(Strings.Left(TxtJikPost.Text, 1)) = False Then
                .Cells(.RowCount - 1, 10).Value = ""
            Else
                .Cells(.RowCount - 1, 10).Value = TxtJikPost.Text
            End If
            .Cells(.RowCount - 1, 11).Value = TxtJJuso.Text
            .Cells(.RowCount - 1, 12).Value = TxtJbunji.Text
            .Cells(.RowCount - 1, 13).Value = TxtFax.Text
            .Cells(.RowCount - 1, 14).Value = TxtEmail.Text
            .Cells(.RowCount - 1, 15).Value = strDmCus
            .Cells(.RowCount - 1, 16).Value = strDmWhere
            .Cells(.RowCount - 1, 17).Value = TxtChamgo.Text
        End With

        ' Save runs only after the new row and all 18 columns are filled.
        Call Save()


    End Sub
    Private Sub btni_LineAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLineAdd.Click
        Call btnl_LineAdd()
    End Sub
    ''' <summary>
    ''' Deleting needs both a DM prefix and a code. If both are empty, or the user answers No,
    ''' nothing happens.
    ''' </summary>
    Private Sub btni_LindDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLindDelete.Click

        Dim _result As String = ""

        If TxtCode.Text <> "" And Mid(CmbDm.Text, 1, 2) <> "" Then
            If Msg("선택한 라인을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                ' Builds the same prefix-plus-trimmed-code key that chksayongja writes.
                _result = _result & "DELETE FROM dm WHERE dm_code= '" & SqlEscape(Strings.Mid(CmbDm.Text, 1, 2) & Strings.Trim(TxtCode.Text)) & "' "
                Call modCommon.My_EXECUTE(myCon, _result, WSREC.DBDir)

                ' The database row is deleted first. The grid then loses the row holding that code
                ' and the entry boxes are cleared.
                With spr_dmRegistration_Sheet1
                    ' Walks from the last row upward so that removing a row does not shift rows
                    ' not yet visited. Every row holding the code is removed.
                    For nRow As System.Int32 = .RowCount - 1 To 0 Step -1
                        If TxtCode.Text = .Cells(nRow, 0).Value Then .RemoveRows(nRow, 1)
                    Next nRow
                End With
                Call boxClear()
                Exit Sub
            End If
        ElseIf TxtCode.Text <> "" And Mid(CmbDm.Text, 1, 2) = "" Then
            Call Msg("DM 대상을 선택해 주세요", MessageBoxButtons.OK, 1, "")
            CmbDm.Focus()
            Exit Sub
        ElseIf TxtCode.Text = "" And Mid(CmbDm.Text, 1, 2) <> "" Then
            ' A prefix with no code means no line has been picked, so the user is asked to
            ' double-click one.
            MsgBox("삭제할 라인을 더블클릭 해 주세요!!", MsgBoxStyle.Critical, "샘 플 회 사 (주)")
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Choosing a year enables the month list and refills it through Birthday_MM.
    ''' </summary>
    Private Sub CmbYear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbYear.SelectedIndexChanged

        If CmbYear.Text <> "" Then
            cmbMonth.Enabled = True
            Call Birthday_MM(CmbYear.Text, cmbMonth)
        End If

    End Sub
    Private Sub cmbMonth_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMonth.SelectedValueChanged


        ' The day list is rebuilt from both the year and the month, so changing either one before
        ' the day refreshes the choices.
        If cmbMonth.Text <> "" Then
            cmbDay.Enabled = True
            Call Birthday_DD(CmbYear.Text, cmbMonth.Text, cmbDay)
        End If

    End Sub
    ''' <summary>
    ''' Loads every lookup combo and resets the date and chart fields. The DM and honorific combos
    ''' must be filled before adding or deleting lines.
    ''' </summary>
    Public Sub Environment_Setting()
        Dim _result As String = ""
        Dim dt_Temp As New DataTable
        Dim dr_Row As DataRow


        com_Saup.Items.Clear()
        '사업장 정보
        _result = "SELECT DISTINCT doctor_saup FROM doctor order by doctor_saup asc"
        dt_Temp = My_SELECT(myCon, _result, WSREC.DBDir)
        ' The first site is selected only when the doctor table returned rows.
        If dt_Temp.Rows.Count > 0 Then
            For Each dr_Row In dt_Temp.Rows
                com_Saup.Items.Add(dr_Row("doctor_saup") & "사업자")
            Next
            com_Saup.SelectedIndex = 0
        End If
        dt_Temp = Nothing


        '관리번호(코드)
        CmbDm.Items.Clear()
        _result = ""
        _result &= " SELECT right(kt_code,2) as kt_code, kt_myung "
        _result &= " FROM kt"
        ' Takes kt rows with prefix '22', excluding the '00' row. Each item starts with the
        ' two-digit suffix, which btnl_LineAdd and the delete handler read back.
        _result &= " WHERE left(kt_code,2) = '22'"
        _result &= "   AND right(kt_code,2) <>'00'"
        dt_Temp = My_SELECT(myCon, _result, WSREC.DBDir)
        If dt_Temp.Rows.Count > 0 Then
            For Each dr_Row In dt_Temp.Rows
                CmbDm.Items.Add(dr_Row("kt_code") & " " & dr_Row("kt_myung"))
            Next
            ' The third item is selected only when there are at least three; otherwise nothing is
            ' preselected.
            If CmbDm.Items.Count > 2 Then CmbDm.SelectedIndex = 2
        End If
        dt_Temp = Nothing


        '호칭(수신란설정)
        CmbEtcHoching.Items.Clear()
        cmbHoching.Items.Clear()
        _result = ""
        _result &= " SELECT right(kt_code,2) as kt_code, kt_myung "
        _result &= " FROM kt"
        ' Limited to suffixes '01' and '02' under prefix '41', which are the two cases
        ' btnl_LineAdd maps to labels. Both honorific combos get the same items.
        _result &= " where right(kt_code,2) between '01' and '02' and left(kt_code, 2) = '41'"
        dt_Temp = My_SELECT(myCon, _result, WSREC.DBDir)
        If dt_Temp.Rows.Count > 0 Then
            For Each dr_Row In dt_Temp.Rows
                CmbEtcHoching.Items.Add(dr_Row("kt_code") & " " & dr_Row("kt_myung"))
                cmbHoching.Items.Add(dr_Row("kt_code") & " " & dr_Row("kt_myung"))
            Next
            CmbEtcHoching.SelectedIndex = 0
            cmbHoching.SelectedIndex = 0
        End If
        dt_Temp = Nothing


        '위치
        With CmbWhere
            .Items.Add("1 자택")
            .Items.Add("2 직장")

            .SelectedIndex = 0
        End With


        '유형
        With CmbsYuhyung
            .Items.Add("00 전    체")
            .Items.Add("04 보    험")
            .Items.Add("05 의료급여")
            .Items.Add("06 일    반")
            .Items.Add("07 자    보")
            .Items.Add("08 산    재")
            .Items.Add("09 보험100%")
            .SelectedIndex = 0
        End With

        With CmbEYuhyung
            .Items.Add("00 전    체")
            .Items.Add("04 보    험")
            .Items.Add("05 의료급여")
            .Items.Add("06 일    반")
            .Items.Add("07 자    보")
            .Items.Add("08 산    재")
            .Items.Add("09 보험100%")
            .SelectedIndex = 0
        End With


        '이름검색구분
        With com_Namegubun
            .Items.Add("1 수진자명")
            .Items.Add("2 피보명")

        End With

        '약수가/항목코드구분
        With com_ysgubun
            .Items.Add("01 약수가코드")
            .Items.Add("02 항목코드")
            .Text = ""
        End With


        dt_Temp = Nothing
        ' Lists the '00' rows whose prefix falls between '01' and '15' by string comparison, shown
        ' as prefix plus name.
        _result = "select kt_code, kt_myung from kt where right(kt_code,2) ='00'"
        _result &= " and left(kt_code, 2) <= '15' and left(kt_code, 2) >= '01' "
        _result &= " ORDER BY kt_code ASC "
        dt_Temp = My_SELECT(myCon, _result, WSREC.DBDir)
        If dt_Temp.Rows.Count > 0 Then
            For Each dr_Row In dt_Temp.Rows
                CmbHcode.Items.Add(Strings.Left(dr_Row("kt_code"), 2) & " " & dr_Row("kt_myung") & "")
            Next dr_Row
        End If

        '상병코드
        Com_skGubun.Items.Add("01 상병코드")
        Com_skGubun.Text = "01 상병코드"

        ' The single date gets a yyyy-MM-dd string, while each start/end range pair starts at
        ' today.
        dt_ymd.Text = Format(Date.Now, "yyyy-MM-dd")
        dt_sBirthday.Text = Date.Now
        dt_eBirthday.Text = Date.Now

        dt_sLYmd.Text = Date.Now
        dt_eLYmd.Text = Date.Now

        dt_steYmd.Text = Date.Now
        dt_eteYmd.Text = Date.Now

        dt_sJinYmd.Text = Date.Now
        dt_eJinYmd.Text = Date.Now

        txtSchart.Text = ""
        txtEchart.Text = ""

        ' Fills the year list, which begins the year, month and day cascade handled above.
        Call Birthday_YY(CmbYear)

    End Sub
    ''' <summary>
    ''' Uses MySqlHelper.EscapeString to escape quotes and special characters, so a value can sit
    ''' inside the single-quoted literals every statement in this class builds.
    ''' </summary>
    Private Shared Function SqlEscape(ByVal value As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function
End Class
