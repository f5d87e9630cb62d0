' GajungSeek gathers patients seen on a date range from per-month visit tables into a scratch
' codelist table in the test schema, then appends their chart, name and mobile number to a spread
' without duplicates. Both passes call DoEvents and update the shared progress control, and the
' first pass stops early if the main form's SearchCancel flag is set. The other handlers toggle
' search panels, add a typed name and phone to sprWaitList on Enter, count messages by byte
' length, and run the send. A send goes through a reserve-date check, then SMSSend and Save, and
' only on success resets the form through Init.
Imports MySql.Data.MySqlClient

Imports System.Text
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModCommon.VarSetup
Imports gardeBex.modImportExcelFile
Imports gardeBex.modNewSMS
Imports Newtonsoft.Json.Linq


Partial Public Class frmSMSSend
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Symd and Eymd are yyyyMMdd strings, and a Jinchal of "00" means no jr_jinchal filter;
    ''' sprList must already hold any rows to keep, because results are added after its current
    ''' RowCount.
    ''' </summary>
    Public Sub GajungSeek(ByVal Saup As String, ByVal Jinchal As String, ByVal Symd As String, ByVal Eymd As String, ByVal sprList As Object, ByVal probStat As Object)

        Dim DT As DataTable
        Dim StrSql As String

        Dim nYear As Integer
        Dim nMonth As Integer
        Dim sFrymd As String
        Dim sFrymd_D As String
        Dim sToymd_D As String
        Dim sTel As String
        Dim sChart As String
        Dim sName As String
        Dim sEmail As String

        Dim nCur As Integer

        Dim sNum(2) As String
        Dim sTemp1 As String
        Dim sJumin As String = ""

        probStat.Value = 0 : probStat.Text = "" : probStat.Visible = True

        Dim bHanbang As Boolean
        bHanbang = GetHanbangBySaup(Saup)

        ' The table is dropped and rebuilt so every search starts empty; with cl_chart as primary
        ' key, the REPLACE INTO below keeps one row per chart, the last one written.
        If TableExist(myCon, "", "test", "codelist") = True Then
            StrSql = " DROP TABLE codelist "
            My_EXECUTE(myCon, StrSql, "test")
        End If

        StrSql = " CREATE TABLE codelist ( "
        StrSql = StrSql & " cl_chart CHAR(8) NOT NULL, "
        StrSql = StrSql & " cl_suname VARCHAR(20) NOT NULL, "
        StrSql = StrSql & " cl_email CHAR(30) NOT NULL, "
        StrSql = StrSql & " cl_hpphone VARCHAR(16) NOT NULL, "
        StrSql = StrSql & " PRIMARY KEY( cl_chart ));"
        My_EXECUTE(myCon, StrSql, "test")

        sFrymd = Symd
        ' Months are walked by comparing zero-padded yyyyMM strings, which sort like numbers; e.g.
        ' 20230115 to 20230310 covers 202301 days 15-31, 202302 days 01-31 and 202303 days 01-10.
        Do Until Strings.Left(sFrymd, 6) > Strings.Left(Eymd, 6)
            nYear = CInt(Strings.Left(sFrymd, 4))
            nMonth = CInt(Mid(sFrymd, 5, 2))

            If Strings.Left(sFrymd, 6) = Strings.Left(Symd, 6) Then
                sFrymd_D = Mid(Symd, 7, 2)
                If Strings.Left(sFrymd, 6) = Strings.Left(Eymd, 6) Then
                    sToymd_D = Mid(Eymd, 7, 2)
                Else
                    ' "31" is the upper bound for every full or opening month whatever its length,
                    ' so shorter months are still fully covered.
                    sToymd_D = "31"
                End If
            ElseIf Strings.Left(sFrymd, 6) = Strings.Left(Eymd, 6) Then
                sFrymd_D = "01"
                sToymd_D = Mid(Eymd, 7, 2)
            Else
                sFrymd_D = "01"
                sToymd_D = "31"
            End If

            Dim TableStr As String
            ' Each month's visits are read from its own table, named jr plus yyyyMM.
            TableStr = "jr" & Strings.Left(sFrymd, 6)

            ' The tel column takes the guardian's bo_tel when a bohojalist row with bo_sms = '1'
            ' matches the chart, otherwise the patient's wj_hptel.
            StrSql = " SELECT DISTINCT jr_chart AS chart, wj_suname, wj_email, wj_hptel, wj_tel, " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_enctype," & vbCrLf & "               (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel "
            ' The left join keeps patients who have no guardian row; their tel then falls back to
            ' wj_hptel.
            StrSql = StrSql & " FROM " & TableStr & ", " & WSREC.DBDir & "." & String.Format("wj left join {0}.bohojalist on wj_chart = bo_chart and bo_sms = '1' ", WSREC.DBDir) & " "

            StrSql = StrSql & " WHERE jr_chart = wj_chart AND wj_etc5 <> '1' "
            StrSql = StrSql & " AND jr_saup = '" & MySqlHelper.EscapeString(Saup & "") & "' "
            StrSql = StrSql & " AND jr_weibgu = '2' "
            StrSql = StrSql & " AND ifnull(wj_hptel,'') <> '' "
            If Trim(Jinchal) <> "00" Then StrSql = StrSql & " AND jr_jinchal = '" & MySqlHelper.EscapeString(Jinchal & "") & "' "
            StrSql = StrSql & " AND ( jr_chojae = 'B' OR jr_chojae = 'C' ) "
            StrSql = StrSql & " AND jr_dd >= '" & sFrymd_D & "' "
            StrSql = StrSql & " AND jr_dd <= '" & sToymd_D & "' "
            StrSql = StrSql & " ORDER BY chart ASC "

            ' The schema searched is MisDir or JinryoDir plus the Saup code, chosen by
            ' GetHanbangBySaup.
            If bHanbang = True Then
                DT = My_SELECT(myCon, StrSql, WSREC.MisDir & Saup)
            Else
                DT = My_SELECT(myCon, StrSql, WSREC.JinryoDir & Saup)
            End If

            If DT.Rows.Count <> 0 Then
                nCur = 0
                Dim nrMax2 As Integer
                nrMax2 = DT.Rows.Count
                With sprList.Sheets(0)
                    For Each ROW As DataRow In DT.Rows
                        ' DoEvents keeps the form responsive and lets the user set the cancel flag
                        ' while rows are processed.
                        System.Windows.Forms.Application.DoEvents()

                        sTel = ""
                        ' On cancel the spread is cut back to its last filled row and the method
                        ' exits, so rows already placed in codelist are never shown.
                        If _frmCrmMain.SearchCancel = True Then
                            Call Msg("검색을 중단하였습니다.", MessageBoxButtons.OK, 1, "")
                            .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                            probStat.visible = False
                            Exit Sub
                        End If

                        sChart = Trim(ROW.Item("Chart") & "") '차트번호

                        sEmail = Trim(ROW.Item("wj_email") & "")

                        ' A tel of "0" is treated as empty and replaced by wj_hptel.
                        If Trim(ROW.Item("tel") & "") <> "" And Trim(ROW.Item("tel") & "") <> "0" Then
                            sTel = Trim(ROW.Item("tel") & "")
                        Else
                            sTel = Trim(ROW.Item("wj_hptel") & "")
                        End If

                        If sTel = "" Then
                            If Trim(ROW.Item("wj_tel") & "") <> "" Then
                                sTemp1 = Replace(ROW.Item("wj_tel"), "-", "") : sTemp1 = RemoveNonNumericChar(sTemp1)
                                ' The landline field is used only if it has at least 10 digits and
                                ' a second digit of 1, e.g. 010-1234-5678 becomes 01012345678.
                                If Len(sTemp1) >= 10 And Mid(sTemp1, 2, 1) = "1" Then
                                    sTel = sTemp1
                                End If
                            End If
                        End If

                        sName = Trim(ROW.Item("wj_suname") & "")

                        ' The decrypted resident number feeds the consent test on the next line; a
                        ' row passes when written consent is set, Setup137 is not Y, or
                        ' PersonInformationCheck accepts it.
                        sJumin = DecryptValue(Trim(ROW.Item("wj_jumin") & ""), Trim(ROW.Item("wj_enctype") & ""))

                        '개인정보 동의 사양이면
                        If BaseListR.개인정보동의.서면수취 OrElse UCase(WSREC.Setup137) <> "Y" OrElse PersonInformationCheck(sJumin) Then
                            If Trim(sTel) <> "" Then
                                sTel = GetOnlyNumber(sTel)

                                ' Ten digits split 3-3-4, anything else 3-4-4; e.g. 0111234567
                                ' gives 011/123/4567 and 01012345678 gives 010/1234/5678, while
                                ' digits past the eleventh are dropped.
                                If Len(sTel) = 10 Then
                                    sNum(0) = Strings.Left(sTel, 3)
                                    sNum(1) = Mid(sTel, 4, 3)
                                    sNum(2) = Mid(sTel, 7, 4)
                                Else
                                    sNum(0) = Strings.Left(sTel, 3)
                                    sNum(1) = Mid(sTel, 4, 4)
                                    sNum(2) = Mid(sTel, 8, 4)
                                End If

                                ' The double negation means the row is kept only when the prefix
                                ' is 010, 011 or 016-019 and both other parts are non-empty and
                                ' numeric.
                                If Not ((Trim(sNum(0)) = "" Or Not IsNumeric(sNum(0)) Or Not (Trim(sNum(0)) = "010" Or Trim(sNum(0)) = "011" Or Trim(sNum(0)) = "016" Or Trim(sNum(0)) = "017" Or Trim(sNum(0)) = "018" Or Trim(sNum(0)) = "019")) Or
                                   (Trim(sNum(1)) = "" Or Not IsNumeric(sNum(1))) Or
                                   (Trim(sNum(2)) = "" Or Not IsNumeric(sNum(2)))) Then

                                    ' The hyphenated form stays in sTel, but codelist stores the
                                    ' three parts joined without hyphens.
                                    sTel = sNum(0) & "-" & sNum(1) & "-" & sNum(2)

                                    StrSql = " REPLACE INTO codelist VALUES ( "
                                    StrSql = StrSql & " '" & MySqlHelper.EscapeString(sChart) & "', '" & MySqlHelper.EscapeString(sName) & "', "
                                    StrSql = StrSql & " '" & MySqlHelper.EscapeString(sEmail) & "', '" & sNum(0) & sNum(1) & sNum(2) & "' ) "
                                    My_EXECUTE(myCon, StrSql, "test")
                                End If
                            End If
                        End If
                        nCur += 1
                        ' Progress is a per-month percentage, e.g. row 3 of 12 shows 25, and
                        ' restarts for each month's table.
                        probStat.Value = Int((nCur / nrMax2) * 100)
                        probStat.text = CStr(nYear) & "년" & CStr(nMonth) & "월 검색중"
                    Next
                End With
            End If

            DT = Nothing
            ' December rolls to January of the next year, and the next pass starts on day 01.
            nMonth = nMonth + 1 : If nMonth > 12 Then
                nYear = nYear + 1
                nMonth = 1
            End If
            sFrymd = Format(nYear, "0000") & Format(nMonth, "00") & "01"
        Loop
        ' nRowPos starts after the rows already in the spread, so search results are appended.
        Dim nRowPos As Integer
        nRowPos = sprList.Sheets(0).Rowcount

        StrSql = " SELECT * FROM codelist "
        StrSql = StrSql & " ORDER BY cl_chart ASC "
        DT = My_SELECT(myCon, StrSql, "test")

        ' An empty codelist means no patient passed the filters in any month.
        If DT.Rows.Count = 0 Then
            Call Msg(" 위 조건에 만족하는 환자가 존재하지 않거나,!!" & vbCrLf & " 휴대폰 번호가 등록된 환자가 존재하지 않습니다.", MessageBoxButtons.OK, 1, "")
            probStat.visible = False : DT = Nothing : Exit Sub
        End If

        nCur = 0
        With sprList.sheets(0)
            ' Room for every codelist row is made at once; rows skipped as duplicates leave blank
            ' rows that the trim after the loop removes.
            .RowCount = DT.Rows.Count + nRowPos

            For Each ROW As DataRow In DT.Rows
                System.Windows.Forms.Application.DoEvents()
                nCur = nCur + 1

                sChart = Trim(ROW.Item("cl_chart") & "")
                sEmail = Trim(ROW.Item("cl_email") & "")

                sTel = Trim(ROW.Item("cl_hpphone") & "")

                sName = Trim(ROW.Item("cl_suname") & "")

                If Trim(sTel) <> "" Then
                    ' A match on name and phone already in the spread is skipped without advancing
                    ' nRowPos, so the next row reuses that slot.
                    If SmsDuplicate(sprList, sName, sTel) = False Then
                        .Cells(nRowPos, 1).Value = sChart
                        .Cells(nRowPos, 2).Value = sName
                        .Cells(nRowPos, 3).Value = sTel
                        nRowPos = nRowPos + 1
                    End If
                End If

            Next
            .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        End With
        probStat.visible = False : DT = Nothing


    End Sub

    ''' <summary>
    ''' The region panel is shown only while the region option is checked.
    ''' </summary>
    Private Sub optSido_CheckValueChanged(sender As Object, e As EventArgs) Handles optSido.CheckValueChanged
        If optSido.Checked = True Then
            Pnsido.Visible = True
        Else
            Pnsido.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The postcode panel is shown only while the postcode option is checked.
    ''' </summary>
    Private Sub optPost_CheckValueChanged(sender As Object, e As EventArgs) Handles optPost.CheckValueChanged
        If optPost.Checked = True Then
            PnPostb.Visible = True
        Else
            PnPostb.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Choosing all postcodes disables the start and end region combos, since no range applies.
    ''' </summary>
    Private Sub chkPostAll_CheckValueChanged(sender As Object, e As EventArgs) Handles chkPostAll.CheckValueChanged
        If chkPostAll.Checked = True Then
            cmbSSiDo.Enabled = False
            cmbESiDo.Enabled = False
        Else
            cmbSSiDo.Enabled = True
            cmbESiDo.Enabled = True
        End If
    End Sub

    Private Sub cmdSendAdd_Click(sender As Object, e As EventArgs) Handles cmdSendAdd.Click
        ' A reserved send has its date and time checked before anything is sent.
        If optReserve.Checked AndAlso modNewSMS.YmdCheck(Replace(dtpReserveYmd.Value, "-", ""), Replace(txtReserveTime.Text, ":", "")) = False Then Exit Sub
        ' The button is disabled during the send to block a second click, and is re-enabled
        ' whether the send succeeds or not.
        cmdSendAdd.Enabled = False

        If SMSSend() Then
            ' The form is reset only after a successful send, so a failed send keeps the message
            ' and the waiting list.
            Call Init()
        End If
        cmdSendAdd.Enabled = True
    End Sub

    ''' <summary>
    ''' Clears the message, counters and waiting list, then calls KibonMsgCheck.
    ''' </summary>
    Private Sub Init()

        txtMessage.Text = ""
        txtSendCount1.Text = "0"
        txtSendCount2.Text = "0"
        txtMyungSu.Text = "0"
        lblGunsu.Text = "0"

        sprWaitList.Sheets(0).RowCount = 0
        KibonMsgCheck()

    End Sub
    '--------------------------------------------
    Private Function MsgCount() As Boolean
        ' Checks that there are recipients and a message, then fills the message-count and
        ' recipient-count boxes; both are set to 0 when it returns False.
        Dim nMyungSu As Integer

        nMyungSu = sprWaitList.Sheets(0).RowCount

        If nMyungSu = 0 Then
            Call Msg("전송할 전화번호가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            txtSendCount1.Text = 0
            txtMyungSu.Text = 0
            TxtName.Focus()
            Return False
        End If

        If Trim(RTrim(txtMessage.Text)) = "" Then
            Call Msg("전송할 메세지가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            txtSendCount1.Text = 0
            txtMyungSu.Text = 0
            txtMessage.Focus()
            Return False
        End If

        Dim strSendName As String = Trim(txtSendName.Text)
        Dim strToday As String = Format(Now, "yyyyMMdd")

        Dim nTotal As Integer = nMyungSu
        '-------------------------------------
        '문자 메세지 건수 계산 
        '-------------------------------------
        Dim nStrByte As Integer = System.Text.Encoding.GetEncoding("ks_c_5601-1987").GetByteCount(StrConv(txtMessage.Text, VbStrConv.None))

        ' Bytes are counted in the ks_c_5601-1987 code page and each 80 bytes is one message,
        ' rounded up; e.g. 170 bytes gives 2 remainder 10, so 3 messages, and 5 recipients show
        ' 15; up to 80 bytes counts as one.
        If nStrByte > 80 Then

            Dim nSum = nStrByte \ 80 '80바이트로 나눈다.몫
            Dim nLeftByte = nStrByte Mod 80 '메머지가 남는 바이트 계산

            If nLeftByte <> 0 Then

                nSum = nSum + 1 '나머지 메세지가 존재하면 ,메세지에 +1건 증가

            End If

            txtSendCount1.Text = Format(nTotal * nSum, "#,###,##0")

        Else
            txtSendCount1.Text = Format(nTotal, "#,###,##0")
        End If

        txtMyungSu.Text = Format(nTotal, "#,###,##0")

        Return True
    End Function
    '--------------------------------------------
    Private Function SMSSend() As Boolean

        ' The result is Save's, which decides whether cmdSendAdd_Click resets the form.
        If Save() Then

            Return True

        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Pressing Enter in the phone box adds the typed name and number to the waiting list.
    ''' </summary>
    Private Sub txt_Receive_Tel_KeyDown(sender As Object, e As KeyEventArgs) Handles txtHpPhone.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Call WaitAdd()
        End Select
    End Sub

    Private Sub WaitAdd()
        Dim strChartNo As String = ""
        ' Reserve date and time are always written blank for rows added by hand.
        Dim strReserveYmd As String = ""
        Dim strReserveTime As String = ""
        Dim strName As String = Trim(TxtName.Text)

        If Trim(strName) = "" Then
            Call Msg("이름을 입력하세요.!!", MessageBoxButtons.OK, 1, "") : TxtName.Focus() : Exit Sub
        End If

        ' Val drops the leading zero and Format restores it, so 01012345678 becomes 010-1234-5678;
        ' 9 or fewer characters are rejected, and 12 or more are kept as typed.
        Dim strPhone As String = txtHpPhone.Text : If Len(txtHpPhone.Text) = 10 Then
            txtHpPhone.Text = Format(Val(strPhone), "000-000-0000")
        ElseIf Len(txtHpPhone.Text) = 11 Then
            txtHpPhone.Text = Format(Val(strPhone), "000-0000-0000")
        ElseIf Len(txtHpPhone.Text) <= 9 Then
            Call Msg("휴대폰번호를 잘못 입력하셨습니다. 다시 입력해 주세요", MessageBoxButtons.OK, 1, "") : txtHpPhone.Focus() : Exit Sub
        End If

        Dim strTel As String = txtHpPhone.Text

        If Trim(txtHpPhone.Text) = "" Then
            Call Msg("휴대폰번호를 입력하세요.!!", MessageBoxButtons.OK, 1, "") : txtHpPhone.Focus() : Exit Sub
        End If

        With sprWaitList.Sheets(0)
            Dim nid As Integer
            ' The chart column receives the new row's ordinal, not a real chart number.
            strChartNo = .RowCount + 1

            ' With existing rows, nid is RowCount+1 and RowCount grows by two, the data goes at
            ' index nid-1 (the old RowCount), and the trim removes the spare row; e.g. 3 rows give
            ' nid 4, RowCount 5, data at row 3, trimmed to 4.
            If .RowCount > 0 Then

                nid = .RowCount + 1
                .RowCount = nid + 1

                CellX(sprWaitList.Sheets(0), nid - 1, "차트번호").Value = strChartNo
                CellX(sprWaitList.Sheets(0), nid - 1, "name").Value = strName
                CellX(sprWaitList.Sheets(0), nid - 1, "phone").Value = strTel
                .Cells(nid - 1, .Columns("예약날짜").Index).Value = strReserveYmd
                .Cells(nid - 1, .Columns("예약시간").Index).Value = strReserveTime

                .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
            Else
                ' Here nid is still 0, so the sheet gets one row and the entry goes at index 0.
                .RowCount = nid + 1

                CellX(sprWaitList.Sheets(0), nid, "차트번호").Value = strChartNo
                CellX(sprWaitList.Sheets(0), nid, "name").Value = strName
                CellX(sprWaitList.Sheets(0), nid, "phone").Value = strTel
                .Cells(nid, .Columns("예약날짜").Index).Value = strReserveYmd
                .Cells(nid, .Columns("예약시간").Index).Value = strReserveTime

            End If
        End With

        TxtName.Text = ""
        txtHpPhone.Text = ""
        TxtName.Focus()

        ' The recipient count shown is the waiting list's row count after the add.
        txtMyungSu.Text = sprWaitList.ActiveSheet.RowCount

        ' Switches to the second tab and shows the send button in place of the delivery-list
        ' button.
        stcSMSlist.SelectedTabIndex = 1
        btnListDelivery.Visible = False : cmdSendAdd.Visible = True

        Dim mySub As New clsNewSMS
        mySub.mycolorbtn()

    End Sub

End Class
