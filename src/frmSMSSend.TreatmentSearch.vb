' Finds patients with usable mobile numbers and appends them to a recipient spreadsheet, and opens
' a code-search dialog whose pick drives a follow-up search. JinryoSeek walks month by month from
' Symd to Eymd and queries one monthly table per month. It writes the accepted rows into the
' scratch table codelist in the "test" database, then copies them into sprList. The scratch table
' is rebuilt at the start of every run, and its key on cl_chart merges repeated hits across months
' and rows. bsCodeSeek loads clsSeek through DllReflection and passes the chosen name to YsSeek or
' SkSeek; BtncodeSeek_Click supplies the end date.
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread
Imports System.Data.OleDb
Imports System.Math
Imports pelnodexModCommon
Imports pelnodexVarSetup.clsVarSetup
Imports gardeBex.modCRM
Imports MySql.Data.MySqlClient


Partial Public Class frmSMSSend
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Symd and Eymd are yyyyMMdd strings. Stat "1" reads the jy tables and filters codes on
    ''' jy_yscode; any other value reads the js tables and filters on js_skcode. sprList and
    ''' probStat are late-bound. New rows go below any rows already in the sheet.
    ''' </summary>
    Public Sub JinryoSeek(Stat As String, Saup As String, Weibgu As String, Jinchal As String, Symd As String, Eymd As String, codes As String(), sprList As Object, probStat As Object)
        Dim dt As DataTable
        Dim strsql As String
        Dim strSmsEntry As String = ""

        ' The progress bar stays visible during the search, and each of the three normal exits
        ' hides it again.
        probStat.Value = 0
        probStat.Text = ""
        probStat.Visible = True

        ' Dropping the table first keeps rows from an earlier search out of this one.
        If TableExist(myCon, "", "test", "codelist", False) = True Then
            strSmsEntry = " Drop Table codelist "
            My_EXECUTE(myCon, strSmsEntry, "test")
        End If

        ' The primary key on cl_chart lets the later REPLACE INTO keep one row per chart. The
        ' dashed phone number is at most 13 characters, which fits CHAR(16).
        strSmsEntry = " CREATE TABLE codelist ( "
        strSmsEntry += " cl_chart CHAR(8) NOT NULL, "
        strSmsEntry += " cl_suname CHAR(12) NOT NULL, "
        strSmsEntry += " cl_email CHAR(30) NOT NULL, "
        strSmsEntry += " cl_hpphone CHAR(16) NOT NULL, "
        strSmsEntry += " PRIMARY KEY( cl_chart ));"
        My_EXECUTE(myCon, strSmsEntry, "test")

        Dim Condate As String = Symd
        Dim yy, mm As Integer
        Dim Fd, Ld As String
        ' Decides at the query step whether the database name starts with WSREC.MisDir or
        ' WSREC.JinryoDir.
        Dim myhan As Boolean = GetHanbangBySaup(Saup)

        ' Six-digit yyyyMM strings compare correctly as text. A range from day 15 of one month to
        ' day 10 two months later runs three passes: days 15–31, 01–31, then 01–10.
        Do While Strings.Left(Condate, 6) <= Strings.Left(Eymd, 6)
            yy = Strings.Left(Condate, 4)
            mm = Mid(Condate, 5, 2)

            ' Only the first month starts at Symd's day and only the last ends at Eymd's day. "31"
            ' is the upper bound for every other month whatever its length, because it is compared
            ' as text against the day column.
            If Strings.Left(Condate, 6) = Strings.Left(Symd, 6) Then
                Fd = Mid(Symd, 7, 2)
                If Strings.Left(Condate, 6) = Strings.Left(Eymd, 6) Then
                    Ld = Mid(Eymd, 7, 2)
                Else
                    Ld = "31"
                End If
            ElseIf Strings.Left(Condate, 6) = Strings.Left(Eymd, 6) Then
                Fd = "01"
                Ld = Mid(Eymd, 7, 2)
            Else
                Fd = "01"
                Ld = "31"
            End If


            If Trim(Stat) = "1" Then
                strsql = " SELECT DISTINCT jy_chart AS chart, wj_suname, wj_email, wj_hptel, wj_tel, " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_enctype,
                (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel "

                ' Each month has its own table, named from the prefix and the current yyyyMM.
                Dim tableName As String = "jy" & Strings.Left(Condate, 6)
                ' bohojalist joins only on rows with bo_sms '1'. When such a row exists, tel takes
                ' bo_tel; otherwise it takes wj_hptel.
                strsql += " FROM " & tableName & ", " & WSREC.DBDir & "." & String.Format("wj left join {0}.bohojalist on wj_chart = bo_chart and bo_sms = '1' ", WSREC.DBDir) & " "
                strsql += " WHERE jy_chart = wj_chart AND wj_etc5 <> '1' "
                strsql += " AND jy_saup = '" & MySqlHelper.EscapeString(Saup & "") & "' "
                ' Patients without wj_hptel are excluded even when a bo_tel value exists.
                strsql += " AND ifnull(wj_hptel,'') <> '' "
                ' Weibgu "0" and Jinchal "00" apply no filter.
                If Trim(Weibgu) <> "0" Then strsql += " AND jy_weibgu = '" & MySqlHelper.EscapeString(Weibgu & "") & "' "
                If Trim(Jinchal) <> "00" Then strsql += " AND jy_jinchal = '" & MySqlHelper.EscapeString(Jinchal & "") & "' "

                '처방코드 조회조건
                If codes.Count > 0 Then
                    strsql += " AND ( "
                    ' Codes are ORed inside one bracket, and the last one gets no trailing OR. For
                    ' {A, B} this builds ( jy_yscode = 'A' OR jy_yscode = 'B' ). An empty array
                    ' adds no code condition.
                    For cnt As Integer = 0 To UBound(codes)
                        If cnt <> UBound(codes) Then
                            strsql += " jy_yscode = '" & MySqlHelper.EscapeString(codes(cnt) & "") & "' OR "
                        Else
                            strsql += " jy_yscode = '" & MySqlHelper.EscapeString(codes(cnt) & "") & "' "
                        End If
                    Next
                    strsql += " ) "
                End If

                ' The day bounds are two-digit text, so the text comparison orders them correctly.
                strsql += " AND jy_dd >= '" & MySqlHelper.EscapeString(Fd & "") & "' "
                strsql += " AND jy_dd <= '" & MySqlHelper.EscapeString(Ld & "") & "' "
            Else
                ' Same query as the jy branch, run against the js tables and the js_skcode column.
                strsql = " SELECT DISTINCT js_chart AS chart, wj_suname, wj_email, wj_hptel, wj_tel, " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_enctype,
                (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel "

                Dim tableName As String = "js" & Strings.Left(Condate, 6)
                strsql += " FROM " & tableName & ", " & WSREC.DBDir & "." & String.Format("wj left join {0}.bohojalist on wj_chart = bo_chart and bo_sms = '1' ", WSREC.DBDir) & " "

                strsql += " WHERE js_chart = wj_chart AND wj_etc5 <> '1' "
                strsql += " AND js_saup = '" & MySqlHelper.EscapeString(Saup & "") & "' "
                strsql += " AND ifnull(wj_hptel,'') <> '' "
                If Trim(Weibgu) <> "0" Then strsql += " AND js_weibgu = '" & MySqlHelper.EscapeString(Weibgu & "") & "' "
                If Trim(Jinchal) <> "00" Then strsql += " AND js_jinchal = '" & MySqlHelper.EscapeString(Jinchal & "") & "' "

                '수가코드조회조건
                If codes.Count > 0 Then
                    strsql += " AND ( "
                    For i As Integer = 0 To UBound(codes)
                        If i <> UBound(codes) Then
                            strsql += " js_skcode = '" & MySqlHelper.EscapeString(codes(i) & "") & "' OR "
                        Else
                            strsql += " js_skcode = '" & MySqlHelper.EscapeString(codes(i) & "") & "' "
                        End If
                    Next
                    strsql += " ) "
                End If

                strsql += " AND js_dd >= '" & MySqlHelper.EscapeString(Fd & "") & "' "
                strsql += " AND js_dd <= '" & MySqlHelper.EscapeString(Ld & "") & "' "
            End If

            If myhan = True Then
                ' The database name is the chosen prefix followed by Saup.
                dt = My_SELECT(myCon, strsql, WSREC.MisDir & Saup)
            Else
                dt = My_SELECT(myCon, strsql, WSREC.JinryoDir & Saup)
            End If
            If dt.Rows.Count <> 0 Then
                Dim i As Integer = 0

                With sprList.Sheets(0)
                    For Each rows As DataRow In dt.Rows
                        ' Yields to the UI so a cancel request can set SearchCancel while the loop
                        ' runs.
                        Application.DoEvents()
                        Dim szTel As String = ""

                        If _frmCrmMain.SearchCancel = True Then
                            Msg("검색을 중단하였습니다.", MessageBoxButtons.OK)
                            ' On cancel, the sheet is trimmed to its last data row. Rows staged in
                            ' codelist are not copied to the sheet.
                            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                            probStat.visible = False
                            Exit Sub
                        End If

                        Dim szChart As String = Trim(rows.Item("Chart") & "")
                        Dim szEmail = Trim(rows.Item("wj_email") & "")

                        ' Order of preference: tel unless it is blank or "0", then wj_hptel, then
                        ' the wj_tel fallback below.
                        If Trim(rows.Item("tel") & "") <> "" And Trim(rows.Item("tel") & "") <> "0" Then
                            szTel = Trim(rows.Item("tel") & "")
                        Else
                            szTel = Trim(rows.Item("wj_hptel") & "")
                        End If

                        If szTel = "" AndAlso rows.Item("wj_tel") <> "" Then
                            Dim ltel As String

                            ltel = Replace(rows.Item("wj_tel"), "-", "")
                            ltel = RemoveNonNumericChar(ltel)
                            ' The wj_tel fallback is accepted only with at least 10 digits and a
                            ' second digit of "1". For example, "010-1234-5678" becomes
                            ' "01012345678".
                            If (Len(ltel) >= 10) And (Mid(ltel, 2, 1) = "1") Then szTel = ltel
                        End If

                        Dim szName As String = Trim(rows.Item("wj_suname") & "")
                        ' The decrypted value feeds PersonInformationCheck. The same variable is
                        ' reused afterwards for the first part of the phone number.
                        Dim szJmno1 As String = DecryptValue(Trim(rows.Item("wj_jumin") & ""), Trim(rows.Item("wj_enctype") & ""))
                        Dim szJmno2 As String

                        '개인정보 수집 및 활용 이용 동의가 있거나 또는 동의가 없어도 동의를 받은 적이 있는 환자만 보냄
                        If BaseListR.개인정보동의.서면수취 = True OrElse UCase(WSREC.Setup137) <> "Y" OrElse PersonInformationCheck(szJmno1) = True Then
                            If Trim(szTel) <> "" Then
                                szTel = GetOnlyNumber(szTel)

                                ' Ten digits split 3-3-4, for example 0111234567 becomes 011, 123,
                                ' 4567. Other lengths split 3-4-4, for example 01012345678 becomes
                                ' 010, 1234, 5678.
                                If Len(szTel) = 10 Then
                                    szJmno1 = Strings.Left(szTel, 3)
                                    szJmno2 = Mid(szTel, 4, 3)
                                    szTel = Mid(szTel, 7, 4)
                                Else
                                    szJmno1 = Strings.Left(szTel, 3)
                                    szJmno2 = Mid(szTel, 4, 4)
                                    szTel = Mid(szTel, 8, 4)
                                End If

                                ' The row is accepted only if the first part is 010, 011, 016,
                                ' 017, 018 or 019 and the other two parts are non-blank and
                                ' numeric.
                                If Not (Trim(szJmno1) = "" Or Not IsNumeric(szJmno1) Or Not (Trim(szJmno1) = "010" Or Trim(szJmno1) = "011" Or Trim(szJmno1) = "016" Or Trim(szJmno1) = "017" Or Trim(szJmno1) = "018" Or Trim(szJmno1) = "019")) And Not (Trim(szJmno2) = "" Or Not IsNumeric(szJmno2)) And Not (Trim(szTel) = "" Or Not IsNumeric(szTel)) Then
                                    ' The middle part is kept as text, so 010, 0123 and 4567 are
                                    ' stored as 010-0123-4567.
                                    szTel = szJmno1 & "-" & szJmno2 & "-" & szTel

                                    ' REPLACE overwrites an existing row with the same cl_chart,
                                    ' so a patient found in several months or rows keeps the
                                    ' values from the last hit.
                                    strSmsEntry = " REPLACE INTO codelist VALUES ( "
                                    strSmsEntry += " '" & MySqlHelper.EscapeString(szChart) & "', '" & MySqlHelper.EscapeString(szName) & "', "
                                    strSmsEntry += " '" & MySqlHelper.EscapeString(szEmail) & "', '" & MySqlHelper.EscapeString(szTel) & "' ) "
                                    My_EXECUTE(myCon, strSmsEntry, "test")
                                End If
                            End If
                        End If

                        i += 1
                        ' i and the row count are per month, so the bar restarts each month. Row 3
                        ' of 8 shows Int(37.5) = 37%.
                        probStat.Value = Int(i / dt.Rows.Count * 100)
                        probStat.text = probStat.value & "%"
                    Next
                End With
            End If

            dt = Nothing

            mm += 1

            If mm > 12 Then
                yy += 1
                mm = 1
            End If

            ' Every month after the first starts on day 01, so the first-month day bound applies
            ' only once.
            Condate = Format(yy, "0000") & Format(mm, "00") & "01"
        Loop

        Dim nMaxRow As Integer

        ' Writing starts at the current row count, which leaves earlier entries in place.
        nMaxRow = sprList.sheets(0).RowCount

        strsql = " SELECT * FROM codelist "
        strsql += " ORDER BY cl_chart ASC "

        dt = My_SELECT(myCon, strsql, "test")

        ' Reached only when no row was staged in any month.
        If dt.Rows.Count = 0 Then
            Msg(" 위 조건에 만족하는 환자가 존재하지 않거나,!!" & vbCrLf & " 휴대폰 번호가 등록된 환자가 존재하지 않습니다.", MessageBoxButtons.OK)

            dt = Nothing
            probStat.visible = False

            Exit Sub
        End If

        With sprList.sheets(0)
            ' The sheet is grown to fit every staged row. Rows skipped as duplicates leave blanks
            ' that are trimmed at the end.
            .RowCount = dt.Rows.Count + nMaxRow

            For Each rows As DataRow In dt.Rows
                Dim szEmail As String
                Dim szTel As String
                Dim szName As String
                Dim szChart As String

                szChart = Trim(rows.Item("cl_chart") & "")
                szEmail = Trim(rows.Item("cl_email") & "")
                szTel = Trim(rows.Item("cl_hpphone") & "")
                szName = Trim(rows.Item("cl_suname") & "")

                If Trim(szTel) <> "" Then
                    ' Rows for which SmsDuplicate returns True are not written, and nMaxRow
                    ' advances only for rows that are written.
                    If Not SmsDuplicate(sprList, szName, szTel) Then
                        .cells(nMaxRow, 1).value = szChart
                        .cells(nMaxRow, 2).value = szName
                        .cells(nMaxRow, 3).value = szTel

                        nMaxRow += 1
                    End If
                End If
            Next

            .rowcount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        End With

        probStat.visible = False
        dt = Nothing
    End Sub

    Private Sub BtncodeSeek_Click(sender As Object, e As EventArgs) Handles BtncodeSeek.Click
        ' The end-date picker supplies the Ymd date passed through to the follow-up search.
        Dim Ymd As String = Format(dt_Receive_Endday.Value, "yyyyMMdd")
        bsCodeSeek(cmbJogun, SprCode, Ymd)
    End Sub

    Public Sub bsCodeSeek(cmbJogun As ComboBox, SprCode As Object, Ymd As String)
        Dim ChoSaup As String
        Dim YsName As String : YsName = ""
        Dim SkName As String : SkName = ""
        Dim Skrec As String : Skrec = ""
        Dim choGubun As String : choGubun = ""
        Dim ObjSeek As Object
        Dim Hanbang As Boolean

        ' The first two characters of the selected CmbSaup item decide which search type is used.
        ChoSaup = Strings.Left(CmbSaup.SelectedItem, 2)
        ObjSeek = DllReflection("pelnodexSeek.dll", "clsSeek")

        Hanbang = GetHanbangBySaup(ChoSaup)

        ' The first two characters of cmbJogun choose the search. Only "10" and "11" do anything.
        Select Case Trim(Strings.Left(cmbJogun.Text, 2))
            Case "10"
                '코드검색
                If Hanbang = True Then
                    ObjSeek.YsSearch(WSREC, myCon, "", "", YsName, "H")
                Else
                    ObjSeek.YsSearch(WSREC, myCon, "", "", YsName, "Y")
                End If

                ' YsName is read after the dialog returns. If it is still blank, no search runs.
                If Trim(YsName) <> "" Then
                    Call YsSeek(YsName, Ymd, SprCode, Hanbang)
                End If
            Case "11"
                '코드검색
                If CmbSaup.SelectedIndex = 0 Then choGubun = "Y"
                If CmbSaup.SelectedIndex = 1 Then choGubun = "H"
                ObjSeek.SkSearch(WSREC, myCon, choGubun, SkName, Skrec)
                If Trim(SkName) <> "" Then
                    Call SkSeek(SkName, Ymd, SprCode)
                End If
        End Select
    End Sub
End Class
