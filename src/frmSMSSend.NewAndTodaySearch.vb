' Fills the first sheet of a spreadsheet grid with SMS recipients read from the wj table,
' appending them after any rows already on the sheet. NewSeek picks patients by their
' wj_fymd/wj_lymd range and an optional wj_jinchal code. ToDaySeek instead joins the monthly jr
' table of one saup schema and filters by visit date, saup, weibgu and jinchal. Both then run the
' same per-row pipeline: choose a phone number, apply the consent check, split and validate the
' number as a mobile number, ask SmsDuplicate, and write chart, name and number into columns 1 to
' 3. Both drive a late-bound progress object and stop early when _frmCrmMain.SearchCancel is set.
Imports gardeBex.modNewSMS
Imports pelnodexModCommon.modCommon
Imports MySql.Data.MySqlClient
Partial Public Class frmSMSSend
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Appends recipients whose wj date range falls inside Symd..Eymd. probStat is late-bound, so
    ''' it must expose Value, Text and Visible at run time.
    ''' </summary>
    Public Sub NewSeek(ByVal Jinchal As String, ByVal Symd As String, ByVal Eymd As String, ByVal sprList As FarPoint.Win.Spread.FpSpread, ByVal probStat As Object)

        ' The progress object is reset and shown here, and every exit path hides it again.
        probStat.Value = 0
        probStat.Text = ""
        probStat.Visible = True

        Dim mSql As String
        Dim sChart As String = ""
        Dim sEmail As String = ""
        Dim sHPTel As String = ""
        Dim sTel As String = ""
        Dim sSujin As String = ""

        Dim mHPTelList As String
        Dim mHPTel1, mHPTel2, mHPTel3 As String
        Dim mJuminNo As String
        Dim mRet As Boolean
        Dim PrgBarLine As Integer
        Dim mRowNum As Integer
        ' New rows start at the current row count, so rows already on the sheet are kept and
        ' results are appended below them.
        mRowNum = sprList.Sheets(0).RowCount

        mSql = " SELECT wj_chart, wj_suname, wj_email, wj_hptel, wj_tel, " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_enctype, "
        ' The tel column takes bo_tel only when a bohojalist row with bo_sms '1' matched the
        ' chart; otherwise it falls back to wj_hptel.
        mSql = mSql & " (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel "
        mSql = mSql & " from wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1' "
        ' Dates are compared as strings, so Symd and Eymd must use the same format as the stored
        ' wj_fymd and wj_lymd values.
        mSql = mSql & " WHERE wj_fymd >= '" & MySqlHelper.EscapeString(Symd & "") & "' "
        mSql = mSql & " AND wj_lymd <='" & MySqlHelper.EscapeString(Eymd & "") & "' "

        ' A jinchal of "00" (after trimming) means no filter on wj_jinchal.
        If Trim(Jinchal) <> "00" Then
            mSql = mSql & " AND wj_jinchal = '" & MySqlHelper.EscapeString(Jinchal & "") & "' "
        End If

        ' Rows with wj_etc5 = '1' are excluded. Ordering by chart makes rows appear in chart
        ' order.
        mSql = mSql & " AND wj_etc5 <> '1' ORDER BY wj_chart "

        Dim mdt As DataTable = My_SELECT(myCon, mSql, WSREC.DBDir)
        ' With no rows, the user is told and the method returns before the sheet is resized.
        If mdt.Rows.Count = 0 Then
            Msg(" 위 조건에 만족하는 환자가 존재하지 않거나,!!" & vbCrLf &
                " 휴대폰 번호가 등록된 환자가 존재하지 않습니다.", MessageBoxButtons.OK, MsgBoxStyle.OkCancel, "")

            probStat.visible = False
            mdt = Nothing : Exit Sub
        End If

        With sprList.Sheets(0)
            ' The sheet is pre-sized for the worst case where every row qualifies; the trim at the
            ' end removes the unused rows.
            .RowCount = mdt.Rows.Count + mRowNum

            Dim row_Cnt As Integer = mdt.Rows.Count
            For Each r As DataRow In mdt.Rows
                mHPTelList = ""
                ' DoEvents lets a cancel click update SearchCancel while the loop runs on the UI
                ' thread.
                Application.DoEvents()

                If _frmCrmMain.SearchCancel Then
                    Msg("검색을 중단하였습니다.", MessageBoxButtons.OK, MsgBoxStyle.OkCancel, "")

                    ' On cancel, the sheet is cut back to the last row holding data so no blank
                    ' pre-sized rows remain.
                    .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                    probStat.visible = False

                    Exit Sub
                End If

                PrgBarLine = PrgBarLine + 1
                sChart = Trim(r("wj_chart") & "")
                sEmail = Trim(r("wj_email") & "")

                ' tel is preferred unless it is empty or the literal "0", in which case wj_hptel
                ' is used.
                If (Trim(r("tel") & "") <> "" And Trim(r("tel") & "") <> "0") Then
                    mHPTelList = Trim(r("tel") & "")
                Else
                    mHPTelList = Trim(r("wj_hptel") & "")
                End If
                If mHPTelList = "" Then
                    If Trim(r("wj_tel") & "") <> "" Then
                        ' Fallback to the landline field when it looks like a mobile number. For
                        ' example, "011-123-4567" becomes "0111234567": 10 digits with a second
                        ' digit of "1", so it is accepted. "02-123-4567" gives 9 digits and is
                        ' dropped.
                        Dim numTel As String = Replace(r("wj_tel"), "-", "")
                        numTel = RemoveNonNumericChar(numTel)
                        If Len(numTel) >= 10 And Mid(numTel, 2, 1) = "1" Then mHPTelList = numTel
                    End If
                End If
                sSujin = Trim(r("wj_suname") & "")

                ' The decrypted resident number is only used for the consent check below.
                mJuminNo = DecryptValue(Trim(r("wj_jumin") & ""), Trim(r("wj_enctype") & ""))

                ' A row is kept when the consent flag is set, when Setup137 is not "Y", or when
                ' PersonInformationCheck accepts the decrypted number. OrElse skips the check once
                ' either earlier test is true.
                If BaseListR.개인정보동의.서면수취 OrElse UCase(WSREC.Setup137) <> "Y" OrElse PersonInformationCheck(mJuminNo) Then
                    If Trim(mHPTelList) <> "" Then
                        mHPTelList = GetOnlyNumber(mHPTelList)  'mHPTelList의 숫자만 추출
                        ' 전화번호 길이에 따라 구분
                        If Len(mHPTelList) = 10 Then
                            ' 앞에 '010'이 이미 있다고 가정
                            mHPTel1 = Strings.Left(mHPTelList, 3)
                            ' 10 digits split as 3-3-4. For example, "0111234567" gives "011",
                            ' "123" and "4567".
                            mHPTel2 = Mid(mHPTelList, 4, 3)
                            mHPTel3 = Mid(mHPTelList, 7, 4)
                        Else
                            ' 11자리 전화번호 (혹은 다른 형식)의 경우 처리
                            mHPTel1 = Strings.Left(mHPTelList, 3)
                            ' Any other length splits as 3-4-4. For example, "01012345678" gives
                            ' "010", "1234" and "5678". A shorter string leaves the later parts
                            ' short or empty, and the test below then rejects it.
                            mHPTel2 = Mid(mHPTelList, 4, 4)
                            mHPTel3 = Mid(mHPTelList, 8, 4)
                        End If

                        ' The number is accepted only if the prefix is one of 010, 011, 016, 017,
                        ' 018 or 019 and the other two parts are non-empty and numeric.
                        If Not (Trim(mHPTel1) = "" Or Not IsNumeric(mHPTel1) Or (Not ((Trim(mHPTel1) = "010") Or (Trim(mHPTel1) = "011") Or (Trim(mHPTel1) = "016") Or (Trim(mHPTel1) = "017") Or (Trim(mHPTel1) = "018") Or (Trim(mHPTel1) = "019")))) _
                    And Not (Trim(mHPTel2) = "" Or Not IsNumeric(mHPTel2)) _
                    And Not (Trim(mHPTel3) = "" Or Not IsNumeric(mHPTel3)) Then
                            mHPTelList = mHPTel1 & "-" & mHPTel2 & "-" & mHPTel3

                            '문자는 핸드폰  sms 체크 해서
                            mRet = SmsDuplicate(sprList, sSujin, mHPTelList)
                            ' The row is written only when SmsDuplicate returns False for this
                            ' name and formatted number. mRowNum advances only on a write, so
                            ' skipped patients leave no gaps.
                            If mRet = False Then
                                .Cells(mRowNum, 1).Value = sChart
                                .Cells(mRowNum, 2).Value = sSujin
                                .Cells(mRowNum, 3).Value = mHPTelList
                                mRowNum = mRowNum + 1
                            End If
                        End If
                    End If
                End If

                ' Progress is the share of result rows processed. For example, 3 of 4 rows gives
                ' 75, and the text then shows "75%".
                probStat.Value = (PrgBarLine / row_Cnt) * 100
                probStat.text = probStat.value & "%"
            Next
            ' Trims the pre-sized rows left unfilled by skipped patients.
            .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        End With

        probStat.visible = False

        mdt = Nothing
    End Sub

    ''' <summary>
    ''' Appends recipients who have visit records in the current month's jr table of the Saup schema
    ''' between Symd and Eymd.
    ''' </summary>
    Public Sub ToDaySeek(ByVal Saup As String, ByVal Weibgu As String, ByVal Jinchal As String, ByVal sprList As FarPoint.Win.Spread.FpSpread, ByVal probStat As Object, ByVal Symd As String, ByVal Eymd As String)
        probStat.Value = 0
        probStat.Text = ""
        probStat.Visible = True

        Dim mSql As String
        Dim sChart As String = ""
        Dim sEmail As String = ""
        Dim sHPTel As String = ""
        Dim sTel As String = ""
        Dim sSujin As String = ""

        Dim mHPTelList As String
        Dim mHPTel1, mHPTel2, mHPTel3 As String
        Dim mJuminNo As String
        Dim mRet As Boolean
        Dim PrgBarLine As Integer
        Dim mRowNum As Long
        mRowNum = sprList.Sheets(0).RowCount
        Dim Hanbang As Boolean
        ' The Saup value decides which schema family holds the visit table.
        Hanbang = pelnodexModCommon.modCommon.GetHanbangBySaup(Saup)

        ' DISTINCT collapses the repeated wj rows that come from one patient having several visits
        ' in the range.
        mSql = " SELECT Distinct wj_chart, wj_suname, wj_email, wj_hptel, wj_tel, " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_enctype, "
        mSql = mSql & " (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel "

        ' The trailing comma adds the jr table as an implicit join, and its condition is given in
        ' the WHERE clause below.
        mSql = mSql & " FROM wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1',"
        If Hanbang = True Then  '한방
            ' The table name is "jr" followed by the current year and month (yyyyMM), taken from
            ' today's date rather than from Symd. Only the current month's table is ever searched.
            mSql = mSql & " han" & Saup & ".jr" & Strings.Left(Format(Date.Now(), "yyyyMMdd"), 6)
        Else
            mSql = mSql & " jinryo" & Saup & ".jr" & Strings.Left(Format(Date.Now(), "yyyyMMdd"), 6)
        End If

        ' Ties each visit to its patient and drops patients with wj_etc5 = '1'.
        mSql = mSql & " WHERE wj_chart = jr_chart And wj_etc5 <> '1' "

        ' jr_ymd is compared as a string, inclusive at both ends, so the bounds must match its
        ' stored format.
        mSql = mSql & String.Format(" AND (jr_ymd >= '{0}' AND jr_ymd <= '{1}') ", MySqlHelper.EscapeString(Symd & ""), MySqlHelper.EscapeString(Eymd & ""))
        mSql = mSql & " AND jr_saup = '" & MySqlHelper.EscapeString(Saup & "") & "' "
        ' A weibgu of "0" means no filter, just as "00" does for jinchal below.
        If Trim(Weibgu) <> "0" Then
            mSql = mSql & " and jr_weibgu = '" & MySqlHelper.EscapeString(Weibgu & "") & "'"
        End If
        If Trim(Jinchal) <> "00" Then
            mSql = mSql & " AND jr_jinchal = '" & MySqlHelper.EscapeString(Jinchal & "") & "' "
        End If

        Dim mdt As DataTable = My_SELECT(myCon, mSql, WSREC.DBDir)
        If mdt.Rows.Count = 0 Then
            Msg(" 위 조건에 만족하는 환자가 존재하지 않거나,!!" & vbCrLf &
                " 휴대폰 번호가 등록된 환자가 존재하지 않습니다.", MessageBoxButtons.OK, MsgBoxStyle.OkCancel, "")

            probStat.visible = False
            mdt = Nothing : Exit Sub
        End If

        Dim sp = sprList.sheets(0)
        ' Pre-sized as in NewSeek and trimmed after the loop.
        sp.RowCount = mdt.Rows.Count + mRowNum

        Dim row_Cnt As Integer = mdt.Rows.Count
        For Each r As DataRow In mdt.Rows
            Application.DoEvents()
            mHPTelList = ""

            If _frmCrmMain.SearchCancel Then
                Msg("검색을 중단하였습니다.", MessageBoxButtons.OK, MsgBoxStyle.OkCancel, "")

                sp.RowCount = sp.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                probStat.visible = False
                Exit Sub
            End If

            PrgBarLine = PrgBarLine + 1
            sChart = Trim(r("wj_chart") & "")
            sEmail = Trim(r("wj_email") & "")

            ' Number selection, the landline fallback, the consent check and the number splitting
            ' below follow the same rules as in NewSeek.
            If (Trim(r("tel") & "") <> "" And Trim(r("tel") & "") <> "0") Then
                mHPTelList = Trim(r("tel") & "")
            Else
                mHPTelList = Trim(r("wj_hptel") & "")
            End If

            If mHPTelList = "" Then
                If Trim(r("wj_tel") & "") <> "" Then
                    Dim numTel As String = Replace(r("wj_tel"), "-", "")
                    numTel = RemoveNonNumericChar(numTel)
                    If Len(numTel) >= 10 And Mid(numTel, 2, 1) = "1" Then mHPTelList = numTel
                End If
            End If

            sSujin = Trim(r("wj_suname") & "")
            mJuminNo = DecryptValue(Trim(r("wj_jumin") & ""), Trim(r("wj_enctype") & ""))

            If BaseListR.개인정보동의.서면수취 OrElse UCase(WSREC.Setup137) <> "Y" OrElse PersonInformationCheck(mJuminNo) Then
                If Trim(mHPTelList) <> "" Then
                    mHPTelList = GetOnlyNumber(mHPTelList)  'mHPTelList의 숫자만 추출
                    ' 전화번호 길이에 따라 구분
                    If Len(mHPTelList) = 10 Then
                        ' 앞에 '010'이 이미 있다고 가정
                        mHPTel1 = Strings.Left(mHPTelList, 3)
                        mHPTel2 = Mid(mHPTelList, 4, 3)
                        mHPTel3 = Mid(mHPTelList, 7, 4)
                    Else
                        ' 11자리 전화번호 (혹은 다른 형식)의 경우 처리
                        mHPTel1 = Strings.Left(mHPTelList, 3)
                        mHPTel2 = Mid(mHPTelList, 4, 4)
                        mHPTel3 = Mid(mHPTelList, 8, 4)
                    End If

                    If Not (Trim(mHPTel1) = "" Or Not IsNumeric(mHPTel1) Or (Not ((Trim(mHPTel1) = "010") Or (Trim(mHPTel1) = "011") Or (Trim(mHPTel1) = "016") Or (Trim(mHPTel1) = "017") Or (Trim(mHPTel1) = "018") Or (Trim(mHPTel1) = "019")))) _
                And Not (Trim(mHPTel2) = "" Or Not IsNumeric(mHPTel2)) _
                And Not (Trim(mHPTel3) = "" Or Not IsNumeric(mHPTel3)) Then
                        mHPTelList = mHPTel1 & "-" & mHPTel2 & "-" & mHPTel3

                        '문자는 핸드폰  sms 체크 해서
                        mRet = SmsDuplicate(sprList, sSujin, mHPTelList)
                        ' Writes chart, name and number into columns 1 to 3 when SmsDuplicate
                        ' returns False.
                        If mRet = False Then
                            sp.cells(mRowNum, 1).value = sChart
                            sp.cells(mRowNum, 2).value = sSujin
                            sp.cells(mRowNum, 3).value = mHPTelList
                            mRowNum = mRowNum + 1
                        End If
                    End If
                End If
            End If

            ' Only Value is updated here; the progress text stays empty.
            probStat.Value = (PrgBarLine / row_Cnt) * 100
        Next

        ' Removes the unfilled pre-sized rows before the progress object is hidden.
        sp.RowCount = sp.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

        sp = Nothing
        probStat.visible = False

        mdt = Nothing
    End Sub
End Class
