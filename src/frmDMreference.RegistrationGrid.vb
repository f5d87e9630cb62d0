' Partial form code that fills the DM entry fields of frmDMreference from two sources and manages
' its two grids. Entering a chart number in TxtCode pads it and calls DMinfo, which reads name,
' birthday, phones and home address from the joined wj and bh tables and blanks the workplace,
' e-mail and note fields. Double-clicking a row of spr_dmRegistration clears the boxes with
' boxClear and then copies that row's eighteen columns into the same fields, expecting hyphenated
' dates and postcodes. Header clicks sort either grid, and the delete button removes the dm rows
' whose code starts with 03 and empties both grids.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports DevComponents.DotNetBar
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports DevComponents.DotNetBar.Controls
Partial Public Class frmDMreference
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "구조체 선언"
    ''' <summary>
    ''' Groups the text of one DM entry with a full SQL statement string held in Sql.
    ''' </summary>
    Public Structure SFsave
        Dim Sql As String ''쿼리문 전체...
        Dim DmCode As String      ''dm코드..
        Dim Name As String      ''성명..
        Dim BirTh As String     ''생년월일
        Dim JTel As String    ''주소전화번호
        Dim Jfax As String    ''주소 휘스 번호
        Dim JMyung As String   ''직장명
        Dim Jpost As String    ''주소 우편번호
        Dim HTel As String   ''자택전화번호
        Dim Hpost As String    ''자택 우편번호
        Dim Hoching As String    ''호칭
        Dim Where As String      ''위치
        Dim Chamgo As String      ''참고사항
        Dim JJuso As String     '' 주소
        Dim Jbunji As String    '' 주소
        Dim HJuso As String     '' 주소
        Dim Hbunji As String    '' 주소
        Dim HpTel As String     '' 전화번호
        Dim Email As String     '' - mail
    End Structure
    ''' <summary>
    ''' Holds one spr_dmRegistration row as trimmed strings, filled column by column in the
    ''' double-click handler; W fields carry workplace data and H fields home data.
    ''' </summary>
    Private Structure dmRecord
        Dim chart As String              '차트번호
        Dim name As String                   ' 성명
        Dim Birth As String              ' 생년월일
        Dim Htel As String                '자택전화번호
        Dim Ptel As String                '휴대전화번호
        Dim Hpost As String            ' 주소 우편번호
        Dim Hjuso As String            '주소
        Dim Hbunji As String           '번지
        Dim Wname As String            ' 직장명
        Dim Wtel As String             ' 직장 전화번호
        Dim Wfax As String             ' 직장 휴스번호
        Dim Wpost As String            ' 직장 우편번호
        Dim Wjuso As String            '직장 주소
        Dim Wbunji As String           '직장 번지
        Dim Email As String            ' 이메일 주소
        Dim Bhoching As String           ' 호칭
        Dim BalWhere As String         ' 발송위치
        Dim Chamgo As String           ' 참고사항
    End Structure
#End Region

#Region "Control 이벤트 처리부분"
    Private Sub TxtCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCode.KeyDown

        Dim Keycode As Integer = e.KeyCode
        Dim Panhan As String = ""

        Select Case Keycode
            Case Keys.Enter
                ' Numeric input is zero-padded to eight digits, so 123 becomes 00000123; Panhan is
                ' set only here, so it marks that the input was numeric.
                If IsNumeric(TxtCode.Text) = True Then
                    Panhan = TxtCode.Text
                    TxtCode.Text = Format(Val(Panhan), "00000000")
                End If

                ' A non-numeric code is still looked up as typed, as long as it is not blank.
                If Len(Trim(TxtCode.Text)) > 0 Then
                    DMinfo(TxtCode.Text)
                End If

                ' Focus moves on to the name box only for numeric input; otherwise it stays in the
                ' code box.
                If Trim(Panhan) <> "" Then
                    TxtName.Focus()
                End If
        End Select
    End Sub

#End Region

#Region "201.차트번호에 따른 정보조회"

    ''' <summary>
    ''' Loads the patient with the given chart number into the entry fields and passes the name back
    ''' through Suname; the return value is always an empty string. If no row matches, the form and
    ''' Suname are left unchanged; if several rows match, the last row's values remain on the form.
    ''' </summary>
    Public Function DMinfo(ByVal Chart As String, Optional ByRef Suname As String = "wj_suname") As String
        Dim SqlStr As String
        Dim ReturnDt As DataTable
        Dim r As DataRow
        Dim str1 As String
        Dim str2 As String
        Dim str3 As String
        Dim str4 As String
        Dim str5 As String
        Dim str6 As String

        ' wj_chart 차트번호
        ' wj_suname ' 성명
        ' wj_birthday ' 생년월일
        ' wj_tel 'tel
        ' wj_hptel ' hp
        ' wj_post 's_post
        ' bh_etc1 'hoching...

        SqlStr = " SELECT w.wj_suname, w.wj_birthday, w.wj_tel, w.wj_hptel, w.wj_post, s.bh_etc1, w.wj_bunji, w.wj_juso "
        SqlStr &= " FROM wj as w join bh as s on w.wj_chart = s.bh_chart"
        ' Backslashes and single quotes are doubled so the chart number stays inside the SQL
        ' string literal.
        SqlStr &= " WHERE w.wj_chart = '" & Replace(Replace(Chart, "\", "\\"), "'", "''") & "' "

        ReturnDt = My_SELECT(myCon, SqlStr, WSREC.DBDir)

        If ReturnDt.Rows.Count > 0 Then
            For Each r In ReturnDt.Rows
                Suname = Trim(r("wj_suname") & "")
                str1 = Trim(r("wj_birthday") & "")
                str2 = Trim(r("wj_tel") & "")
                str3 = Trim(r("wj_hptel") & "")
                str4 = Trim(r("wj_post") & "")
                str5 = Trim(r("bh_etc1") & "")
                str6 = Trim(r("wj_bunji") & "")

                TxtName.Text = Suname
                ' wj_birthday is read as compact YYYYMMDD text, so 19851203 gives year 1985, month
                ' 12 and day 03.
                CmbYear.Text = Strings.Left(str1, 4)
                cmbMonth.Text = Mid(str1, 5, 2)
                cmbDay.Text = Mid(str1, 7, 2)
                TxtHTel.Text = str2
                TxtHp.Text = str3
                TxtHomePost.Text = str4
                TxtHJuso.Text = Trim(r("wj_juso") & "")
                TxtHbunji.Text = str6

                ' This query returns no workplace, e-mail or note data, so those fields are
                ' blanked. The form-of-address combo follows bh_etc1 (code 02 is its second
                ' entry) and the send-location combo resets to its first entry.
                TxtJMyung.Text = ""
                TxtJTel.Text = ""
                TxtFax.Text = ""
                TxtJikPost.Text = ""
                TxtJJuso.Text = ""
                TxtJbunji.Text = ""
                TxtEmail.Text = ""
                TxtChamgo.Text = ""
                Select Case str5
                    Case "02"
                        CmbEtcHoching.SelectedIndex = 1
                    Case Else
                        CmbEtcHoching.SelectedIndex = 0
                End Select
                CmbWhere.SelectedIndex = 0
            Next
        End If
        DMinfo = ""
        ReturnDt = Nothing
    End Function

#End Region

    ''' <summary>
    ''' Copies the active row into the entry fields after boxClear runs, so a combo whose grid text
    ''' matches none of the cases below keeps whatever boxClear set.
    ''' </summary>
    Private Sub spr_dmRegistration_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles spr_dmRegistration.CellDoubleClick
        Call boxClear()

        Dim dm As New dmRecord
        dm = Nothing
        dm = New dmRecord
        Dim sp As SheetView

        sp = spr_dmRegistration.ActiveSheet
        ' When no row is active or the grid is empty, the form stays cleared.
        If sp.ActiveRowIndex < 0 Then Exit Sub
        If sp.RowCount = 0 Then Exit Sub

        With dm
            ' Columns 0 to 17 follow dmRecord's order, except that the workplace fax is read from
            ' column 13, after the workplace lot number.
            .chart = Trim(sp.Cells(sp.ActiveRowIndex, 0).Value) ''코드...
            .name = Trim(sp.Cells(sp.ActiveRowIndex, 1).Value)  ''이름..
            .Birth = Trim(sp.Cells(sp.ActiveRowIndex, 2).Value)  ''생년월일
            .Htel = Trim(sp.Cells(sp.ActiveRowIndex, 3).Value)  '' 자택번호
            .Ptel = Trim(sp.Cells(sp.ActiveRowIndex, 4).Value)  '' 핸드폰번호
            .Hpost = Trim(sp.Cells(sp.ActiveRowIndex, 5).Value)
            .Hjuso = Trim(sp.Cells(sp.ActiveRowIndex, 6).Value)
            .Hbunji = Trim(sp.Cells(sp.ActiveRowIndex, 7).Value)
            .Wname = Trim(sp.Cells(sp.ActiveRowIndex, 8).Value)  ''직장명
            .Wtel = Trim(sp.Cells(sp.ActiveRowIndex, 9).Value)  ''직장전화 번호
            .Wpost = Trim(sp.Cells(sp.ActiveRowIndex, 10).Value)
            .Wjuso = Trim(sp.Cells(sp.ActiveRowIndex, 11).Value)
            .Wbunji = Trim(sp.Cells(sp.ActiveRowIndex, 12).Value)
            .Wfax = Trim(sp.Cells(sp.ActiveRowIndex, 13).Value)
            .Email = Trim(sp.Cells(sp.ActiveRowIndex, 14).Value)
            .Bhoching = Trim(sp.Cells(sp.ActiveRowIndex, 15).Value)
            .BalWhere = Trim(sp.Cells(sp.ActiveRowIndex, 16).Value)
            .Chamgo = Trim(sp.Cells(sp.ActiveRowIndex, 17).Value)
        End With

        With sp
            TxtCode.Text = dm.chart
            TxtName.Text = dm.name
            CmbYear.Text = Strings.Left(dm.Birth, 4)
            ' Unlike DMinfo's source, the grid date is hyphenated, so month and day start at
            ' positions 6 and 9; 1985-12-03 gives 12 and 03.
            cmbMonth.Text = Mid(dm.Birth, 5 + 1, 2)
            cmbDay.Text = Mid(dm.Birth, 8 + 1, 2)
            TxtHTel.Text = dm.Htel
            TxtHp.Text = dm.Ptel
            ' Drops the separator at the fourth character, so 123-456 becomes 123456; the
            ' workplace postcode below is handled the same way.
            TxtHomePost.Text = Strings.Left(dm.Hpost, 3) + Mid(dm.Hpost, 5)
            TxtHJuso.Text = dm.Hjuso
            TxtHbunji.Text = dm.Hbunji
            TxtJMyung.Text = dm.Wname
            TxtJTel.Text = dm.Wtel
            TxtFax.Text = dm.Wfax
            TxtJikPost.Text = Strings.Left(dm.Wpost, 3) + Mid(dm.Wpost, 5)
            TxtJJuso.Text = dm.Wjuso
            TxtJbunji.Text = dm.Wbunji
            TxtEmail.Text = dm.Email
            ' Only the two listed form-of-address texts move the combo, to entry 0 or entry 1.
            Select Case dm.Bhoching
                Case "귀하"
                    CmbEtcHoching.SelectedIndex = 0
                Case "사장님"
                    CmbEtcHoching.SelectedIndex = 1
            End Select
            ' Likewise only the home and work location texts set the send-location combo, to entry
            ' 0 and entry 1.
            Select Case dm.BalWhere
                Case "자택"
                    CmbWhere.SelectedIndex = 0
                Case "직장"
                    CmbWhere.SelectedIndex = 1
            End Select
            TxtChamgo.Text = dm.Chamgo
        End With

        dm = Nothing

    End Sub

    Private Sub spr_dmRegistration_KeyDown(sender As Object, e As KeyEventArgs) Handles spr_dmRegistration.KeyDown

        Dim key As Integer = e.KeyCode

        Select Case key
            Case Keys.Up
            Case Keys.Down

        End Select
    End Sub

    Private Sub sprDm_CellClick(sender As Object, e As CellClickEventArgs) Handles sprDm.CellClick

        Dim Col As Integer = e.Column

        Dim Active As String

        ' A left click on a column header toggles the sort, with that header column's Tag holding
        ' the state: empty or unset means the next click sorts descending and sets "1", and "1"
        ' means it sorts ascending and clears the Tag.
        If e.Button = Windows.Forms.MouseButtons.Left And e.ColumnHeader = True Then
            With sprDm.ActiveSheet
                Active = .ColumnHeader.Columns(e.Column).Tag
                If Active = "" Then
                    .SortRows(e.Column, False, False)
                    Active = "1"
                Else
                    .SortRows(e.Column, True, False)
                    Active = ""
                End If
                .ColumnHeader.Columns(e.Column).Tag = Active
            End With
        End If

    End Sub

    Private Sub spr_dmRegistration_CellClick(sender As Object, e As CellClickEventArgs) Handles spr_dmRegistration.CellClick

        ' Sorting for this grid is handed to the shared SprSort helper together with the click
        ' details.
        SprSort(spr_dmRegistration, e)

    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click

        Dim sql As String = ""

        ' Nothing is deleted unless the user answers Yes to the warning that the deletion is
        ' permanent.
        If MsgBox("DM데이타를 초기화하시겠습니까?(단,데이타는 영구삭제됩니다.!!!)", MsgBoxStyle.YesNo, "예 시 상 사 (주)") <> MsgBoxResult.Yes Then Exit Sub

        sql = ""
        sql = sql & " DELETE FROM dm "
        ' Only entries whose dm_code begins with 03 are removed.
        sql = sql & "WHERE left(dm_code,  2) = '03' "

        My_EXECUTE(myCon, sql, WSREC.DBDir)

        MsgBox("영구삭제되었습니다.!!!", MsgBoxStyle.Information, "예 시 상 사 (주)")

        ' Both grids are emptied directly rather than reloaded, so they stop showing entries that
        ' were just deleted.
        sprDm_Sheet1.RowCount = 0
        spr_dmRegistration.Sheets(0).RowCount = 0

    End Sub
End Class
