' Builds an SMS recipient list from patient visits in a date range and adds it to a spread grid.
' For each month, a query against that month's visit table picks up the patients and their phone
' numbers. Each phone number passes a consent check and a mobile-format check, and accepted
' numbers are staged in the scratch table codelist in the "test" database. The staged rows are
' then read back in chart order and appended to the grid, skipping name and phone pairs already
' present. The method shares myCon, codelist and the main form's SearchCancel flag with other
' code.
Option Strict Off
Option Explicit On

Imports CefSharp
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports gardeBex.modNewSMS

Partial Public Class frmSMSSend
	Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Symd and Eymd are yyyymmdd strings. When Stat is "1", the post filter compares three-digit
    ''' prefixes and is skipped if chkPostAll is checked; otherwise it compares whole post values.
    ''' sprList and probStat are late-bound objects.
    ''' </summary>
    Public Sub JiyeokSeek(ByVal Stat As String, ByVal Saup As String, ByVal Weibgu As String, ByVal Jinchal As String,
                         ByVal Symd As String, ByVal Eymd As String, ByVal SPost As String, ByVal EPost As String, ByVal sprList As Object, ByVal probStat As Object,
                          ByVal chkPostAll As DevComponents.DotNetBar.Controls.CheckBoxX)

        probStat.Value = 0
        probStat.Text = ""
        probStat.Visible = True


        ' codelist is rebuilt on every call so an earlier search leaves nothing behind. Its
        ' primary key on cl_chart keeps one row per chart.
        If pelnodexModCommon.modCommon.TableExist(myCon, "", "test", "codelist", False) Then
            Dim Query1 As String = " DROP TABLE codelist "
            pelnodexModCommon.modCommon.My_EXECUTE(myCon, Query1, "test")
        End If

        Dim Sqlc As String = " CREATE TABLE codelist ( "
        Sqlc &= " cl_chart CHAR(8) NOT NULL, "
        Sqlc &= " cl_suname VARCHAR(20) NOT NULL, "
        Sqlc &= " cl_email CHAR(30) NOT NULL, "
        Sqlc &= " cl_hpphone VARCHAR(16) NOT NULL, "
        Sqlc &= " PRIMARY KEY( cl_chart ));"

        pelnodexModCommon.modCommon.My_EXECUTE(myCon, Sqlc, "test")

        Dim Query0 As String
        Dim Dt0 As DataTable
        Dim sDD As String
        Dim eDD As String
        Dim chart As String
        Dim jhang As Integer
        Dim cnt As Integer
        Dim cnt2 As Integer
        Dim yearMonth As String
        Dim Itel As String
        Dim hp1 As String
        Dim hp2 As String
        Dim hp3 As String
        Dim curYmd As String
        Dim curYear As Integer
        Dim curMonth As Integer
        Dim jrTable As String
        Dim Email As String
        Dim Suname As String
        ' Appending "" turns Nothing into an empty string before escaping.
        Dim esc As Func(Of String, String) = Function(v) MySqlHelper.EscapeString(v & "")
        
        Dim strCodeJumin As String
        ' sthan decides whether the query runs against the MisDir or the JinryoDir database for
        ' this Saup.
        Dim sthan As Boolean = GetHanbangBySaup(Saup)
        curYmd = Symd
        
        ' Months are compared as fixed-width yyyymm strings. For example, 20230115 to 20230310
        ' scans 202301 for days 15–31, then 202302 for days 01–31, then 202303 for days 01–10.
        Do Until Strings.Left(curYmd, 6) > Strings.Left(Eymd, 6)
            

            curYear = CInt(Strings.Left(curYmd, 4))
            curMonth = CInt(Mid(curYmd, 5, 2))

            If Strings.Left(curYmd, 6) = Strings.Left(Symd, 6) Then
                sDD = Mid(Symd, 7, 2)
                If Strings.Left(curYmd, 6) = Strings.Left(Eymd, 6) Then
                    eDD = Mid(Eymd, 7, 2)
                Else
                    ' Every month uses "31" as its upper bound, and jr_dd is compared as text.
                    ' Shorter months simply have no days above their real last day.
                    eDD = "31"
                End If

            ElseIf Strings.Left(curYmd, 6) = Strings.Left(Eymd, 6) Then
                sDD = "01"
                eDD = Mid(Eymd, 7, 2)
            Else
                sDD = "01"
                eDD = "31"
            End If
            
            jrTable = "jr" & Strings.Left(curYmd, 6)
            ' tel takes the guardian's phone when the left join finds a bohojalist row with bo_sms
            ' '1', and falls back to wj_hptel otherwise. Patients without a guardian are still
            ' returned.
            Query0 = " SELECT DISTINCT jr_chart AS chart, wj_suname, wj_email, wj_hptel, wj_tel, " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_enctype,
              (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel "
            Query0 &= " FROM " & jrTable & ", " & WSREC.DBDir & "." & String.Format("wj left join {0}.bohojalist on wj_chart = bo_chart and bo_sms = '1' ", WSREC.DBDir) & " "
            Query0 &= " WHERE jr_chart = wj_chart " & "" & " AND wj_etc5 <> '1' "

            Query0 &= " AND jr_saup = '" & esc(Saup) & "' "
            Query0 &= " AND ifnull(wj_hptel,'') <> '' "

            If Trim(Weibgu) <> "0" Then Query0 &= " AND jr_weibgu = '" & esc(Weibgu) & "' "
            If Trim(Jinchal) <> "00" Then Query0 &= " AND jr_jinchal = '" & esc(Jinchal) & "' "

            Query0 &= " AND jr_dd >= '" & esc(sDD) & "' "
            Query0 &= " AND jr_dd <= '" & esc(eDD) & "' "

            If Trim(Stat) = "1" Then
                If chkPostAll.Checked = False Then
                    Query0 &= " AND left(wj_post, 3) >= '" & esc(SPost) & "' "
                    Query0 &= " AND left(wj_post, 3) <= '" & esc(EPost) & "' "
                End If
            Else
                Query0 &= " AND wj_post >= '" & esc(SPost) & "' "
                Query0 &= " AND wj_post <= '" & esc(EPost) & "' "
            End If
            
            If sthan Then
                Dt0 = pelnodexModCommon.modCommon.My_SELECT(myCon, Query0, WSREC.MisDir & Saup)
            Else
                Dt0 = pelnodexModCommon.modCommon.My_SELECT(myCon, Query0, WSREC.JinryoDir & Saup)
            End If
            
            ' The GoTo skips straight to the month advance, so an empty month is not an error.
            If Dt0.Rows.Count = 0 Then
                GoTo Nextj1
            End If
            jhang = 0
            cnt2 = Dt0.Rows.Count
            With sprList.sheets(0)
                For Each dr0 As DataRow In Dt0.Rows
                    System.Windows.Forms.Application.DoEvents()
                    
                    Itel = ""
                    ' DoEvents lets a cancel click be processed between rows. On cancel, the grid
                    ' is trimmed to its last row holding data, and nothing staged in codelist is
                    ' copied to the grid.
                    If _frmCrmMain.SearchCancel Then
                        Msg("검색을 중단하였습니다.", MessageBoxButtons.OK, 1, "")
                        .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                        probStat.visible = False
                        Exit Sub
                    End If
                    chart = Trim(dr0("Chart") & "")
                    Email = Trim(dr0("wj_email") & "")

                    ' A tel value of "0" counts as missing.
                    If Trim(dr0("tel") & "") <> "" And Trim(dr0("tel") & "") <> "0" Then
                        Itel = Trim(dr0("tel") & "")
                    Else
                        Itel = Trim(dr0("wj_hptel") & "")
                    End If

                    If Itel = "" Then
                        If Trim(dr0("wj_tel") & "") <> "" Then
                            Dim ltel = Replace(dr0("wj_tel"), "-", "")
                            ltel = RemoveNonNumericChar(ltel)
                            '1599-9999 같은 경우 체크하고 넘어가....
                            If Len(ltel) >= 10 And Mid(ltel, 2, 1) = "1" Then
                                Itel = ltel
                            End If
                        End If
                    End If
                    Suname = Trim(dr0("wj_suname") & "")
                    strCodeJumin = DecryptValue(Trim(dr0("wj_jumin") & ""), Trim(dr0("wj_enctype") & ""))
        
                    ' A row passes if written consent is set, if Setup137 is not "Y", or if
                    ' PersonInformationCheck accepts the decrypted value.
                    If BaseListR.개인정보동의.서면수취 OrElse UCase(WSREC.Setup137) <> "Y" OrElse PersonInformationCheck(strCodeJumin) Then
                        If Trim(Itel) <> "" Then
                            Itel = GetOnlyNumber(Itel)
                            ' Ten digits split 3-3-4; any other length splits 3-4-4. For example,
                            ' 0111234567 becomes 011-123-4567.
                            If Len(Itel) = 10 Then
                                hp1 = Strings.Left(Itel, 3)
                                hp2 = Mid(Itel, 4, 3)
                                hp3 = Mid(Itel, 7, 4)
                            Else
                                hp1 = Strings.Left(Itel, 3)
                                hp2 = Mid(Itel, 4, 4)
                                hp3 = Mid(Itel, 8, 4)
                            End If
            
                            ' Only the prefixes 010, 011, 016, 017, 018 and 019 are accepted. The
                            ' empty branches drop a number silently.
                            If Trim(hp1) = "" Or IsNumeric(hp1) = False Or Not (Trim(hp1) = "010" Or Trim(hp1) = "011" Or Trim(hp1) = "016" Or Trim(hp1) = "017" Or Trim(hp1) = "018" Or Trim(hp1) = "019") Then
                            ElseIf Trim(hp2) = "" Or IsNumeric(hp2) = False Then
                            ElseIf Trim(hp3) = "" Or IsNumeric(hp3) = False Then
                            Else
                                ' The middle part is kept as text. For 01001234567 the result is
                                ' "010-0123-4567".
                                Itel = hp1 & "-" & hp2 & "-" & hp3
                                ' REPLACE INTO is keyed on cl_chart. A chart found in several
                                ' months keeps the phone written last.
                                Query0 = " REPLACE INTO codelist VALUES ( "
                                Query0 &= " '" & esc(chart) & "', '" & esc(Suname) & "', "
                                Query0 &= " '" & esc(Email) & "', '" & esc(Itel) & "' ) "
                                pelnodexModCommon.modCommon.My_EXECUTE(myCon, Query0, "test")
                            End If
                        End If
            
                    End If
            
                    jhang = jhang + 1
                    ' Progress restarts for each month. For example, row 50 of 200 shows 25.
                    probStat.Value = jhang / cnt2 * 100
                    yearMonth = CStr(curYear) & "년" & CStr(curMonth)
                    probStat.text = yearMonth & "월 검색중"

                Next
            End With

Nextj1:
            Dt0 = Nothing
            
        
            ' December rolls over to January of the next year. Resetting the day to 01 makes later
            ' months start their day range at 01.
            curMonth = curMonth + 1
            If curMonth > 12 Then
                curYear = curYear + 1
                curMonth = 1
            End If
            
            curYmd = Format(curYear, "0000") & Format(curMonth, "00") & "01"
        Loop

        ' cnt starts at the grid's current row count, so new recipients are appended after the
        ' existing rows.
        cnt = sprList.sheets(0).Rowcount
        

        Query0 = " SELECT * FROM codelist "
        Query0 &= " ORDER BY cl_chart ASC "

        Dt0 = pelnodexModCommon.modCommon.My_SELECT(myCon, Query0, "test")
        
        ' An empty codelist means no visit rows passed the filters, the consent check and the
        ' mobile-format check.
        If Dt0.Rows.Count = 0 Then
            Msg(" 위 조건에 만족하는 환자가 존재하지 않거나,!!" & vbCrLf & " 휴대폰 번호가 등록된 환자가 존재하지 않습니다.", MessageBoxButtons.OK, 1, "")
            probStat.visible = False
            Dt0 = Nothing
            Exit Sub
        End If

        With sprList.sheets(0)
            ' The sheet is sized for the case where every staged row is added. Unused rows are
            ' trimmed afterwards.
            .RowCount = Dt0.Rows.Count + cnt
            For Each dr0 As DataRow In Dt0.Rows
                System.Windows.Forms.Application.DoEvents()
                chart = Trim(dr0("cl_chart") & "")
                Email = Trim(dr0("cl_email") & "")
                Itel = Trim(dr0("cl_hpphone") & "")
                Suname = Trim(dr0("cl_suname") & "")
                If Trim(Itel) <> "" Then
                    ' A name and phone pair already in the grid is skipped without advancing cnt,
                    ' so no gap rows are left.
                    If Not SmsDuplicate(CType(sprList, FpSpread), Suname, Itel) Then
                        .cells(cnt, 1).value = chart
                        .cells(cnt, 2).value = Suname
                        .cells(cnt, 3).value = Itel
                        cnt = cnt + 1
                    End If
                End If
            Next
            
            ' Trimming to the last non-empty row removes the rows pre-allocated for duplicates.
            .rowcount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        End With
        
        probStat.visible = False
        Dt0 = Nothing
    End Sub
    
End Class
