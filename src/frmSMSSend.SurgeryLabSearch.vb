' Searches monthly visit tables for patients matching the given filters, and appends each
' patient's chart number, name and formatted mobile number to the first sheet of the given spread
' as SMS recipients. SusulLabSeek walks month by month from the start date to the end date. For
' each month it queries that month's table in either the "han" or the "jinryo" database, chosen by
' GetHanbangBySaup, then looks up each chart in the patient table to pick a phone number. A row is
' skipped when the consent check fails, when the number lacks an accepted mobile prefix, or when
' SmsDuplicate returns True. The progress control passed in is shown at the start, updated per
' row, and hidden on both exits.
Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Object
Imports DevComponents.DotNetBar
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon.modjyDb
Imports MySql.Data.MySqlClient

Partial Public Class frmSMSSend
    Inherits OfficeForm

    ''' <summary>
    ''' Gubun, the date bounds and the chart bounds always filter the query. Weibgu, Jinchal and
    ''' Jogun filter only when Val gives a non-zero value, so "" or "0" means no filter. The first
    ''' six characters of Symd and Eymd set the month range. Rows already in the sheet are kept, and
    ''' new rows go after them.
    ''' </summary>
    Sub SusulLabSeek(Gubun As String, Weibgu As String, Jinchal As String, Symd As String, Eymd As String,
                     SChart As String, EChart As String, Jogun As String, ByVal sprList As Object, ByVal probStat As Object)
        probStat.Value = 0
        probStat.Text = ""
        probStat.Visible = True
        ' nLastRow is the next row to write. It starts after any existing rows and advances only
        ' when a recipient is written.
        Dim nLastRow As Integer = sprList.Sheets(0).RowCount

        Dim strSaup, strSname, mSpinfo, mChart, mHp1, mHp2, mHp3, Sql As String
        Dim mTel1, strJumin, strEmail As String

        Dim strTab As String
        Dim dt As DataTable
        Dim dt2 As DataTable

        ' The business code is the first two characters of the combo text. It is both a query
        ' filter and the suffix of the database name.
        strSaup = Microsoft.VisualBasic.Left(CmbSaup.Text, 2)
        Dim hb = GetHanbangBySaup(strSaup)

        For dh As Integer = Microsoft.VisualBasic.Left(Symd, 6) To Microsoft.VisualBasic.Left(Eymd, 6)
            Application.DoEvents()
            Select Case Microsoft.VisualBasic.Mid(dh, 5)
                Case Is > "12"
                    dh = CInt(Microsoft.VisualBasic.Left(dh, 4)) + 1 & "01"
                Case Else
            End Select
            ' Format turns 202501 into "2025-01". A value that is not a valid date skips the whole
            ' iteration.
            If IsDate(Format(dh, "0000-00")) Then
                strTab = "jy" & dh
                ' A month with no table in the selected database is skipped rather than queried.
                If hb Then
                    If TableExist(myCon, "han", WSREC.MisDir & strSaup, strTab, False) = False Then
                        Continue For
                    End If

                Else
                    If TableExist(myCon, "jinryo", WSREC.JinryoDir & strSaup, strTab, False) = False Then
                        Continue For
                    End If

                End If
                ' The month table is "jy" plus yyyymm. The date and chart bounds are inclusive
                ' string comparisons.
                Sql = " SELECT jy_ymd, jy_chart, jy_jinchal, jy_yscode FROM " & strTab
                Sql = Sql & " WHERE jy_hcode ='" & MySqlHelper.EscapeString(Gubun & "") & "' "
                Sql = Sql & "  AND jy_saup = '" & MySqlHelper.EscapeString(strSaup & "") & "' "
                Sql = Sql & "  AND jy_ymd >= '" & MySqlHelper.EscapeString(Symd & "") & "' "
                Sql = Sql & "  AND jy_ymd <= '" & MySqlHelper.EscapeString(Eymd & "") & "' "
                Sql = Sql & "  AND jy_chart >= '" & MySqlHelper.EscapeString(SChart & "") & "' "
                Sql = Sql & "  AND jy_chart <= '" & MySqlHelper.EscapeString(EChart & "") & "' "
                If Val(Weibgu) <> 0 Then Sql = Sql & " AND jy_weibgu = '" & MySqlHelper.EscapeString(Weibgu & "") & "' "
                If Val(Jinchal) <> 0 Then Sql = Sql & " AND jy_jinchal = '" & MySqlHelper.EscapeString(Jinchal & "") & "' "
                If Val(Jogun) <> 0 Then Sql = Sql & " AND jy_yscode = '" & MySqlHelper.EscapeString(Trim(Jogun)) & "' "

                If hb Then

                    dt = My_SELECT(myCon, Sql, WSREC.MisDir & strSaup)
                Else

                    dt = My_SELECT(myCon, Sql, WSREC.JinryoDir & strSaup)
                End If
                ' An empty month jumps to GoTaobao, so dt is released and the loop moves to the
                ' next month.
                If dt.Rows.Count = 0 Then GoTo GoTaobao
                With sprList.sheets(0)
                    .RowCount = dt.Rows.Count + nLastRow

                    Dim nLoopcnt As Integer = 0
                    Dim nrRecordCount = dt.Rows.Count
                    Dim r0 As DataRow
                    For Each r0 In dt.Rows

                        Application.DoEvents()
                        mTel1 = ""
                        ' Cancellation is checked once per visit row. It keeps what has been
                        ' written, trims the spare rows and hides the progress control before
                        ' leaving.
                        If _frmCrmMain.SearchCancel Then

                            Msg("검색을 중단하였습니다.", MessageBoxButtons.OK, 1, "")

                            .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                            probStat.visible = False
                            Exit Sub
                        End If

                        mChart = Trim(r0("jy_chart") & "")
                        ' The left join returns a guardian phone (bo_tel) as tel when a bohojalist
                        ' row for the chart has bo_sms = '1'. Otherwise tel is wj_hptel. Patients
                        ' with wj_etc5 = '1' or with an empty wj_hptel are not returned.
                        Sql = " SELECT wj_chart, wj_email, wj_hptel, wj_tel, wj_suname, " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_enctype,
                      (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel FROM wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1' "
                        Sql = Sql & " WHERE wj_chart ='" & MySqlHelper.EscapeString(mChart) & "' AND wj_etc5 <> '1' "
                        Sql = Sql & "  AND ifnull(wj_hptel,'') <> '' "
                        dt2 = My_SELECT(myCon, Sql, WSREC.DBDir)
                        If dt2.Rows.Count <> 0 Then
                            strEmail = Trim(dt2.Rows(0)("wj_email") & "")
                            ' A tel of "0" counts as empty, so wj_hptel is used instead.
                            If Trim(dt2.Rows(0)("tel") & "") <> "" And Trim(dt2.Rows(0)("tel") & "") <> "0" Then
                                mTel1 = Trim((dt2.Rows(0)("tel") & ""))
                            Else
                                mTel1 = Trim((dt2.Rows(0)("wj_hptel") & ""))
                            End If
                            ' As a landline fallback, wj_tel is stripped of hyphens and
                            ' non-digits. It is accepted only with at least 10 digits and a second
                            ' digit of 1, so "010-1234-5678" gives "01012345678".
                            If mTel1 = "" Then
                                If dt2.Rows(0)("wj_tel") <> "" Then
                                    Dim strTel As String
                                    strTel = Replace(dt2.Rows(0)("wj_tel"), "-", "")
                                    strTel = RemoveNonNumericChar(strTel)
                                    If Len(strTel) >= 10 And Microsoft.VisualBasic.Mid(strTel, 2, 1) = "1" Then
                                        mTel1 = strTel
                                    End If
                                End If
                            End If
                            strSname = Trim((dt2.Rows(0)("wj_suname") & ""))
                            strJumin = DecryptValue(Trim((dt2.Rows(0)("wj_jumin") & "")), Trim((dt2.Rows(0)("wj_enctype") & "")))

                            ' When 서면수취 is set, the consent check is bypassed. Otherwise, with
                            ' Setup137 set to "Y", a patient failing PersonInformationCheck on the
                            ' decrypted jumin is skipped.
                            If BaseListR.개인정보동의.서면수취 Then GoTo SkipChk

                            If UCase(WSREC.Setup137) = "Y" AndAlso Not PersonInformationCheck(strJumin) Then
                                GoTo NextRow
                            End If
SkipChk:

                            If Trim(mTel1) <> "" Then
                                mTel1 = GetOnlyNumber(mTel1)
                                ' Ten digits split 3-3-4, so 0111234567 gives 011, 123 and 4567.
                                ' Any other length splits 3-4-4, so longer numbers lose their
                                ' trailing digits.
                                If Len(mTel1) = 10 Then
                                    mHp1 = Microsoft.VisualBasic.Left(mTel1, 3)
                                    mHp2 = Microsoft.VisualBasic.Mid(mTel1, 4, 3)
                                    mHp3 = Microsoft.VisualBasic.Mid(mTel1, 7, 4)
                                Else
                                    mHp1 = Microsoft.VisualBasic.Left(mTel1, 3)
                                    mHp2 = Microsoft.VisualBasic.Mid(mTel1, 4, 4)
                                    mHp3 = Microsoft.VisualBasic.Mid(mTel1, 8, 4)
                                End If
                                ' Only the prefixes 010, 011 and 016 to 019, with non-empty
                                ' numeric middle and last parts, are written. Anything else adds
                                ' no row.
                                If Not (Trim(mHp1) = "" Or IsNumeric(mHp1) = False Or Not (Trim(mHp1) = "010" Or Trim(mHp1) = "011" Or Trim(mHp1) = "016" Or Trim(mHp1) = "017" Or Trim(mHp1) = "018" Or Trim(mHp1) = "019")) And Not (Trim(mHp2) = "" Or IsNumeric(mHp2) = False) And Not (Trim(mHp3) = "" Or IsNumeric(mHp3) = False) Then
                                    ' The middle part is kept as text, e.g. 01001234567
                                    ' becomes "010-0123-4567".
                                    mTel1 = mHp1 & "-" & mHp2 & "-" & mHp3
                                    mSpinfo = strSname
                                    ' When SmsDuplicate returns True for this name and number,
                                    ' writing is skipped and nLastRow does not move.
                                    If SmsDuplicate(sprList, strSname, mTel1) Then GoTo ListWrite

                                    ' Columns 1 to 3 hold the chart, the name and the hyphenated
                                    ' number.
                                    .cells(nLastRow, 1).value = mChart
                                    .cells(nLastRow, 2).value = strSname
                                    .cells(nLastRow, 3).value = mTel1
                                    nLastRow = nLastRow + 1
ListWrite:
                                End If
                            End If
                        End If
                        dt2 = Nothing
' Rows skipped by the consent check land here, so progress still advances for them.
NextRow:
                        nLoopcnt += 1
                        ' Progress is the share of the current month's rows done, so it restarts
                        ' for each month that has data.
                        probStat.Value = (nLoopcnt / nrRecordCount) * 100
                        probStat.text = Format(dh, "0000-00") & "월 검색중"
                    Next

                    ' Trims the rows that were reserved but left unused.
                    .rowcount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                End With
GoTaobao:
                dt = Nothing
            End If
        Next
        ' Existing rows count toward RowCount, so the not-found message appears only when the
        ' whole sheet is empty.
        If sprList.sheets(0).RowCount = 0 Then

            Msg(" 위 조건에 만족하는 환자가 존재하지 않거나,!!" & vbCrLf & " 휴대폰 번호가 등록된 환자가 존재하지 않습니다.", MessageBoxButtons.OK, 1, "")
        End If
        probStat.visible = False
        dt = Nothing

    End Sub

End Class
