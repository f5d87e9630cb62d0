Imports System
Imports System.Data
Imports System.Globalization
Imports FarPoint.Win.Spread
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread

Public Class SmsSeekController : Implements IsmsSeek

    ''' <summary>
    ''' Builds one SQL statement spanning every monthly jr table from Symd to Eymd and runs it. It
    ''' then fills sprList with patients who have a usable contact number. probStat is late-bound
    ''' and must expose Value, Text and Visible.
    ''' </summary>
    Public Sub GiganWeSeek(Saup As String, Jinchal As String, sprList As SheetView, probStat As Object, Symd As String, Eymd As String) Implements IsmsSeek.GiganWeSeek

        Dim sql1 As String = ""
        Dim ci As CultureInfo = CultureInfo.InvariantCulture

        Dim rowCount, colCount As Integer
        Dim mobile, tel, Age, buchedb As String
        Dim numChart As String = ""   '// 환자번호
        Dim Sdate As String
        Dim isInvalidPhoneNumber As Boolean
        Dim dformat As String
        Dim dformat1 As String
        Dim dt, dt2, dt3 As DateTime
        Dim DateDiffMonth As Integer
        Dim t_month As DateTime
        Dim dbDir As String
        Dim dt1 As DataTable

        Dim ToDayYmd = DateTime.Now
        Sdate = ToDayYmd.ToString("yyyyMMdd")

        dformat = "yyyyMMdd"

        ' ParseExact throws unless both strings are exactly yyyyMMdd, so bad input stops before
        ' any query is built.
        dt2 = DateTime.ParseExact(Symd, dformat, ci)
        dt3 = DateTime.ParseExact(Eymd, dformat, ci)

        ' DateDiff by month counts calendar month boundaries and ignores the day. The 20th of one
        ' month to the 3rd of the next gives 1, so the loop visits two tables.
        DateDiffMonth = DateDiff(DateInterval.Month, dt2, dt3)
        t_month = dt2

        ' The schema is this prefix joined to Saup, e.g. "jinryo" & Saup, followed by .jr and the
        ' yyyyMM of each month.
        If GetHanbangBySaup(Saup) = True Then
            buchedb = "han"
        Else
            buchedb = "jinryo"
        End If

        ' Each pass appends one month's SELECT. The branch depends on whether n is the first
        ' and/or the last month, so the pieces form either one plain query or UNIONed parts inside
        ' an outer query.
        For n As Integer = 0 To DateDiffMonth

            ' A single-month range gives a plain query that decrypts wj_jumin directly.
            If n = 0 And n = DateDiffMonth Then
                sql1 = "" &
                    " SELECT wj_chart, wj_suname, wj_birthday, wj_sex, wj_hptel, wj_tel, jr_ymd, (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel," & vbCrLf &
                       $"               {Decryptsql("wj_jumin", "wj_jumin")}, wj_enctype" & vbCrLf &
                       $"               FROM wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1', {(buchedb & Saup)}.jr{t_month.ToString("yyyyMM")} " & vbCrLf &
                       $"               WHERE wj_chart = jr_chart AND wj_etc5 <> '1' AND jr_saup = '{Saup}' AND (jr_ymd >= '{Symd}' AND jr_ymd <= '{Eymd}') AND jr_weibgu = '2' GROUP BY wj_chart ORDER BY jr_ymd "
            ElseIf n = 0 And Not (n = DateDiffMonth) Then
                ' The first of several months opens the outer SELECT over a derived table. Inner
                ' parts carry bo_chart, bo_sms and bo_tel for the outer CASE, and decryption
                ' happens only at the outer level.
                sql1 &=
                    $" SELECT wj_chart, wj_suname, wj_birthday, wj_sex, wj_hptel, wj_tel, jr_ymd,
               (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel,
               {Decryptsql("wj_jumin", "wj_jumin")}, wj_enctype FROM (
               SELECT wj_chart, wj_suname, wj_birthday, wj_sex, wj_hptel, wj_tel, jr_ymd, bo_chart, bo_sms, bo_tel, (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel,
               wj_jumin, wj_enctype
               FROM wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1', {(buchedb & Saup)}.jr{t_month.ToString("yyyyMM")} 
               WHERE wj_chart = jr_chart AND wj_etc5 <> '1' AND jr_saup = '{Saup}' AND (jr_ymd >= '{Symd}' AND jr_ymd <= '{Eymd}') AND jr_weibgu = '2' GROUP BY wj_chart 
               UNION "
            ElseIf Not (n = DateDiffMonth) Then
                ' Middle months add another inner part ending in UNION, which also removes
                ' identical rows across months.
                sql1 &=
                    $"
               SELECT wj_chart, wj_suname, wj_birthday, wj_sex, wj_hptel, wj_tel, jr_ymd, bo_chart, bo_sms, bo_tel, (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel,
               wj_jumin, wj_enctype
               FROM wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1', {(buchedb & Saup)}.jr{t_month.ToString("yyyyMM")} 
               WHERE wj_chart = jr_chart AND wj_etc5 <> '1' AND jr_saup = '{Saup}' AND (jr_ymd >= '{Symd}' AND jr_ymd <= '{Eymd}') AND jr_weibgu = '2' GROUP BY wj_chart 
               UNION "
            ElseIf n > 0 And n = DateDiffMonth Then
                ' The last month closes the derived table as Combined and groups by wj_chart
                ' again, so a patient found in several months appears once.
                sql1 &=
                    $" SELECT wj_chart, wj_suname, wj_birthday, wj_sex, wj_hptel, wj_tel, jr_ymd, bo_chart, bo_sms, bo_tel, (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel,
               wj_jumin, wj_enctype
               FROM wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1', {(buchedb & Saup)}.jr{t_month.ToString("yyyyMM")} 
               WHERE wj_chart = jr_chart AND wj_etc5 <> '1' AND jr_saup = '{Saup}' AND (jr_ymd >= '{Symd}' AND jr_ymd <= '{Eymd}') AND jr_weibgu = '2' GROUP BY wj_chart) 
               AS Combined GROUP BY wj_chart ORDER BY jr_ymd "
            End If

            ' Derived from dt2 rather than the previous t_month, so day clamping never
            ' accumulates; only yyyyMM is used.
            t_month = dt2.AddMonths(n + 1)
        Next

        probStat.Value = 0
        probStat.Text = ""
        probStat.Visible = True

        dt1 = My_SELECT(myCon, sql1, WSREC.DBDir)

        sprList.RowCount = 0
        With sprList

            If dt1.Rows.Count <> 0 Then
                For Each dtr1 As DataRow In dt1.Rows

                    mobile = ""
                    numChart = ""
                    isInvalidPhoneNumber = False

                    ' Lets the form repaint and show progress while rows are processed.
                    System.Windows.Forms.Application.DoEvents()

                    ' Sized for every result row; the surplus left by skipped patients is trimmed
                    ' after the loop.
                    .RowCount = dt1.Rows.Count

                    rowCount = rowCount + 1

                    Dim wjJumin = DecryptValue(Trim(dtr1("wj_jumin") & ""), Trim(dtr1("wj_enctype") & ""))

                    ' A row is handled when 서면수취 is set, when Setup137 is not "Y" in any case, or
                    ' when PersonInformationCheck accepts the decrypted value.
                    If BaseListR.개인정보동의.서면수취 OrElse UCase(WSREC.Setup137) <> "Y" OrElse PersonInformationCheck(wjJumin) Then

                        ' tel already prefers bo_tel when a bohojalist row with bo_sms = '1'
                        ' matched. A blank or "0" value falls back to wj_hptel.
                        If Trim(dtr1("tel") & "") <> "" And Trim(dtr1("tel") & "") <> "0" Then
                            mobile = Trim(dtr1("tel") & "")
                        Else
                            mobile = Trim(dtr1("wj_hptel") & "")
                        End If

                        If mobile = "" Then
                            ' As a last resort, wj_tel with separators stripped counts only if it
                            ' has at least ten characters and "1" second. For example,
                            ' "010-1234-5678" becomes "01012345678".
                            If (dtr1("wj_tel") & "") <> "" Then
                                Dim ltel As String = Replace(dtr1("wj_tel"), "-", "")
                                ltel = Replace(ltel, ".", "")
                                ltel = Replace(ltel, "/", "")
                                ltel = Replace(ltel, ",", "")
                                ltel = Replace(ltel, " ", "")

                                If Len(ltel) >= 10 And Mid(ltel, 2, 1) = "1" Then
                                    mobile = ltel
                                End If
                            End If
                        End If

                        '추가
                        If Trim(mobile) <> "" Then
                            ' Only hyphens are removed here, so any other characters still count
                            ' toward the length checks below.
                            mobile = Replace(mobile, "-", "")

                            ' Ten characters split 3-3-4 and eleven split 3-4-4, e.g.
                            ' "01012345678" gives "010-1234-5678". Other lengths stay unformatted
                            ' and are shown in red.
                            If Len(mobile) = 10 Then
                                mobile = Microsoft.VisualBasic.Left(mobile, 3) & "-" & Mid(mobile, 4, 3) & "-" & Mid(mobile, 7, 4)
                            ElseIf Len(mobile) = 11 Then
                                mobile = Microsoft.VisualBasic.Left(mobile, 3) & "-" & Mid(mobile, 4, 4) & "-" & Mid(mobile, 8, 4)
                            ElseIf (Len(mobile) > 0 AndAlso Len(mobile) < 10) Or (Len(mobile) > 11) Then
                                isInvalidPhoneNumber = True
                            End If

                            Age = AgeCalculate2(Sdate, dtr1("wj_birthday"))

                            CellX(sprList, colCount, "차트번호").Value = dtr1("wj_chart")
                            CellX(sprList, colCount, "이름").Value = dtr1("wj_suname")
                            If isInvalidPhoneNumber = True Then
                                CellX(sprList, colCount, "연락처").Value = mobile
                                CellX(sprList, colCount, "연락처").ForeColor = Color.Red
                            Else
                                CellX(sprList, colCount, "연락처").Value = mobile
                            End If
                            CellX(sprList, colCount, "나이").Value = Age
                            CellX(sprList, colCount, "성별").Value = dtr1("wj_sex")
                            ' colCount advances only for rows actually written and is passed to
                            ' CellX with each caption. rowCount advances for every result row to
                            ' drive progress.
                            colCount = colCount + 1

                        End If
                    End If
                    ' Progress is the share of result rows handled, e.g. 3 of 12 gives 25.
                    probStat.Value = rowCount / (dt1.Rows.Count) * 100

                Next
                ' Keeps rows only up to the last one holding data.
                .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            Else

                ' An empty result shows the message, hides the progress bar and leaves the sheet
                ' with zero rows.
                Msg(" 위 조건에 만족하는 환자가 존재하지 않거나,!!" & vbCrLf & " 휴대폰 번호가 등록된 환자가 존재하지 않습니다.", MessageBoxButtons.OK, 1, "")
                probStat.visible = False
                dt1 = Nothing
                Exit Sub
            End If
        End With

        probStat.visible = False
        dt1 = Nothing

    End Sub

End Class
