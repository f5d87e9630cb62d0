' Fills the first sheet of a FarPoint spread with patients' mobile numbers for SMS sending, using
' one of two searches. InjukSeek queries wj, left-joined to bohojalist for SMS-enabled guardian
' numbers, over a chart range. It normalises each number, applies the personal-information consent
' rule, and writes unique name/phone rows straight into the sheet. WjAgeSeek walks a date range
' month by month, fetches rows from a repository chosen by Weibgu, filters them by consent and
' birthday parity, and stages hits in a code-list table that is loaded into the sheet at the end.
' Both searches call DoEvents and check _frmCrmMain.SearchCancel so a search can be stopped part
' way.
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon

Partial Public Class frmSMSSend
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Stat only chooses between two SQL texts with the same filter, and Symd and Eymd are not
    ''' read. Results are appended below any rows already in the sheet.
    ''' </summary>
    Public Sub InjukSeek(Stat As String, Jinchal As String, Symd As String, Eymd As String,
                         SChart As String, EChart As String, sprList As Object, probStat As Object)

        Dim DtCell As Object
        Dim DtTable As DataTable
        Dim iRowID As Integer

        Dim SQL As String

        Dim Chart As String
        Dim Hptel As String
        Dim SName As String
        Dim iCnt As Integer

        '======================================================================================================
        ' 전환된 폼에서는 PrintList를 사용하지 않고, _Keys 변수를 사용합니다.
        _keys.Clear()
        '======================================================================================================

        probStat.Value = 0
        probStat.Text = ""
        probStat.Visible = True
        ' The write position starts at the existing row count, so earlier results are kept rather
        ' than overwritten.
        iRowID = sprList.sheets(0).RowCount

        ' Both branches filter on the chart range (inclusive), wj_etc5 other than '1' and an
        ' optional wj_jinchal; only the clause order differs.
        If Trim(Stat) = "1" Then
            SQL = " SELECT wj_chart, wj_suname, wj_email, wj_tel, wj_hptel, " &
                  modCommon.Decryptsql("wj_jumin", "wj_jumin") & ", wj_enctype, " &
                  " (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else '0' end) as tel " &
                  " FROM wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1' " &
                  " WHERE 1=1 AND wj_etc5 <> '1' "
            ' Inputs go through MySqlHelper.EscapeString because they are concatenated into quoted
            ' SQL literals.
            SQL = SQL & " AND wj_chart >= '" & MySqlHelper.EscapeString(SChart & "") & "' "
            SQL = SQL & " AND wj_chart <= '" & MySqlHelper.EscapeString(EChart & "") & "' "
            ' A Jinchal of "00" means no wj_jinchal filter.
            If Trim(Jinchal) <> "00" Then
                SQL = SQL & " AND wj_jinchal = '" & MySqlHelper.EscapeString(Jinchal & "") & "' "
            End If
            SQL = SQL & " ORDER BY wj_chart "

        Else
            SQL = " SELECT wj_chart, wj_suname, wj_email, wj_tel, wj_hptel, " &
                  modCommon.Decryptsql("wj_jumin", "wj_jumin") & ", wj_enctype, " &
                  " (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else '0' end) as tel " &
                  " FROM wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1' "
            SQL = SQL & " WHERE wj_chart >= '" & MySqlHelper.EscapeString(SChart & "") & "' "
            SQL = SQL & " AND wj_chart <= '" & MySqlHelper.EscapeString(EChart & "") & "' AND wj_etc5 <> '1' "
            If Trim(Jinchal) <> "00" Then
                SQL = SQL & " AND wj_jinchal = '" & MySqlHelper.EscapeString(Jinchal & "") & "' "
            End If
            SQL = SQL & " ORDER BY wj_chart "
        End If

        DtTable = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)

        If DtTable.Rows.Count = 0 Then
            modCommon.Msg(" 위 조건에 만족하는 환자가 존재하지 않거나,!!" & vbCrLf &
                          " 휴대폰 번호가 등록된 환자가 존재하지 않습니다.", vbOKOnly)

            probStat.visible = False
            DtTable = Nothing
            Exit Sub
        End If

        Dim sRowID As Integer
        DtCell = sprList.sheets(0)

        sRowID = DtTable.Rows.Count
        With DtCell
            If DtTable.Rows.Count <> 0 Then

                ' The sheet is grown by the full result count up front; rows that get skipped
                ' leave blanks that are trimmed after the loop.
                .RowCount = DtTable.Rows.Count + iRowID

                For Each DtRow As DataRow In DtTable.Rows
                    Hptel = ""

                    ' DoEvents lets a cancel click be processed. On cancel, rows already written
                    ' stay and the sheet is trimmed to them.
                    Application.DoEvents()
                    If _frmCrmMain.SearchCancel Then
                        modCommon.Msg("검색을 중단하였습니다.")
                        .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                        probStat.visible = False
                        Exit Sub
                    End If

                    iCnt = iCnt + 1
                    Chart = Trim(DtRow("wj_chart") & "")
                    Dim mail = Trim(DtRow("wj_email") & "")

                    ' An SMS-enabled guardian number takes priority. The CASE yields '0' when
                    ' there is no guardian, so '0' is treated like empty and wj_hptel is used
                    ' instead.
                    If Trim(DtRow("tel") & "") <> "" And Trim(DtRow("tel") & "") <> "0" Then
                        Hptel = Trim(DtRow("tel") & "")
                    Else
                        Hptel = Trim(DtRow("wj_hptel") & "")
                    End If

                    ' With no mobile number, the landline is used only if its digits number at
                    ' least 10 and the second digit is '1'. For example, "010-1234-5678" becomes
                    ' "01012345678" and qualifies.
                    If Hptel = "" Then
                        If Trim(DtRow("wj_tel") & "") <> "" Then
                            Dim tele As String = Replace(DtRow("wj_tel"), "-", "")
                            tele = modCommon.RemoveNonNumericChar(tele)
                            If Len(tele) >= 10 And Mid(tele, 2, 1) = "1" Then
                                Hptel = tele
                            End If
                        End If

                    End If

                    SName = Trim(DtRow("wj_suname") & "")

                    Dim jumin As String = Trim(DtRow("wj_jumin") & "")

                    Dim enctype As String = Trim(DtRow("wj_enctype") & "")

                    ' The decrypted resident number is only needed for PersonInformationCheck
                    ' below.
                    Dim jumin_copy As String = modCommon.DecryptValue(jumin, enctype)

                    ' A row passes if written consent is on, Setup137 is not "Y", or the consent
                    ' check succeeds. OrElse skips the decryption-based check once an earlier
                    ' condition holds.
                    If modCommon.BaseListR.개인정보동의.서면수취 OrElse UCase(modCommon.WSREC.Setup137) <> "Y" OrElse PersonInformationCheck(jumin_copy) Then

                        If Trim(Hptel) <> "" Then
                            Hptel = modCommon.RemoveNonNumericChar(Hptel)

                            If Mid(Hptel, 4, 1) = "-" Then
                                Hptel = modCommon.GetOnlyNumber(Hptel)
                            ElseIf Mid(Hptel, 4, 1) = "." Then
                                Hptel = Replace(Hptel, ".", "")
                            End If

                            Dim iPhoneSize As Integer
                            Dim FirstHptel As String
                            Dim MiddleHptel As String
                            Dim LastHptel As String
                            ' Ten digits split 3-3-4 and anything else splits 3-4-4. For example,
                            ' "0111234567" gives 011/123/4567 and "01012345678" gives
                            ' 010/1234/5678. Digits past the eleventh are dropped.
                            iPhoneSize = Len(Hptel)
                            If iPhoneSize = 10 Then
                                FirstHptel = Strings.Left(Hptel, 3)
                                MiddleHptel = Mid(Hptel, 4, 3)
                                LastHptel = Mid(Hptel, 7, 4)
                            Else
                                FirstHptel = Strings.Left(Hptel, 3)
                                MiddleHptel = Mid(Hptel, 4, 4)
                                LastHptel = Mid(Hptel, 8, 4)
                            End If

                            ' The empty Then branch skips the row unless the prefix is 010, 011 or
                            ' 016 to 019 and both other parts are non-empty and numeric.
                            If (Trim(FirstHptel) = "" Or Not IsNumeric(FirstHptel) Or (Trim(FirstHptel) <> "010" And
                                                                       Trim(FirstHptel) <> "011" And
                                                                       Trim(FirstHptel) <> "016" And
                                                                       Trim(FirstHptel) <> "017" And
                                                                       Trim(FirstHptel) <> "018" And
                                                                       Trim(FirstHptel) <> "019")) Or (Trim(MiddleHptel) = "" Or Not IsNumeric(MiddleHptel)) Or
                               (Trim(LastHptel) = "" Or Not IsNumeric(LastHptel)) Then
                            Else
                                Hptel = FirstHptel + "-" + MiddleHptel + "-" + LastHptel

                                ' _keys, cleared at the start, dedups on name plus formatted phone
                                ' across the whole search. This matters when the left join returns
                                ' a chart once per matching guardian row.
                                Dim key As String = GetKeyString(SName, Hptel)

                                If Not _keys.Contains(key) Then

                                    _keys.Add(key)
                                    ' Only columns 1 to 3 (chart, name, phone) are written; column
                                    ' 0 is left as it is.
                                    .cells(iRowID, 1).value = Chart
                                    .cells(iRowID, 2).value = SName
                                    .cells(iRowID, 3).value = Hptel
                                    iRowID = iRowID + 1
                                End If
                            End If

                        End If

                    End If

                    ' Progress is the share of fetched rows processed, so row 25 of 200 shows 12%.
                    probStat.value = Int(iCnt / sRowID * 100)
                    probStat.text = probStat.value & "%"
                Next

                .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            End If
        End With
        DtCell = Nothing
        probStat.visible = False

        ' The sheet can be empty here even though the query returned rows, if every row failed the
        ' phone or consent checks.
        If sprList.sheets(0).rowcount = 0 Then
            modCommon.Msg("해당환자가 존재하지 않습니다.", vbOKOnly)

            Exit Sub
        End If

        DtTable = Nothing
    End Sub

    ''' <summary>
    ''' 연령대를 찾아서 해당 연령대에 해당하는 환자의 휴대폰번호를 구한다.
    ''' </summary>
    Public Sub WjAgeSeek(Saup As String, Weibgu As String, Jinchal As String, Symd As String, Eymd As String, SBirth As String, EBirth As String, sprList As Object, probStat As Object)


        Dim DtTable As DataTable
        Dim SQL As String
        Dim patientAge As String

        Dim Jdate As String
        Dim iSYear, iSMonth As Integer
        Dim Sdate, Edate As String
        Dim iRowj As Integer
        ' Today's date in yyyyMMdd is the reference for every age calculation.
        Dim CurrentDay As String = Now.ToString("yyyyMMdd")
        Dim Chart As String
        Dim Hptel As String
        Dim SName As String
        Dim jumin As String
        Dim Juminback As String
        Dim iCnt As Integer
        Dim wjEmail As String
        Dim nameSex As String


        Dim SDate_MMDD As String = ""


        ' 프로그레스바, 개수 초기화

        AgeGineung.probStatClear(probStat)

        ' The staging table is created once. Each month's hits are flushed by ExecuteReplace, and
        ' GetInsertCodeListAgeSeek loads them all into the sheet at the end.
        CodeListRepository.CreateCodeListTable()

        Jdate = Symd
        ' Symd and Eymd are taken as yyyyMMdd. Comparing the fixed-width yyyyMM prefixes as
        ' strings orders the months correctly.
        Do While Strings.Left(Jdate, 6) <= Strings.Left(Eymd, 6)

            iSYear = CInt(Strings.Left(Jdate, 4))
            iSMonth = CInt(Mid(Jdate, 5, 2))

            ' The first month starts on Symd's day, the last ends on Eymd's day, and months in
            ' between use 01 to 31 whatever their length. For example, 20240115 to 20240310 gives
            ' Jan 15–31, Feb 01–31 and Mar 01–10.
            If Strings.Left(Jdate, 6) = Strings.Left(Symd, 6) Then
                Sdate = Mid(Symd, 7, 2)
                If Strings.Left(Jdate, 6) = Strings.Left(Eymd, 6) Then
                    Edate = Mid(Eymd, 7, 2)
                Else
                    Edate = "31"
                End If
            Else
                If Strings.Left(Jdate, 6) = Strings.Left(Eymd, 6) Then
                    Sdate = "01"
                    Edate = Mid(Eymd, 7, 2)
                Else
                    Sdate = "01"
                    Edate = "31"
                End If
            End If

            ' Weibgu 2 reads the per-month jr table, 1 the it repository and 0 all of wj; any
            ' other value ends the search. CDbl throws if Weibgu is not numeric.
            If CDbl(Trim(Weibgu)) = 2 Then

                Dim TableName As String = "jr" & Strings.Left(Jdate, 6)
                Dim Direct As String
                If modCommon.GetHanbangBySaup(Saup) Then
                    Direct = modCommon.WSREC.MisDir & Saup
                Else
                    Direct = modCommon.WSREC.JinryoDir & Saup
                End If


                ' A missing month table ends the whole search, so months already staged are never
                ' loaded into the sheet.
                If Not modCommon.TableExists(Direct, TableName) Then
                    modCommon.Msg("진료 기록이 없습니다..!!", vbOKOnly)
                    Exit Sub
                Else
                    DtTable = JrRepository.GetJinyoTable(Direct, TableName, Saup, Jdate, Sdate, Edate, Weibgu, Jinchal, Me.SexKind, SBirth, EBirth)
                End If

            ElseIf CDbl(Trim(Weibgu)) = 1 Then

                ' This call takes the whole Symd to Eymd range, so it runs again for every month
                ' of the loop.
                DtTable = ItRepository.GetItTable(Saup, Symd, Eymd, Jinchal, Me.SexKind, SBirth, EBirth)

            ElseIf CDbl(Trim(Weibgu)) = 0 Then

                DtTable = WjRepository.GetWjAllTable(Jinchal, Me.SexKind, SBirth, EBirth)

            Else
                Exit Sub

            End If

            If DtTable.Rows.Count <> 0 Then

                iCnt = 0

                Dim DtSheet = sprList.Sheets(0)

                ' Consent is matched against the stored encrypted value (enc_jumin), not the
                ' decrypted number.
                Dim keys As List(Of String) = PiInformationRepository.GetJuminList

                Dim codeStorage As New CodeListRepository

                For Each DtRow As DataRow In DtTable.Rows
                    Hptel = ""
                    ' The total row count is the denominator for the progress bar.
                    iRowj = DtTable.Rows.Count
                    Juminback = Trim(DtRow("enc_jumin") & "")
                    ' The phone fallback below follows the same rules as InjukSeek: guardian
                    ' number, then wj_hptel, then a landline of at least 10 digits whose second
                    ' digit is '1'.
                    jumin = modCommon.DecryptValue(Trim(DtRow("wj_jumin") & ""), Trim(DtRow("wj_enctype") & ""))
                    Chart = Trim(DtRow("wj_chart") & "")
                    wjEmail = Trim(DtRow("wj_email") & "")

                    If Trim(DtRow("tel") & "") <> "" And Trim(DtRow("tel") & "") <> "0" Then
                        Hptel = Trim(DtRow("tel") & "")
                    Else
                        Hptel = Trim(DtRow("wj_hptel") & "")
                    End If

                    If Hptel = "" Then
                        If Trim(DtRow("wj_tel") & "") <> "" Then
                            Dim tele As String = Replace(DtRow("wj_tel"), "-", "")
                            tele = modCommon.RemoveNonNumericChar(tele)
                            If Len(tele) >= 10 And Mid(tele, 2, 1) = "1" Then
                                Hptel = tele
                            End If
                        End If

                    End If

                    SName = Trim(DtRow("wj_suname") & "")
                    nameSex = Trim(DtRow("wj_sex") & "")
                    SDate_MMDD = Trim(DtRow("wj_birthday") & "")

                    Application.DoEvents()

                    If _frmCrmMain.SearchCancel Then
                        modCommon.Msg("검색을 중단하였습니다.")
                        DtSheet.RowCount = DtSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                        probStat.visible = False

                        Exit Sub
                    End If

                    ' Age comes from the first eight characters of the decrypted resident number,
                    ' compared with today.
                    patientAge = AgeGineung.GetAgeCalculate(Strings.Left(jumin, 8), CurrentDay)

                    ' The 전체 setting keeps every consenting row; other AgeKind values first filter
                    ' by the birthday's odd/even check.
                    Select Case AgeKind
                        Case SearchKindOfAge.전체
                            If modCommon.BaseListR.개인정보동의.서면수취 OrElse UCase(modCommon.WSREC.Setup137) <> "Y" OrElse keys.Contains(Juminback) Then

                                AgeGineung.InsertTestHpPhone(codeStorage, Hptel, Chart, SName, wjEmail, patientAge, nameSex)


                            End If
                        Case Else
                            If AgeGineung.OddOrEvenCheckFromBirthday(SDate_MMDD, AgeKind) Then
                                If modCommon.BaseListR.개인정보동의.서면수취 OrElse UCase(modCommon.WSREC.Setup137) <> "Y" OrElse keys.Contains(Juminback) Then

                                    AgeGineung.InsertTestHpPhone(codeStorage, Hptel, Chart, SName, wjEmail, patientAge, nameSex)

                                End If
                            End If
                    End Select

                    iCnt = iCnt + 1
                    AgeGineung.GetProbStatBar(probStat, iCnt, iRowj, CStr(iSYear), CStr(iSMonth), SBirth, EBirth, Me.OPtIb, Me.OptWE)

                Next

                ' Staged rows are written once per month, after that month's loop.
                codeStorage.ExecuteReplace()

                DtSheet = Nothing
            End If

            DtTable = Nothing

            ' The month advances and rolls into the next year after December, e.g. 202412 becomes
            ' 20250101.
            iSMonth = iSMonth + 1

            If iSMonth > 12 Then
                iSYear = iSYear + 1
                iSMonth = 1
            End If

            Jdate = Format(iSYear, "0000") & Format(iSMonth, "00") & "01"

        Loop


        ' After all months are done, the staged rows are loaded into the spread.
        Call CodeListRepository.GetInsertCodeListAgeSeek(sprList, probStat)

    End Sub

End Class
