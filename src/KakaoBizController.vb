Imports System.Data.SqlClient
Imports System.Globalization
Imports DevExpress.XtraEditors
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
Imports pelnodexModComSpread

''' <summary>
''' Implements IKakaoBiz; the members outside the interface (NewSeek, TodaySeek, the private
''' searches, SpreadDataInput, TempResistBool, KakaoBizMsgSendToPR, EscapeSql) are called here from
''' SearchPatient, TempSave or SendMsg.
''' </summary>
Public Class KakaoBizController
    Implements IKakaoBiz


#Region "공통"
    ''' <summary>
    ''' Adds twelve items whose two-digit prefixes match the codes "01" to "12" that SearchPatient
    ''' dispatches on. The list isn't cleared first, so each call appends another full set.
    ''' </summary>
    Sub Jogun(cmbJogun As ComboBoxEdit) Implements IKakaoBiz.Jogun
        With cmbJogun
            .Properties.Items.Add("01. 예 약 환 자")
            .Properties.Items.Add("02. 신 환 환 자")
            .Properties.Items.Add("03. 당일내원환자")
            .Properties.Items.Add("04. 수 술 환 자")
            .Properties.Items.Add("05. 검 사 환 자")
            .Properties.Items.Add("06. 예 방 접 종")
            .Properties.Items.Add("07. 재 원 환 자")
            .Properties.Items.Add("08. 퇴 원 환 자")
            .Properties.Items.Add("09. 차 트 번 호")
            .Properties.Items.Add("10. 연  령  별")
            .Properties.Items.Add("11. 지  역  별")
            .Properties.Items.Add("12. 기간내원환자")
        End With
    End Sub
    ''' <summary>
    ''' Clears the list, then adds sixteen entries whose text is the loop index zero-padded by
    ''' Format(i, "00"), a space and a name, so i = 3 gives "03 " followed by the third name; the
    ''' order is fixed by the Select Case.
    ''' </summary>
    Sub chkListRegion(chkListBoxRegion As CheckedListBoxControl) Implements IKakaoBiz.chkListRegion
        With chkListBoxRegion
            .Items.Clear()

            For i = 1 To 16
                Select Case i
                    Case 1
                        .Items.Add(Format(i, "00") + " 서울특별시")
                    Case 2
                        .Items.Add(Format(i, "00") + " 강원도")
                    Case 3
                        .Items.Add(Format(i, "00") + " 대전광역시")
                    Case 4
                        .Items.Add(Format(i, "00") + " 충청남도")
                    Case 5
                        .Items.Add(Format(i, "00") + " 충청북도")
                    Case 6
                        .Items.Add(Format(i, "00") + " 인천광역시")
                    Case 7
                        .Items.Add(Format(i, "00") + " 경기도")
                    Case 8
                        .Items.Add(Format(i, "00") + " 광주광역시")
                    Case 9
                        .Items.Add(Format(i, "00") + " 전라남도")
                    Case 10
                        .Items.Add(Format(i, "00") + " 전라북도")
                    Case 11
                        .Items.Add(Format(i, "00") + " 부산광역시")
                    Case 12
                        .Items.Add(Format(i, "00") + " 경상남도")
                    Case 13
                        .Items.Add(Format(i, "00") + " 울산광역시")
                    Case 14
                        .Items.Add(Format(i, "00") + " 제주도")
                    Case 15
                        .Items.Add(Format(i, "00") + " 대구광역시")
                    Case 16
                        .Items.Add(Format(i, "00") + " 경상북도")
                End Select
            Next
        End With
    End Sub

    ''' <summary>
    ''' Reads kt codes strictly between '1300' and '1400' by text comparison and shows characters
    ''' 3–4 of each with kt_myung, so kt_code "1305" appears as "05" and its name. Items are
    ''' appended to what the combo already holds; the list is cleared only when the query returns no
    ''' rows.
    ''' </summary>
    Sub Jupjong(cmbJupjong As ComboBoxEdit) Implements IKakaoBiz.Jupjong
        Dim SqlText As String =
            " SELECT mid(kt_code, 3, 2) as kt_code, kt_myung FROM kt
             WHERE kt_code > '1300' AND kt_code < '1400' ORDER BY kt_code ASC "
        Dim dT As DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If dT.Rows.Count <> 0 Then
            For Each dR As DataRow In dT.Rows
                cmbJupjong.Properties.Items.Add(dR("kt_code") & " " & dR("kt_myung"))
            Next
        Else
            cmbJupjong.Properties.Items.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Adds one item per distinct doctor_saup in ascending order, each followed by " 사업자"; existing
    ''' items are kept and nothing changes when the table is empty.
    ''' </summary>
    Sub SaupComboSet(cmbSaup As ComboBoxEdit) Implements IKakaoBiz.SaupComboSet
        Dim combolist As New List(Of String)
        Dim SqlText As String =
           " SELECT DISTINCT doctor_saup FROM doctor order by doctor_saup asc "
        Dim dT As DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If dT.Rows.Count <> 0 Then
            For Each dR As DataRow In dT.Rows
                cmbSaup.Properties.Items.Add(dR("doctor_saup") & " 사업자")
            Next
        End If
    End Sub
    ''' <summary>
    ''' Lists doctors whose doctor_ymd is on or before today and whose doctor_jungji is empty or
    ''' later than today, both compared as yyyyMMdd text. A doctor_code with several qualifying
    ''' doctor_ymd rows appears once per row, newest first, because the query orders by code then
    ''' date descending and has no DISTINCT.
    ''' </summary>
    Sub JinchalComboSet(cmbJinchal As ComboBoxEdit) Implements IKakaoBiz.JinchalComboSet
        Dim combolist As New List(Of String)
        Dim SqlText As String =
            String.Format(" SELECT doctor_code, doctor_myung FROM doctor 
             WHERE doctor_ymd <= '{0}'
             AND (doctor_jungji = '' OR doctor_jungji > '{1}')  
             ORDER BY doctor_code ASC, doctor_ymd DESC ", Format(Now, "yyyyMMdd"), Format(Now, "yyyyMMdd"))
        Dim dT As DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If dT.Rows.Count <> 0 Then
            For Each dR As DataRow In dT.Rows
                cmbJinchal.Properties.Items.Add(dR("doctor_code") & " " & dR("doctor_myung"))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clears the combo and adds five fixed items whose leading codes "00" to "04" are the values
    ''' YeyakSearch's Jogun switch handles, "00" adding no yk_gubun filter.
    ''' </summary>
    Sub YeyakComboSet(cmbYeyak As ComboBoxEdit) Implements IKakaoBiz.YeyakComboSet
        With cmbYeyak
            .Properties.Items.Clear()
            .Properties.Items.Add("00  전         체")
            .Properties.Items.Add("01  진         료")
            .Properties.Items.Add("02  수         술")
            .Properties.Items.Add("03  내시경/초음파")
            .Properties.Items.Add("04  예 방   접 종")
        End With
    End Sub

    ''' <summary>
    ''' Always starts with the "00" item and leaves it selected; smsyj rows with sms_hcode = Gubun
    ''' follow in sms_yscode order, code and name joined with no separator. SusulLabSeek treats a
    ''' Jogun whose Val is 0 as no jy_yscode filter, which is what "00" yields.
    ''' </summary>
    Sub SusulComboSet(cmbSusul As ComboBoxEdit, Gubun As String) Implements IKakaoBiz.SusulComboSet
        cmbSusul.Properties.Items.Clear()
        cmbSusul.Properties.Items.Add("00  전         체")
        Dim SqlText As String =
            String.Format(" SELECT * FROM smsyj WHERE sms_hcode = '{0}' ORDER BY sms_yscode ", EscapeSql(Gubun))
        Dim dT As DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If dT.Rows.Count <> 0 Then
            For Each dR As DataRow In dT.Rows
                cmbSusul.Properties.Items.Add(dR("sms_yscode") & dR("sms_myung"))
            Next
        End If
        cmbSusul.SelectedIndex = 0
    End Sub

#End Region
#Region "예약, 내원, 접종 등"
    ''' <summary>
    ''' Clears the sheet, then runs the one search matching Gubun with the KNFS fields it needs; an
    ''' unmatched Gubun leaves the sheet empty. Codes "04" and "05" share SusulLabSeek and differ
    ''' only in the jy_hcode value, "08" or "09", it filters on.
    ''' </summary>
    Sub SearchPatient(Gubun As String, KNFS As KakaoNeedsforSearch, SV As SheetView, pBar As ProgressBar) Implements IKakaoBiz.SearchPatient
        SV.RowCount = 0
        With KNFS
            Select Case Gubun
                Case "01"
                    Call YeyakSearch(.Jinchal, .Symd, .Eymd, .Jogun, SV, pBar)
                Case "02"
                    Call NewSeek(.Jinchal, .Symd, .Eymd, SV, pBar)
                Case "03"
                    Call TodaySeek(.Saup, .Weibgu, .NowYmd, .Jinchal, SV, pBar)
                Case "04"
                    Call SusulLabSeek("08", .Weibgu, .Saup, .Jinchal, .Symd, .Eymd, .sChart, .eChart, .Jogun, SV, pBar)
                Case "05"
                    Call SusulLabSeek("09", .Weibgu, .Saup, .Jinchal, .Symd, .Eymd, .sChart, .eChart, .Jogun, SV, pBar)
                Case "06"
                    Call YebangSeek(.NowYmd, .Jupjong, SV, pBar)
                Case "07"
                    Call JaewonSeek(.Saup, .Jinchal, .Symd, .Eymd, SV, pBar)
                Case "08"
                    Call TewonSeek(.Saup, .Jinchal, .Symd, .Eymd, SV, pBar)
                Case "09"
                    Call ChartSeek(.Jinchal, .sChart, .eChart, SV, pBar)
                Case "10"
                    Call WjAgeSeek(.Saup, .Weibgu, .Jinchal, .sBirth, .eBirth, .Symd, .Eymd, .SexKind, SV, pBar)
                Case "11"
                    ' JYgubun "1" passes sSido/eSido, which JiyeokSeek compares with the first
                    ' three characters of wj_post; any other JYgubun passes sPost/ePost, compared
                    ' with the whole wj_post.
                    If .JYgubun = "1" Then
                        Call JiyeokSeek(.JYgubun, .Saup, .Weibgu, .Jinchal, .Symd, .Eymd, .sSido, .eSido, SV, pBar)
                    Else
                        Call JiyeokSeek(.JYgubun, .Saup, .Weibgu, .Jinchal, .Symd, .Eymd, .sPost, .ePost, SV, pBar)
                    End If
                Case "12"
                    Call GiganWeSeek(.Saup, .Jinchal, .Symd, .Eymd, SV, pBar)
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Writes the sheet inline rather than through SpreadDataInput so it can add the reservation
    ''' date and time columns. Its phone rules mirror SpreadDataInput, except that a number failing
    ''' the prefix and part checks is kept as its stripped digits instead of being rejected.
    ''' </summary>
    Sub YeyakSearch(Jinchal As String, Symd As String, Eymd As String, Jogun As String, SV As SheetView, pBar As ProgressBar) Implements IKakaoBiz.YeyakSearch
        Dim SqlText As String
        Dim dT As DataTable
        Dim Tel1, Tel2, Tel3 As String
        Dim i, j As Integer
        Dim MySuJumin As String
        Dim Nowymd As String = DateTime.Now.ToString("yyyyMMdd")

        ' With Eymd empty it becomes Symd, so the range filter below covers exactly that one day;
        ' Eymd "00" is handled below as having no upper bound.
        If Eymd = "" Then Eymd = Symd

        ' bohojatel is bo_tel when the wj row joins a bohojalist row with bo_sms = '1', otherwise
        ' wj_hptel; the left join keeps patients with no such row. Decryptsql supplies the
        ' wj_jumin expression later passed with wj_enctype to DecryptValue.
        SqlText =
          String.Format(" SELECT DISTINCT yk_chart, yk_suname, yk_ykymd, yk_yktime, wj_hptel, wj_tel, wj_sex, wj_birthday, yk_gubun,
            {0}, wj_enctype,
             (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as bohojatel
             FROM wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1', yk
             WHERE wj_chart = yk_chart", Decryptsql("wj_jumin", "wj_jumin"))

        ' Jogun "01" to "04" filter yk_gubun by its numeric value, so "03" gives yk_gubun = '3';
        ' "00" and any other value add no condition.
        Select Case Trim(Jogun)
            Case "01", "02", "03", "04"
                SqlText &=
                    String.Format(" AND yk_gubun = '{0}' ", Val(Jogun))
            Case "00"
        End Select


        ' A Jinchal of "00" means every yk_jinchal.
        If Trim(Jinchal) <> "00" Then
            SqlText &=
               String.Format(" AND yk_jinchal = '{0}' ", EscapeSql(Jinchal))
        End If

        ' Symd 20240301 with Eymd "00" matches every reservation from that day on; with Eymd
        ' 20240331 it matches March only, both by text comparison of yyyyMMdd.
        If Eymd = "00" Then
            SqlText &=
               String.Format(" AND yk_ykymd >= '{0}' ", EscapeSql(Symd))
        ElseIf Eymd <> "" And Eymd <> "00" Then
            SqlText &=
               String.Format(" AND yk_ykymd >= '{0}' And yk_ykymd <= '{1}' ", EscapeSql(Symd), EscapeSql(Eymd))
        End If

        ' Rows with yk_dc = '1' are always left out.
        SqlText &= " AND yk_dc <> '1' "

        dT = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If dT.Rows.Count <> 0 Then
            '프로그레스 바 설정
            pBar.Maximum = 100
            pBar.Value = 0

            With SV
                .RowCount = 0
                ' The row count is preset to the number of query rows so any index j can be
                ' written; the trim after the loop removes the unused tail.
                .RowCount = dT.Rows.Count

                ' The date column gets a default DateTimeCellType and the time column a
                ' user-defined HH:mm format.
                Dim dtcellType As New DateTimeCellType
                Dim dtcelltime As New DateTimeCellType With {
                    .DateTimeFormat = CellType.DateTimeFormat.UserDefined,
                    .UserDefinedFormat = "HH:mm"
                }

                ' Cell types are set on every preset row, including rows that stay empty and are
                ' trimmed later.
                For i = 0 To .RowCount - 1
                    CellX(SV, i, "예약날짜").CellType = dtcellType
                    CellX(SV, i, "예약시간").CellType = dtcelltime
                Next

                For Each dR As DataRow In dT.Rows
                    Dim KakaoBizModel As New KakaoBizModel
                    With KakaoBizModel
                        .Chart = dR("yk_chart")
                        .SuName = dR("yk_suname")
                        .Birth = dR("wj_birthday")
                        .Sex = dR("wj_sex")
                        .ykYmd = dR("yk_ykymd")
                        .ykTime = dR("yk_yktime")
                    End With


                    MySuJumin = DecryptValue(Trim("" & dR("wj_jumin")), Trim("" & dR("wj_enctype")))

                    ' A row is used when BaseListR.개인정보동의.서면수취 is set, or WSREC.Setup137 isn't "Y"
                    ' in any case, or PersonInformationCheck accepts the decrypted wj_jumin;
                    ' decryption runs for every row, but PersonInformationCheck runs only when
                    ' both earlier tests fail.
                    If BaseListR.개인정보동의.서면수취 OrElse Not UCase(WSREC.Setup137) = "Y" OrElse PersonInformationCheck(MySuJumin) Then
                        ' The number comes from bohojatel unless it is empty or "0", otherwise
                        ' from wj_hptel; if that is empty too, wj_tel is taken only when its
                        ' digits number at least 10 and the second is "1", so "010-1234-5678"
                        ' qualifies and "02-123-4567" does not.
                        With KakaoBizModel
                            '핸드폰 번호
                            If Trim("" & dR("bohojatel")) <> "" And Trim("" & dR("bohojatel")) <> "0" Then
                                .HpPhone = Trim("" & dR("bohojatel"))
                            Else
                                .HpPhone = Trim("" & dR("wj_hptel"))
                            End If

                            If .HpPhone = "" Then
                                If Trim(dR("wj_tel") & "") <> "" Then
                                    .Htel = Replace(dR("wj_tel"), "-", "")
                                    .Htel = RemoveNonNumericChar(.Htel)
                                    If Len(.Htel) >= 10 And Mid(.Htel, 2, 1) = "1" Then
                                        .HpPhone = .Htel
                                    End If
                                End If
                            End If


                            ' Rows with no number at all are skipped without writing. Ten digits
                            ' split 3-3-4 and any other length 3-4-4: "0111234567" gives
                            ' 011/123/4567 and "01012345678" gives 010/1234/5678.
                            If .HpPhone <> "" Then
                                .HpPhone = RemoveNonNumericChar(.HpPhone)
                                If Len(.HpPhone) = 10 Then
                                    Tel1 = Left(.HpPhone, 3)
                                    Tel2 = Mid(.HpPhone, 4, 3)
                                    Tel3 = Mid(.HpPhone, 7, 4)
                                Else
                                    Tel1 = Left(.HpPhone, 3)
                                    Tel2 = Mid(.HpPhone, 4, 4)
                                    Tel3 = Mid(.HpPhone, 8, 4)
                                End If

                                ' Only when the first part is 010, 011 or 016 to 019 and the other
                                ' parts are non-empty numbers is the number rebuilt from the
                                ' parts, which drops digits past the eleventh; otherwise the
                                ' stripped digits stand unchanged.
                                If (Trim(Tel1) = "" Or Not IsNumeric(Tel1) Or (Trim(Tel1) <> "010" And Trim(Tel1) <> "011" And Trim(Tel1) <> "016" And Trim(Tel1) <> "017" And Trim(Tel1) <> "018" And Trim(Tel1) <> "019")) Or
                                 (Trim(Tel2) = "" Or Not IsNumeric(Tel2)) Or
                                 (Trim(Tel3) = "" Or Not IsNumeric(Tel3)) Then
                                Else
                                    .HpPhone = Tel1 & Tel2 & Tel3
                                End If

                                '위에서 Chart, 이름, 연락처가 입력되어있음
                                If Not NumDuplicateBool(SV, .SuName, .HpPhone) Then
                                    ' A name-and-number pair already on the sheet is skipped,
                                    ' leaving j where it was.
                                    CellX(SV, j, "차트번호").Value = .Chart
                                    CellX(SV, j, "이름").Value = .SuName
                                    CellX(SV, j, "연락처").Value = .HpPhone

                                    If Not IsNumeric(.HpPhone) Then
                                        SV.Rows(j).BackColor = Color.FromArgb(255, 150, 150)
                                    End If

                                    ' Age comes from AgeCalculate2 with today's yyyyMMdd and
                                    ' wj_birthday.
                                    CellX(SV, j, "나이").Value = AgeCalculate2(Nowymd, .Birth)
                                    CellX(SV, j, "성별").Value = .Sex
                                    ' yk_ykymd "20240305" is shown as "2024-03-05" and yk_yktime
                                    ' "093000" as "09:30:00"; shorter stored values yield shorter
                                    ' pieces from Left and Mid.
                                    CellX(SV, j, "예약날짜").Value = Left(.ykYmd, 4) & "-" & Mid(.ykYmd, 5, 2) & "-" & Mid(.ykYmd, 7, 2)
                                    CellX(SV, j, "예약시간").Value = Left(.ykTime, 2) & ":" & Mid(.ykTime, 3, 2) & ":" & Mid(.ykTime, 5, 2)

                                    With SV.Rows(j)
                                        .Font = New Font("맑은고딕", 9, FontStyle.Regular)
                                    End With
                                    ' j advances only when a row is written; a duplicate leaves no blank row.
                                    j += 1
                                End If
                            End If
                        End With
                    End If
                    If .RowCount > 0 Then
                        ' Progress is rows written over rows preset, so skipped rows keep it below
                        ' 100; 40 written of 50 shows 80.
                        pBar.Value = (j / .RowCount) * 100
                    End If
                Next
                ' Trims the preset rows to the last one holding data, so skipped query rows leave
                ' no blank tail: 50 query rows with 8 skipped end as 42 rows.
                .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            End With
        Else
            ' With no matching reservation only the message is shown and the sheet is not touched
            ' here.
            Msg("예약환자가 없습니다.")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Finds patients whose wj_fymd is on or after Symd and whose wj_lymd is on or before Eymd,
    ''' optionally by wj_jinchal, excluding wj_etc5 = '1', in chart order.
    ''' </summary>
    Public Sub NewSeek(Jinchal As String, Symd As String, Eymd As String, SV As SheetView, pBar As ProgressBar)
        Dim SqlText As String
        Dim dT As DataTable
        Dim Nowymd As String = DateTime.Now.ToString("yyyyMMdd")

        ' The tel column follows the same rule as bohojatel in YeyakSearch. SpreadDataInput reads
        ' tel, wj_chart, wj_suname, wj_hptel, wj_tel, wj_birthday and wj_sex by name, so every
        ' query passed to it must return those columns.
        SqlText =
          String.Format(" SELECT wj_chart, wj_suname, wj_hptel, wj_tel, wj_birthday, wj_sex, {0}, wj_enctype,
             (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel 
              FROM wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1' 
              WHERE wj_fymd >= '{1}' AND wj_lymd <= '{2}' ", Decryptsql("wj_jumin", "wj_jumin"), EscapeSql(Symd), EscapeSql(Eymd))

        If Trim(Jinchal) <> "00" Then
            SqlText &=
                String.Format(" AND wj_jinchal = '{0}' ", EscapeSql(Jinchal))
        End If

        SqlText &=
            " AND wj_etc5 <> '1' ORDER BY wj_chart "

        dT = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If dT.Rows.Count <> 0 Then
            '프로그레스 바 설정
            pBar.Maximum = 100
            pBar.Value = 0
            Dim i As Integer
            Dim MySuJumin As String

            With SV
                .RowCount = 0
                .RowCount = dT.Rows.Count

                For Each dR As DataRow In dT.Rows
                    Dim KakaoBizModel As New KakaoBizModel

                    MySuJumin = DecryptValue(Trim("" & dR("wj_jumin")), Trim("" & dR("wj_enctype")))

                    If BaseListR.개인정보동의.서면수취 OrElse Not UCase(WSREC.Setup137) = "Y" OrElse PersonInformationCheck(MySuJumin) Then
                        ' SpreadDataInput writes at row i and returns True only when it did, so i
                        ' is always the next free row.
                        If SpreadDataInput(KakaoBizModel, dR, SV, i) Then
                            i += 1
                        End If

                        If .RowCount > 0 Then
                            pBar.Value = (i / .RowCount) * 100
                        End If
                    End If
                Next
                .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            End With
        Else
            Msg(" 조건에 맞는 환자가 없습니다. ")
            Exit Sub
        End If
    End Sub

    Public Sub TodaySeek(Saup As String, Weibgu As String, NowYmd As String, Jinchal As String, SV As SheetView, pBar As ProgressBar)
        ' The jr table is looked up in WSREC.MisDir plus Saup when GetHanbangBySaup(Saup) is True,
        ' otherwise in WSREC.JinryoDir plus Saup.
        Dim Dir As String = If(GetHanbangBySaup(Saup), WSREC.MisDir & Saup, WSREC.JinryoDir & Saup)

        ' The jr table name takes the month from the clock, not from NowYmd, so jr_ymd = NowYmd
        ' can match only when NowYmd falls in the present month; on any day of March 2024 the
        ' table is jr202403. DISTINCT collapses identical rows from several jr entries of one
        ' patient.
        Dim SqlText As String =
           String.Format(" SELECT Distinct wj_chart, wj_suname, wj_email, wj_hptel, wj_tel, wj_birthday, wj_sex, 
                 {0}, wj_enctype, 
             (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel 
              FROM wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1', {1}.jr{2}
              WHERE wj_chart = jr_chart And wj_etc5 <> '1' AND jr_ymd = '{3}' AND jr_saup = '{4}' ", Decryptsql("wj_jumin", "wj_jumin"), Dir, Left(Format(DateTime.Now, "yyyyMMdd"), 6), EscapeSql(NowYmd), EscapeSql(Saup))

        ' Weibgu "0" and Jinchal "00" mean no filter on jr_weibgu or jr_jinchal.
        If Trim(Weibgu) <> "0" Then
            SqlText &=
                String.Format(" AND jr_weibgu = '{0}' ", EscapeSql(Weibgu))
        End If

        If Trim(Jinchal) <> "00" Then
            SqlText &=
               String.Format(" AND jr_jinchal = '{0}' ", EscapeSql(Jinchal))
        End If


        Dim dT As DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If dT.Rows.Count <> 0 Then
            '프로그레스 바 설정
            pBar.Maximum = 100
            pBar.Value = 0

            Dim MySuJumin As String


            Dim i As Integer


            With SV
                .RowCount = 0
                .RowCount = dT.Rows.Count


                For Each dR As DataRow In dT.Rows
                    Dim KakaoBizModel As New KakaoBizModel

                    MySuJumin = DecryptValue(Trim("" & dR("wj_jumin")), Trim("" & dR("wj_enctype")))
                    If BaseListR.개인정보동의.서면수취 OrElse Not UCase(WSREC.Setup137) = "Y" OrElse PersonInformationCheck(MySuJumin) Then
                        If SpreadDataInput(KakaoBizModel, dR, SV, i) Then
                            i += 1
                        End If
                        If .RowCount > 0 Then
                            pBar.Value = (i / .RowCount) * 100
                        End If
                    End If
                Next
                .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            End With
        Else
            Msg(" 조건에 맞는 환자가 없습니다. ")
            Exit Sub
        End If
    End Sub

#End Region

#Region "내."


    ''' <summary>
    ''' Walks the months from Symd to Eymd, querying each month's jy table in the JinryoDir database
    ''' for Saup, and for each chart found reads its wj row and writes it through SpreadDataInput.
    ''' Rows accumulate across months: the row count grows by each month's result and j keeps
    ''' running, so later months append below earlier ones.
    ''' </summary>
    Private Sub SusulLabSeek(Gubun As String, Weibgu As String, Saup As String, Jinchal As String, Symd As String, Eymd As String, sChart As String, eChart As String, Jogun As String, ByVal SV As SheetView, ByVal pBar As ProgressBar)
        Dim j As Integer
        SV.RowCount = 0
        Dim i As Integer

        ' Symd and Eymd must start with yyyyMM digits; the loop variable runs over those integers,
        ' for example 202311 up to 202402.
        Dim sgy As Integer = Left(Symd, 6)
        Dim egy As Integer = Left(Eymd, 6)

        For i = sgy To egy
            ' Stepping past December jumps to January of the next year: 202313 becomes 202401, so
            ' the loop visits 202311, 202312, 202401 and 202402. Mid on the integer compares its
            ' month digits as text.
            If Mid(i, 5) > "12" Then i = CStr(CInt(Left(i, 4)) + 1) & "01"
            ' Format(i, "0000-00") gives text such as "2024-01"; a month failing IsDate shows the
            ' message and ends the whole search through the Else branch.
            If IsDate(Format(i, "0000-00")) Then
                Dim TableName As String = "jy" & i
                ' A month with no jy table is skipped without a message.
                If TableExist(myCon, "jinryo", WSREC.JinryoDir & Saup, TableName, False) Then
                    Dim SqlText As String =
                        String.Format(" SELECT jy_ymd, jy_chart, jy_jinchal, jy_yscode FROM {0} 
                 WHERE jy_hcode = '{1}'
                 AND jy_saup = '{2}'
                 AND jy_ymd >= '{3}' AND jy_ymd <= '{4}'
                 AND jy_chart >= '{5}' AND jy_chart <= '{6}' ",
                    TableName, EscapeSql(Gubun), EscapeSql(Saup), EscapeSql(Symd), EscapeSql(Eymd), EscapeSql(sChart), EscapeSql(eChart))

                    ' Weibgu, Jinchal and Jogun each filter only when their Val is non-zero, so
                    ' "0", "00" or an empty value mean all.
                    If Val(Weibgu) <> 0 Then
                        SqlText &=
                                String.Format(" AND jy_weibgu = '{0}' ", EscapeSql(Weibgu))
                    End If
                    If Val(Jinchal) <> 0 Then
                        SqlText &=
                                String.Format(" AND jy_jinchal = '{0}' ", EscapeSql(Jinchal))
                    End If
                    If Val(Jogun) <> 0 Then
                        SqlText &=
                                String.Format(" AND jy_yscode = '{0}' ", EscapeSql(Jogun))
                    End If

                    ' GROUP BY jy_chart returns one row per chart within the month; the same chart
                    ' found in another month is kept off the sheet only by NumDuplicateBool.
                    SqlText &=
                    " GROUP BY jy_chart ORDER BY jy_ymd, jy_chart  "

                    Dim jdT As DataTable = My_SELECT(myCon, SqlText, WSREC.JinryoDir & Saup)

                    If jdT.Rows.Count <> 0 Then
                        '프로그레스 바 설정
                        pBar.Maximum = 100
                        pBar.Value = 0

                        With SV
                            ' Adds this month's count to the rows already present instead of
                            ' resetting, so the running j stays a valid index.
                            .RowCount += jdT.Rows.Count
                            For Each jdR As DataRow In jdT.Rows
                                Dim KakaoBizModel As New KakaoBizModel
                                KakaoBizModel.Chart = jdR("jy_chart")


                                ' This per-chart wj query requires a non-empty wj_hptel, so a
                                ' chart whose only number is in wj_tel is not listed here, unlike
                                ' in the other searches.
                                SqlText =
                                    String.Format(" SELECT Distinct wj_chart, wj_suname, wj_email, wj_hptel, wj_tel, wj_birthday, wj_sex, 
                       {0}, wj_enctype,
                       (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel 
                       FROM wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1' 
                       WHERE wj_chart = '{1}' AND wj_etc5 <> '1' 
                       AND ifnull(wj_hptel,'') <> '' ", Decryptsql("wj_jumin", "wj_jumin"), EscapeSql(KakaoBizModel.Chart))

                                Dim wjdT As DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)

                                ' The gate is written negated here: when the flag is off, Setup137
                                ' is "Y" and PersonInformationCheck fails, Agreed turns False, the
                                ' chart is left unwritten and the progress update is skipped.
                                Dim Agreed As Boolean = True
                                For Each wjdR As DataRow In wjdT.Rows
                                    Dim MySuJumin As String = DecryptValue(Trim("" & wjdR("wj_jumin")), Trim("" & wjdR("wj_enctype")))
                                    If Not BaseListR.개인정보동의.서면수취 AndAlso UCase(WSREC.Setup137) = "Y" AndAlso Not PersonInformationCheck(MySuJumin) Then
                                        Agreed = False
                                        Exit For
                                    End If

                                    If SpreadDataInput(KakaoBizModel, wjdR, SV, j) Then
                                        j += 1
                                    End If
                                Next
                                If Not Agreed Then Continue For

                                If .RowCount > 0 Then
                                    pBar.Value = (j / .RowCount) * 100
                                End If
                            Next

                            ' Trimming after each month removes that month's unused rows before
                            ' the next month adds its count.
                            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                        End With
                    End If
                End If
            Else
                Msg(" 조건에 맞는 환자가 없습니다. ")
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Lists patients with an irinfo row whose Chart matches wj_chart and whose jDate equals Ymd,
    ''' excluding wj_etc5 = '1'; SearchPatient passes NowYmd as Ymd.
    ''' </summary>
    Private Sub YebangSeek(Ymd As String, JupJong As String, ByVal SV As SheetView, ByVal pBar As ProgressBar)
        Dim SqlText As String =
                String.Format(" SELECT Chart, wj_chart, wj_suname, wj_hptel, wj_tel, wj_birthday, wj_sex, 
            {0}, wj_enctype,
            (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel
            FROM wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1', irinfo
            WHERE wj_chart = Chart AND jDate = '{1}' AND wj_etc5 <> '1' ", Decryptsql("wj_jumin", "wj_jumin"), EscapeSql(Ymd))
        Dim j As Integer
        Dim dT As DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If dT.Rows.Count <> 0 Then
            '프로그레스 바 설정
            pBar.Maximum = 100
            pBar.Value = 0

            With SV
                .RowCount = 0
                .RowCount = dT.Rows.Count

                For Each dR As DataRow In dT.Rows
                    Dim MySuJumin As String = DecryptValue(Trim("" & dR("wj_jumin")), Trim("" & dR("wj_enctype")))
                    If BaseListR.개인정보동의.서면수취 OrElse Not UCase(WSREC.Setup137) = "Y" OrElse PersonInformationCheck(MySuJumin) Then
                        Dim KakaoBizModel As New KakaoBizModel
                        ' SpreadDataInput sets Chart again from wj_chart, which equals Chart
                        ' through the join.
                        KakaoBizModel.Chart = Trim("" & dR("Chart"))
                        If SpreadDataInput(KakaoBizModel, dR, SV, j) Then
                            j += 1
                        End If
                        If .RowCount > 0 Then
                            pBar.Value = (j / .RowCount) * 100
                        End If
                    End If
                Next

                .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            End With
        Else
            Msg(" 조건에 맞는 환자가 없습니다. ")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Lists patients with it rows for Saup whose matching ich row, same chart and it_ibymd =
    ''' ch_ibymd, falls in the period; all three tables are qualified with WSREC.DBDir.
    ''' </summary>
    Private Sub JaewonSeek(Saup As String, Jinchal As String, Symd As String, Eymd As String, SV As SheetView, pBar As ProgressBar)
        Dim SqlText As String =
                String.Format(" SELECT DISTINCT it_chart AS chart, wj_chart, wj_suname, wj_email, wj_hptel, wj_tel, wj_birthday, wj_sex, 
            {0}, wj_enctype, 
            (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel 
            FROM {1}.it, {2}.wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1', {3}.ich 
            WHERE it_chart = wj_chart AND wj_etc5 <> '1'
            AND it_chart= ch_chart
            AND it_ibymd= ch_ibymd
            AND it_saup = '{4}' ", Decryptsql("wj_jumin", "wj_jumin"), WSREC.DBDir, WSREC.DBDir, WSREC.DBDir, EscapeSql(Saup))

        If Trim(Jinchal) <> "00" Then
            SqlText &=
                String.Format(" AND it_jinchal = '{0}' ", EscapeSql(Jinchal))
        End If

        ' ch_gubun '0' needs only ch_startymd on or before Eymd; '1' and '2' need an overlap,
        ' start on or before Eymd and end on or after Symd. For 20240101 to 20240131 a row from
        ' 20231220 to 20240105 matches and one ending 20231231 does not; other ch_gubun values
        ' never match.
        SqlText &=
            String.Format(" AND ( ( ch_gubun = '0' AND ch_startymd <= '{0}' )  
              OR ( ch_gubun = '1' AND ch_startymd <= '{1}' AND ch_endymd >= '{2}' )
              OR ( ch_gubun = '2' AND ch_startymd <= '{3}' AND ch_endymd >= '{4}' )) 
              ORDER BY chart ASC ", EscapeSql(Eymd), EscapeSql(Eymd), EscapeSql(Symd), EscapeSql(Eymd), EscapeSql(Symd))
        Dim j As Integer

        Dim dT As DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If dT.Rows.Count <> 0 Then
            '프로그레스 바 설정
            pBar.Maximum = 100
            pBar.Value = 0

            With SV
                .RowCount = 0
                .RowCount = dT.Rows.Count

                For Each dR As DataRow In dT.Rows
                    Dim KakaoBizModel As New KakaoBizModel

                    Dim MySuJumin As String = DecryptValue(Trim("" & dR("wj_jumin")), Trim("" & dR("wj_enctype")))
                    If BaseListR.개인정보동의.서면수취 OrElse Not UCase(WSREC.Setup137) = "Y" OrElse PersonInformationCheck(MySuJumin) Then
                        If SpreadDataInput(KakaoBizModel, dR, SV, j) Then
                            j += 1
                        End If

                        If .RowCount > 0 Then
                            pBar.Value = (j / .RowCount) * 100
                        End If
                    End If
                Next

                .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            End With
        Else
            Msg(" 조건에 맞는 환자가 없습니다. ")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Lists patients with it rows for Saup whose it_teymd lies between Symd and Eymd by text
    ''' comparison; DISTINCT collapses identical rows from several it entries of one patient.
    ''' </summary>
    Private Sub TewonSeek(Saup As String, Jinchal As String, Symd As String, Eymd As String, ByVal SV As SheetView, ByVal pBar As ProgressBar)
        Dim SqlText As String =
                String.Format(" SELECT DISTINCT it_chart AS chart, wj_chart, wj_suname, wj_email, wj_hptel, wj_tel, wj_birthday, wj_sex, 
            {0}, wj_enctype, 
            (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel 
            FROM it, {1}.wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1' 
            WHERE it_chart = wj_chart AND wj_etc5 <> '1'
            AND it_saup = '{2}' ", Decryptsql("wj_jumin", "wj_jumin"), WSREC.DBDir, EscapeSql(Saup))

        If Trim(Jinchal) <> "00" Then
            SqlText &=
                String.Format(" AND it_jinchal = '{0}' ", EscapeSql(Jinchal))
        End If

        SqlText &=
            String.Format(" AND it_teymd >= '{0}' 
              AND it_teymd <= '{1}' 
              ORDER BY chart ASC ", EscapeSql(Symd), EscapeSql(Eymd))
        Dim j As Integer
        Dim dT As DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If dT.Rows.Count <> 0 Then
            '프로그레스 바 설정
            pBar.Maximum = 100
            pBar.Value = 0

            With SV
                .RowCount = 0
                .RowCount = dT.Rows.Count

                For Each dR As DataRow In dT.Rows
                    Dim KakaoBizModel As New KakaoBizModel
                    Dim MySuJumin As String = DecryptValue(Trim("" & dR("wj_jumin")), Trim("" & dR("wj_enctype")))


                    If BaseListR.개인정보동의.서면수취 OrElse Not UCase(WSREC.Setup137) = "Y" OrElse PersonInformationCheck(MySuJumin) Then
                        If SpreadDataInput(KakaoBizModel, dR, SV, j) Then
                            j += 1
                        End If
                        If .RowCount > 0 Then
                            pBar.Value = (j / .RowCount) * 100
                        End If
                    End If
                Next

                .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            End With
        Else
            Msg(" 조건에 맞는 환자가 없습니다. ")
            Exit Sub
        End If
    End Sub

    Private Sub ChartSeek(Jinchal As String, sChart As String, eChart As String, ByVal SV As SheetView, ByVal pBar As ProgressBar)
        ' Here tel is bo_tel only when a bohojalist row with bo_sms = '1' exists and '0'
        ' otherwise; SpreadDataInput treats "0" like empty and falls back to wj_hptel, which gives
        ' the same choice as the other searches.
        Dim SqlText As String = String.Format(" SELECT wj_chart, wj_suname, wj_email, wj_tel, wj_hptel, wj_birthday, wj_sex, 
             {0}, wj_enctype, 
             (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else '0' end) as tel
             FROM wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1' 
             WHERE wj_chart >= '{1}'
             AND wj_chart <= '{2}'
             AND wj_etc5 <> '1' ", Decryptsql("wj_jumin", "wj_jumin"), EscapeSql(sChart), EscapeSql(eChart))

        If Trim(Jinchal) <> "00" Then
            SqlText &=
                String.Format(" AND wj_jinchal = '{0}' ", EscapeSql(Jinchal))
        End If
        Dim i As Integer
        Dim dT As DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If dT.Rows.Count <> 0 Then
            '프로그레스 바 설정
            pBar.Maximum = 100
            pBar.Value = 0

            With SV
                .RowCount = 0
                .RowCount = dT.Rows.Count

                For Each dR As DataRow In dT.Rows
                    Dim KakaoBizModel As New KakaoBizModel
                    Dim MySuJumin As String = DecryptValue(Trim("" & dR("wj_jumin")), Trim("" & dR("wj_enctype")))

                    If BaseListR.개인정보동의.서면수취 OrElse Not UCase(WSREC.Setup137) = "Y" OrElse PersonInformationCheck(MySuJumin) Then
                        If SpreadDataInput(KakaoBizModel, dR, SV, i) Then
                            i += 1
                        End If
                        If .RowCount > 0 Then
                            pBar.Value = (i / .RowCount) * 100
                        End If
                    End If
                Next

                .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            End With
        Else
            Msg(" 조건에 맞는 환자가 없습니다. ")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Walks month by month from sYmd to eYmd, fetching rows through WjRepository, ItRepository or
    ''' JrRepository according to Weibgu, and appends gated rows through SpreadDataInput with a
    ''' running row j.
    ''' </summary>
    Private Sub WjAgeSeek(Saup As String, Weibgu As String, Jinchal As String, sBirth As String, eBirth As String, sYmd As String, eYmd As String, SexKind As SearchKindOfSex, SV As SheetView, pBar As ProgressBar)
        Dim dT As DataTable
        Dim j As Integer
        Dim Nowymd As String = DateTime.Now.ToString("yyyyMMdd")
        Dim HanbangYn As Boolean = GetHanbangBySaup(Saup)

        '조건에 맞는 환자가 있으면
        '체크된 사업장으로 생성된 테이블 순회를 하면서 해당 환자가 있으면 출력

        Dim ymd As String = sYmd
        SV.RowCount = 0
        pBar.Maximum = 100
        pBar.Value = 0

        Dim MySuJumin As String

        ' Months compare as yyyyMM text; the loop ends once ymd passes eYmd's month.
        While Left(ymd, 6) <= Left(eYmd, 6)
            Dim yCount As Integer = Left(ymd, 4)
            Dim mCount As Integer = Mid(ymd, 5, 2)
            Dim sDd, eDd As String
            ' The day range is the start day in the first month, the end day in the last and 01 to
            ' 31 between: sYmd 20240115 to eYmd 20240310 gives Jan 15–31, Feb 01–31 and Mar 01–10.
            ' Only JrRepository receives sDd and eDd.
            If Left(ymd, 6) = Left(sYmd, 6) Then
                '첫번째 루프
                '날짜가 넘어오면
                sDd = Mid(sYmd, 7, 2)
                If Left(ymd, 6) = Left(eYmd, 6) Then
                    '날짜가 같을 경우 discont
                    eDd = Mid(eYmd, 7, 2)
                Else
                    '다음달로 넘어야 함
                    eDd = "31"
                End If
            ElseIf Left(ymd, 6) = Left(eYmd, 6) Then
                '마지막 달과 같으면 루프의 끝이다.
                sDd = "01"
                eDd = Mid(eYmd, 7, 2)
            Else
                sDd = "01"
                eDd = "31"
            End If

            ' Only case "2" depends on the month; cases "0" and "1" repeat the same call each
            ' month with the full range, and NumDuplicateBool keeps repeated name-number pairs off
            ' the sheet.
            Select Case Weibgu
                Case "0"
                    dT = WjRepository.GetWjAllTable(Jinchal, SexKind, sBirth, eBirth)
                Case "1"
                    dT = ItRepository.GetItTable(Saup, sYmd, eYmd, Jinchal, SexKind, sBirth, eBirth)
                Case "2"
                    Dim Dir As String = If(HanbangYn, WSREC.MisDir, WSREC.JinryoDir) & Saup
                    Dim TableName As String = "jr" & Left(ymd, 6)
                    ' A missing jr table for any month in the range shows a message and ends the
                    ' search at once, before the final trim.
                    If Not TableExists(Dir, TableName) Then
                        Msg("진료 기록이 없습니다..!!")
                        Exit Sub
                    End If

                    dT = JrRepository.GetJinyoTable(Dir, TableName, Saup, ymd, sDd, eDd, Weibgu, Jinchal, SexKind, sBirth, eBirth)
            End Select

            If dT.Rows.Count <> 0 Then
                With SV
                    .RowCount += dT.Rows.Count

                    For Each dR As DataRow In dT.Rows
                        Dim KakaoBizModel As New KakaoBizModel
                        MySuJumin = DecryptValue(Trim("" & dR("wj_jumin")), Trim("" & dR("wj_enctype")))
                        If BaseListR.개인정보동의.서면수취 OrElse Not UCase(WSREC.Setup137) = "Y" OrElse PersonInformationCheck(MySuJumin) Then
                            If SpreadDataInput(KakaoBizModel, dR, SV, j) Then
                                j += 1
                            End If
                        End If
                    Next
                End With
            End If
            mCount += 1
            If mCount > 12 Then
                yCount += 1
                mCount = 1
            End If
            ' The next month always starts on day 01, so December 2024 steps to 20250101.
            ymd = Format(yCount, "0000") & Format(mCount, "00") & "01"

            ' Here progress updates only once the sheet has more than one row.
            If SV.RowCount > 1 Then
                pBar.Value = (j / SV.RowCount) * 100
            End If
        End While
        SV.RowCount = SV.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
    End Sub

    ''' <summary>
    ''' Walks the same months and day ranges as WjAgeSeek over the jr tables, filtering by wj_post
    ''' range and appending gated rows through SpreadDataInput.
    ''' </summary>
    Private Sub JiyeokSeek(JYgubun As String, Saup As String, Weibgu As String, Jinchal As String, Symd As String, Eymd As String, sPost As String, ePost As String, SV As SheetView, pBar As ProgressBar)
        Dim SqlText As String
        Dim dT As DataTable
        Dim j As Integer

        Dim Dir As String = If(GetHanbangBySaup(Saup), WSREC.MisDir & Saup, WSREC.JinryoDir & Saup)


        ' codelist in the test database is dropped when present so the CREATE doesn't fail on an
        ' existing table; it is recreated empty on each search.
        If TableExist(myCon, "", "test", "codelist", False) Then
            SqlText =
                " DROP TABLE codelist "
            My_EXECUTE(myCon, SqlText, "test")
        End If

        SqlText =
            " CREATE TABLE codelist (
             cl_chart CHAR(8) NOT NULL, 
             cl_suname VARCHAR(20) NOT NULL,
             cl_email CHAR(30) NOT NULL,
             cl_hpphone VARCHAR(16) NOT NULL,
             PRIMARY KEY( cl_chart ));"
        My_EXECUTE(myCon, SqlText, "test")

        Dim ymd As String = Symd
        SV.RowCount = 0
        pBar.Maximum = 100
        pBar.Value = 0


        Dim MySuJumin As String

        While Left(ymd, 6) <= Left(Eymd, 6)
            Dim yCount As Integer = Left(ymd, 4)
            Dim mCount As Integer = Mid(ymd, 5, 2)

            Dim sDD As String
            Dim eDD As String
            If Left(ymd, 6) = Left(Symd, 6) Then
                '첫번째 루프
                '날짜가 넘어오면
                sDD = Mid(Symd, 7, 2)
                If Left(ymd, 6) = Left(Eymd, 6) Then
                    '날짜가 같을 경우 discont
                    eDD = Mid(Eymd, 7, 2)
                Else
                    '다음달로 넘어야 함
                    eDD = "31"
                End If
            ElseIf Left(ymd, 6) = Left(Eymd, 6) Then
                '마지막 달과 같으면 루프의 끝이다.
                sDD = "01"
                eDD = Mid(Eymd, 7, 2)
            Else
                sDD = "01"
                eDD = "31"
            End If


            Dim jrTable As String = "jr" & Left(ymd, 6)
            ' The jr table name carries no database prefix, while wj and bohojalist are qualified
            ' with WSREC.DBDir; the query runs with Dir as My_SELECT's database argument. A
            ' non-empty wj_hptel is required.
            SqlText =
                String.Format(" SELECT DISTINCT jr_chart AS chart, wj_chart, wj_suname, wj_email, wj_hptel, wj_tel, wj_birthday, wj_sex, 
              {0}, wj_enctype,
              (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel
              FROM {1}, {2}.wj
              LEFT JOIN {3}.bohojalist ON wj_chart = bo_chart AND bo_sms = '1'
              WHERE jr_chart = wj_chart
              AND wj_etc5 <> '1'
              AND jr_saup = '{4}'
              AND ifnull(wj_hptel, '') <> '' ", Decryptsql("wj_jumin", "wj_jumin"),
          jrTable,
          WSREC.DBDir, WSREC.DBDir, EscapeSql(Saup))

            If Trim(Weibgu) <> "0" Then
                SqlText &=
                    String.Format(" AND jr_weibgu = '{0}' ", EscapeSql(Weibgu))
            End If

            If Trim(Jinchal) <> "00" Then
                SqlText &=
                    String.Format(" AND jr_jinchal = '{0}' ", EscapeSql(Jinchal))
            End If

            ' sDD and eDD filter jr_dd, the day within the month table.
            SqlText &=
                String.Format(" AND jr_dd >= '{0}'
                AND jr_dd <= '{1}' ", EscapeSql(sDD), EscapeSql(eDD))
            ' JYgubun "1" compares the first three characters of wj_post with the range, any other
            ' value the whole code; range "100" to "199" with "1" matches wj_post "15432".
            If Trim(JYgubun) = "1" Then
                SqlText &=
                String.Format(" AND LEFT(wj_post, 3) >= '{0}'
                  AND LEFT(wj_post, 3) <= '{1}' ", EscapeSql(sPost), EscapeSql(ePost))
            Else
                SqlText &=
                String.Format(" AND wj_post >= '{0}'
                  AND wj_post <= '{1}' ", EscapeSql(sPost), EscapeSql(ePost))
            End If

            dT = My_SELECT(myCon, SqlText, Dir)
            If dT.Rows.Count <> 0 Then
                With SV
                    .RowCount += dT.Rows.Count

                    For Each dR As DataRow In dT.Rows
                        Dim KakaoBizModel As New KakaoBizModel
                        MySuJumin = DecryptValue(Trim("" & dR("wj_jumin")), Trim("" & dR("wj_enctype")))
                        If BaseListR.개인정보동의.서면수취 OrElse Not UCase(WSREC.Setup137) = "Y" OrElse PersonInformationCheck(MySuJumin) Then
                            If SpreadDataInput(KakaoBizModel, dR, SV, j) Then
                                j += 1
                            End If
                        End If
                    Next
                End With
            End If

            mCount += 1
            If mCount > 12 Then
                yCount += 1
                mCount = 1
            End If

            ymd = Format(yCount, "0000") & Format(mCount, "00") & "01"

            If SV.RowCount > 0 Then
                pBar.Value = (j / SV.RowCount) * 100
            End If
        End While

        SV.RowCount = SV.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
    End Sub

    ''' <summary>
    ''' Builds one SQL statement spanning each month's jr table from Symd to Eymd, runs it once and
    ''' writes gated rows. Only jr rows with jr_weibgu = '2' and jr_ymd within Symd–Eymd count,
    ''' grouped to one row per wj_chart.
    ''' </summary>
    Private Sub GiganWeSeek(Saup As String, Jinchal As String, Symd As String, Eymd As String, ByVal SV As SheetView, ByVal pBar As ProgressBar)
        Dim SqlText As String
        Dim dT As DataTable
        Dim i As Integer
        Dim j As Integer
        Dim MySuJumin As String
        Dim Nowymd As String = DateTime.Now.ToString("yyyyMMdd")

        Dim formatstring As String = "yyyyMMdd"
        ' Symd and Eymd must be exact yyyyMMdd; Date.ParseExact throws a FormatException
        ' otherwise.
        Dim SelectDate As Date = Date.ParseExact(Symd, formatstring, CultureInfo.InvariantCulture)
        Dim EndDate As Date = Date.ParseExact(Eymd, formatstring, CultureInfo.InvariantCulture)
        ' Amount counts month boundaries crossed, so 20240115 to 20240320 gives 2 and the loop
        ' covers three monthly tables.
        Dim Amount As Integer = DateDiff(DateInterval.Month, SelectDate, EndDate)

        Dim ymdEach As Date = SelectDate
        Dim Dir As String = If(GetHanbangBySaup(Saup), WSREC.MisDir & Saup, WSREC.JinryoDir & Saup)

        For i = 0 To Amount
            ' A single month builds a plain grouped query. With several months, i = 0 opens an
            ' outer SELECT over a derived table and ends with UNION, middle months add a subquery
            ' and UNION, and the last closes the derived table as Combined, then groups and orders
            ' it; Amount 2 puts jr202401, jr202402 and jr202403 inside one FROM (...).
            If i = 0 And i = Amount Then
                SqlText =
                    String.Format(" SELECT wj_chart, wj_suname, wj_birthday, wj_sex, wj_hptel, wj_tel, jr_ymd, (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel,
               {0}, wj_enctype
               FROM wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1', {1}.jr{2} 
               WHERE wj_chart = jr_chart AND wj_etc5 <> '1' AND jr_saup = '{3}' AND (jr_ymd >= '{4}' AND jr_ymd <= '{5}') AND jr_weibgu = '2' GROUP BY wj_chart ORDER BY jr_ymd ", Decryptsql("wj_jumin", "wj_jumin"), Dir, ymdEach.ToString("yyyyMM"), EscapeSql(Saup), EscapeSql(Symd), EscapeSql(Eymd))
            ElseIf i = 0 And Not i = Amount Then
                ' The inner selects return raw wj_jumin; Decryptsql is applied once in the outer
                ' select.
                SqlText &=
                    String.Format(" SELECT wj_chart, wj_suname, wj_birthday, wj_sex, wj_hptel, wj_tel, jr_ymd,
               (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel,
               {0}, wj_enctype FROM (
               SELECT wj_chart, wj_suname, wj_birthday, wj_sex, wj_hptel, wj_tel, jr_ymd, bo_chart, bo_sms, bo_tel, (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel,
               wj_jumin, wj_enctype
               FROM wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1', {1}.jr{2} 
               WHERE wj_chart = jr_chart AND wj_etc5 <> '1' AND jr_saup = '{3}' AND (jr_ymd >= '{4}' AND jr_ymd <= '{5}') AND jr_weibgu = '2' GROUP BY wj_chart 
               UNION ", Decryptsql("wj_jumin", "wj_jumin"), Dir, ymdEach.ToString("yyyyMM"), EscapeSql(Saup), EscapeSql(Symd), EscapeSql(Eymd))
            ElseIf Not i = Amount Then
                SqlText &=
                    String.Format("
               SELECT wj_chart, wj_suname, wj_birthday, wj_sex, wj_hptel, wj_tel, jr_ymd, bo_chart, bo_sms, bo_tel, (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel,
               wj_jumin, wj_enctype
               FROM wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1', {0}.jr{1} 
               WHERE wj_chart = jr_chart AND wj_etc5 <> '1' AND jr_saup = '{2}' AND (jr_ymd >= '{3}' AND jr_ymd <= '{4}') AND jr_weibgu = '2' GROUP BY wj_chart 
               UNION ", Dir, ymdEach.ToString("yyyyMM"), EscapeSql(Saup), EscapeSql(Symd), EscapeSql(Eymd))
            ElseIf i > 0 And i = Amount Then
                SqlText &=
                    String.Format(" SELECT wj_chart, wj_suname, wj_birthday, wj_sex, wj_hptel, wj_tel, jr_ymd, bo_chart, bo_sms, bo_tel, (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel,
               wj_jumin, wj_enctype
               FROM wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1', {0}.jr{1} 
               WHERE wj_chart = jr_chart AND wj_etc5 <> '1' AND jr_saup = '{2}' AND (jr_ymd >= '{3}' AND jr_ymd <= '{4}') AND jr_weibgu = '2' GROUP BY wj_chart) 
               AS Combined GROUP BY wj_chart ORDER BY jr_ymd ", Dir, ymdEach.ToString("yyyyMM"), EscapeSql(Saup), EscapeSql(Symd), EscapeSql(Eymd))
            End If
            ' Each month is counted from SelectDate, not from the previous value, so a start on
            ' the 31st still reaches each calendar month: 20240131 plus one month is 20240229,
            ' giving jr202402.
            ymdEach = SelectDate.AddMonths(i + 1)
        Next

        ' The statement runs once against WSREC.DBDir; each part names its jr table with the Dir
        ' prefix.
        dT = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If dT.Rows.Count <> 0 Then
            '프로그레스 바 설정
            pBar.Maximum = 100
            pBar.Value = 0

            With SV
                .RowCount = 0
                .RowCount = dT.Rows.Count

                For Each dR As DataRow In dT.Rows
                    Dim KakaoBizModel As New KakaoBizModel
                    MySuJumin = DecryptValue(Trim("" & dR("wj_jumin")), Trim("" & dR("wj_enctype")))
                    If BaseListR.개인정보동의.서면수취 OrElse Not UCase(WSREC.Setup137) = "Y" OrElse PersonInformationCheck(MySuJumin) Then
                        If SpreadDataInput(KakaoBizModel, dR, SV, j) Then
                            j += 1
                        End If
                        If .RowCount > 0 Then
                            pBar.Value = (j / .RowCount) * 100
                        End If
                    End If
                Next
            End With

            SV.RowCount = SV.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        Else
            Msg(" 조건에 맞는 환자가 없습니다. ")
            Exit Sub
        End If
    End Sub

#End Region

#Region "SpreadDataInput"


    ''' <summary>
    ''' Turns one query row into a sheet row at index Row and returns True only when it wrote one.
    ''' It fills Chart, SuName, Birth, Sex and HpPhone of _KakaoBizModel as it goes, overwriting
    ''' values the caller set, and returns False for no usable number, an invalid number or a
    ''' name-number pair already on the sheet.
    ''' </summary>
    Private Function SpreadDataInput(_KakaoBizModel As KakaoBizModel,
                                     dR As DataRow, SV As SheetView, Row As Integer) As Boolean
        Dim HpPhone1, HpPhone2, HpPhone3, Nowymd As String
        Dim NowDT As DateTime = DateTime.Now
        Nowymd = NowDT.ToString("yyyyMMdd")

        With SV
            With _KakaoBizModel
                .Chart = Trim(dR("wj_chart") & "")
                .SuName = dR("wj_suname")
                .Birth = dR("wj_birthday")
                .Sex = dR("wj_sex")

                ' tel wins unless it is empty or "0", then wj_hptel; only when that is empty is
                ' wj_tel tried, and it counts only with at least 10 digits and "1" as the second
                ' digit.
                If Trim("" & dR("tel")) <> "" And Trim("" & dR("tel")) <> "0" Then
                    .HpPhone = Trim("" & dR("tel"))
                Else
                    .HpPhone = Trim("" & dR("wj_hptel"))
                End If

                '핸드폰 번호가 없으면
                If .HpPhone = "" Then
                    If Trim(dR("wj_tel") & "") <> "" Then
                        .Htel = Replace(dR("wj_tel"), "-", "")
                        .Htel = RemoveNonNumericChar(.Htel)
                        If Len(.Htel) >= 10 And Mid(.Htel, 2, 1) = "1" Then
                            .HpPhone = .Htel
                        End If
                    End If
                End If

                '핸드폰 번호가 제대로 입력되어있는 경우 숫자만 분리해온다.
                If .HpPhone <> "" Then
                    .HpPhone = RemoveNonNumericChar(.HpPhone)

                    ' Ten digits split 3-3-4 and any other length 3-4-4, so "0161234567" gives
                    ' 016/123/4567. The prefix must be 010, 011 or 016 to 019 and each part
                    ' non-empty digits or the row is rejected; rebuilding from the parts drops
                    ' digits past the eleventh.
                    If Len(.HpPhone) = 10 Then
                        HpPhone1 = Left(.HpPhone, 3)
                        HpPhone2 = Mid(.HpPhone, 4, 3)
                        HpPhone3 = Mid(.HpPhone, 7, 4)
                    Else
                        HpPhone1 = Left(.HpPhone, 3)
                        HpPhone2 = Mid(.HpPhone, 4, 4)
                        HpPhone3 = Mid(.HpPhone, 8, 4)
                    End If

                    '핸드폰 번호 자리수 검사
                    If (Trim(HpPhone1) = "" Or Not IsNumeric(HpPhone1) Or
                            (Trim(HpPhone1) <> "010" And Trim(HpPhone1) <> "011" And Trim(HpPhone1) <> "016" And Trim(HpPhone1) <> "017" And Trim(HpPhone1) <> "018" And Trim(HpPhone1) <> "019")) Or
                       (Trim(HpPhone2) = "" Or Not IsNumeric(HpPhone2)) Or
                       (Trim(HpPhone3) = "" Or Not IsNumeric(HpPhone3)) Then
                        Return False
                    Else
                        .HpPhone = HpPhone1 & HpPhone2 & HpPhone3
                    End If

                    '전화번호 중복 확인
                    If Not NumDuplicateBool(SV, .SuName, .HpPhone) Then
                        ' A repeated name-number pair skips this block and returns False at the
                        ' end without writing.
                        CellX(SV, Row, "차트번호").Value = .Chart
                        CellX(SV, Row, "이름").Value = .SuName
                        CellX(SV, Row, "연락처").Value = .HpPhone

                        ' Rows that pass but are short are written tinted: "010123456" splits into
                        ' 010/1234/56, passes the checks and, at 9 digits, is coloured.
                        If Not IsNumeric(.HpPhone) Or Len(.HpPhone) < 10 Then
                            SV.Rows(Row).BackColor = Color.FromArgb(255, 150, 150)
                        End If

                        ' Age comes from AgeCalculate2 with today's yyyyMMdd and the stored
                        ' birthday.
                        CellX(SV, Row, "나이").Value = AgeCalculate2(Nowymd, .Birth)
                        CellX(SV, Row, "성별").Value = .Sex
                        SV.Rows(Row).Font = New Font("맑은고딕", 9, FontStyle.Regular)

                        Return True
                    End If
                End If
            End With
        End With

        Return False
    End Function

    ''' <summary>
    ''' Scans rows 0 through the last row holding data and returns True at the first row whose
    ''' trimmed 이름 and 연락처 both equal the given ones; the same number under a different name is not
    ''' a duplicate. Because it reads the sheet being filled, it also catches pairs written earlier
    ''' in the same search.
    ''' </summary>
    Public Function NumDuplicateBool(SV As SheetView, suName As String, HpPhone As String) As Boolean Implements IKakaoBiz.NumDuplicateBool
        Dim existingName As String = ""
        Dim existingHpPhone As String = ""

        With SV
            For i As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                With SV
                    existingName = CellX(SV, i, "이름").Value
                    existingHpPhone = CellX(SV, i, "연락처").Value
                End With

                If Trim(suName) = Trim(existingName) And Trim(existingHpPhone) = Trim(HpPhone) Then
                    Return True
                End If
            Next
        End With

        Return False
    End Function


#End Region

#Region "Common"

    Function PtSeek() As String Implements IKakaoBiz.PtSeek
        Dim Result As String
        ' The patient search is loaded at run time from pelnodexSeek.dll. Nothing is returned
        ' when PTSearch reports no data.
        With DllReflection("pelnodexSeek.dll", "clsSeek")
            If .PTSearch(WSREC, myCon, "", Result) = False Then
                Msg("자료가 없습니다!!")
                Return Nothing
            Else
                Return Result
            End If
        End With
    End Function

    ''' <summary>
    ''' Returns kbt_content for the code only while kbt_use is 'Y'; a stopped or unknown code
    ''' returns Nothing.
    ''' </summary>
    Public Function TemplateTxt(Gubun As String) As String Implements IKakaoBiz.TemplateTxt
        Dim SqlText As String = String.Format(" SELECT kbt_content FROM kakaobiztemplate WHERE kbt_code = '{0}' AND kbt_use = 'Y' ", EscapeSql(Gubun))
        Dim dT As DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If dT.Rows.Count <> 0 Then
            Return dT.Rows(0)("kbt_content")
        Else
            Return Nothing
        End If
    End Function


    ''' <summary>
    ''' Same lookup as TemplateTxt but returns kbt_title, and an empty string rather than Nothing
    ''' when no active row exists.
    ''' </summary>
    Public Function TemplateTitle(Gubun As String) As String Implements IKakaoBiz.TemplateTitle
        Dim SqlText As String = String.Format(" SELECT kbt_code, kbt_title FROM kakaobiztemplate WHERE kbt_code = '{0}' AND kbt_use = 'Y' ORDER BY kbt_code ", EscapeSql(Gubun))
        Dim dT As DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If dT.Rows.Count <> 0 Then
            Return dT.Rows(0)("kbt_title")
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Counts templates with kbt_use 'Y'; a COUNT without GROUP BY returns one row, and Nothing
    ''' returned as an Integer is 0.
    ''' </summary>
    Public Function TemplateNum() As Integer Implements IKakaoBiz.TemplateNum
        Dim SqlText As String = " SELECT count(kbt_code) as Num FROM kakaobiztemplate WHERE kbt_use = 'Y' "
        Dim dT As DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If dT.Rows.Count <> 0 Then
            Return Val(dT.Rows(0)("Num"))
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns active codes in code order, or Nothing rather than an empty list when none are
    ''' active, so callers must test for Nothing.
    ''' </summary>
    Public Function TempCode() As List(Of String) Implements IKakaoBiz.TempCode
        Dim Result As New List(Of String)
        Dim SqlText As String = " SELECT kbt_code FROM kakaobiztemplate WHERE kbt_use = 'Y' ORDER BY kbt_code "
        Dim dT As DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)
        Dim i As Integer = 0
        If dT.Rows.Count <> 0 Then
            For Each dR As DataRow In dT.Rows
                Result.Add(dR("kbt_code"))
                i += 1
            Next
            Return Result
        Else
            Return Nothing
        End If
    End Function

    Public Function NewTempCode() As String Implements IKakaoBiz.NewTempCode
        Dim CompoundCode As String
        ' Sorting by length first makes "00000_100" win over "00000_99", which would sort higher
        ' as plain text; the prefix is always rebuilt as 00000_.
        Dim SqlText As String = " SELECT kbt_code FROM kakaobiztemplate ORDER BY LENGTH(kbt_code) DESC, kbt_code DESC LIMIT 1"
        Dim dT As DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If dT.Rows.Count <> 0 Then
            ' The next code is the number after the underscore of the highest code plus one,
            ' for example 00000_07 → 00000_08 and 00000_99 → 00000_100. Stopped templates
            ' (kbt_use 'N') are counted too, so a returned code is not already stored.
            Dim LastCode As String = dT.Rows(0)("kbt_code").ToString()
            Dim TempCode As String = Format(Val(Mid(LastCode, InStr(LastCode, "_") + 1)) + 1, "00")
            CompoundCode = "00000_" & TempCode
        Else
            CompoundCode = "00000_01"
        End If

        Return CompoundCode
    End Function

    ''' <summary>
    ''' Loads every column of the template with the given code whatever its kbt_use; UseStop is True
    ''' exactly when kbt_use is "N". An unknown code returns a new, unfilled model.
    ''' </summary>
    Public Function TempData(Code As String) As KakaoBizTempManagerModel Implements IKakaoBiz.TempData
        Dim TempModel As New KakaoBizTempManagerModel
        Dim SqlText As String = String.Format(" SELECT * FROM kakaobiztemplate WHERE kbt_code = '{0}' ", EscapeSql(Code))
        Dim dT As DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If dT.Rows.Count <> 0 Then
            For Each dR As DataRow In dT.Rows
                With TempModel
                    .Code = Code
                    .Title = dR("kbt_title")
                    .Yuhyung = dR("kbt_yuhyung")
                    .Content = dR("kbt_content")
                    .AddContent = dR("kbt_addcontent")
                    .ADmsg = dR("kbt_admsg")
                    .Link1Title = dR("kbt_link1name")
                    .Link1Path = dR("kbt_link1path")
                    .Link1Type = dR("kbt_link1type")
                    .Link2Title = dR("kbt_link2name")
                    .Link2Path = dR("kbt_link2path")
                    .Link2Type = dR("kbt_link2type")
                    .Link3Title = dR("kbt_link3name")
                    .Link3Path = dR("kbt_link3path")
                    .Link3Type = dR("kbt_link3type")
                    .Link4Title = dR("kbt_link4name")
                    .Link4Path = dR("kbt_link4path")
                    .Link4Type = dR("kbt_link4type")
                    .Link5Title = dR("kbt_link5name")
                    .Link5Path = dR("kbt_link5path")
                    .Link5Type = dR("kbt_link5type")

                    If dR("kbt_use") = "N" Then
                        .UseStop = True
                    Else
                        .UseStop = False
                    End If
                End With
            Next
        End If

        Return TempModel
    End Function

    ''' <summary>
    ''' An existing code is updated in kbt_title, kbt_yuhyung, kbt_content, kbt_addcontent,
    ''' kbt_admsg and kbt_use, plus only the link group numbered LinkNum; with the default 0 or any
    ''' value outside 1 to 5 no link columns change. A new code is written with all five link groups
    ''' and empty kbt_etc columns.
    ''' </summary>
    Public Sub TempSave(KakaoBizTempManagerModel As KakaoBizTempManagerModel, Optional LinkNum As Integer = 0) Implements IKakaoBiz.TempSave
        Dim SqlText As String
        Dim ReplaceUse As String
        With KakaoBizTempManagerModel

            If .UseStop = True Then
                ReplaceUse = "N"
            Else
                ReplaceUse = "Y"
            End If

            ' TempResistBool picks UPDATE or REPLACE by whether any row with the code exists.
            If TempResistBool(.Code) = True Then
                '업데이트
                SqlText =
                    String.Format(" UPDATE kakaobiztemplate SET 
                 kbt_title = '{0}', 
                 kbt_yuhyung = '{1}',
                 kbt_content = '{2}',
                 kbt_addcontent = '{3}',
                 kbt_admsg = '{4}', ", EscapeSql(.Title), EscapeSql(.Yuhyung), EscapeSql(.Content), EscapeSql(.AddContent), EscapeSql(.ADmsg))

                ' Each link fragment ends with a comma so kbt_use, always appended last, completes
                ' the SET list.
                Select Case LinkNum
                    Case 1
                        SqlText &=
                        String.Format(" kbt_link1name = '{0}',
                      kbt_link1path = '{1}', 
                      kbt_link1type = '{2}', ", EscapeSql(.Link1Title), EscapeSql(.Link1Path), EscapeSql(.Link1Type))
                    Case 2
                        SqlText &=
                        String.Format(" kbt_link2name = '{0}',
                      kbt_link2path = '{1}', 
                      kbt_link2type = '{2}',", EscapeSql(.Link2Title), EscapeSql(.Link2Path), EscapeSql(.Link2Type))
                    Case 3
                        SqlText &=
                        String.Format(" kbt_link3name = '{0}',
                      kbt_link3path = '{1}', 
                      kbt_link3type = '{2}',", EscapeSql(.Link3Title), EscapeSql(.Link3Path), EscapeSql(.Link3Type))
                    Case 4
                        SqlText &=
                        String.Format(" kbt_link4name = '{0}',
                      kbt_link4path = '{1}', 
                      kbt_link4type = '{2}',", EscapeSql(.Link4Title), EscapeSql(.Link4Path), EscapeSql(.Link4Type))
                    Case 5
                        SqlText &=
                        String.Format(" kbt_link5name = '{0}',
                      kbt_link5path = '{1}', 
                      kbt_link5type = '{2}',", EscapeSql(.Link5Title), EscapeSql(.Link5Path), EscapeSql(.Link5Type))
                End Select

                SqlText &=
                String.Format(" kbt_use = '{0}' WHERE kbt_code = '{1}' ", ReplaceUse, EscapeSql(.Code))

            Else
                '새로 생성
                SqlText =
                  String.Format(" REPLACE INTO kakaobiztemplate (
               kbt_code, kbt_title, kbt_yuhyung, kbt_content, kbt_addcontent, kbt_admsg,
               kbt_link1name, kbt_link1path, kbt_link1type, kbt_link2name, kbt_link2path, kbt_link2type, kbt_link3name, kbt_link3path, kbt_link3type, 
               kbt_link4name, kbt_link4path, kbt_link4type, kbt_link5name, kbt_link5path, kbt_link5type,
               kbt_use, kbt_etc1, kbt_etc2, kbt_etc3, kbt_etc4, kbt_etc5) VALUES (
               '{0}', '{1}', '{2}', '{3}', '{4}', '{5}',
               '{6}', '{7}', '{8}', '{9}', '{10}', '{11}','{12}', '{13}', '{14}',
               '{15}', '{16}', '{17}', '{18}', '{19}', '{20}',
               '{21}', '', '', '', '', '') ", EscapeSql(.Code), EscapeSql(.Title), EscapeSql(.Yuhyung), EscapeSql(.Content), EscapeSql(.AddContent), EscapeSql(.ADmsg), EscapeSql(.Link1Title), EscapeSql(.Link1Path), EscapeSql(.Link1Type), EscapeSql(.Link2Title), EscapeSql(.Link2Path), EscapeSql(.Link2Type), EscapeSql(.Link3Title), EscapeSql(.Link3Path), EscapeSql(.Link3Type), EscapeSql(.Link4Title), EscapeSql(.Link4Path), EscapeSql(.Link4Type), EscapeSql(.Link5Title), EscapeSql(.Link5Path), EscapeSql(.Link5Type), ReplaceUse)
            End If
        End With
        My_EXECUTE(myCon, SqlText, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Lists every template, active or stopped, in code order; i advances once per query row, so
    ''' sheet rows match query rows one to one.
    ''' </summary>
    Sub TempListLoad(SV As SheetView) Implements IKakaoBiz.TempListLoad
        SV.RowCount = 0
        Dim SqlText As String = " SELECT * FROM kakaobiztemplate ORDER BY kbt_code "
        Dim i As Integer
        Dim dT As DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If dT.Rows.Count <> 0 Then
            For Each dR As DataRow In dT.Rows
                SV.RowCount = dT.Rows.Count
                With SV
                    CellX(SV, i, "코드").Value = dR("kbt_code")
                    CellX(SV, i, "템플릿명").Value = dR("kbt_title")
                    CellX(SV, i, "유형").Value = dR("kbt_yuhyung")
                End With
                i += 1
            Next
        End If
    End Sub
    '존재여부
    Public Function TempResistBool(Code As String) As Boolean
        '템플릿 등록 여부

        Dim SqlText As String =
            String.Format(" SELECT 1 FROM kakaobiztemplate WHERE kbt_code = '{0}' ", EscapeSql(Code))
        Dim dT As DataTable = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If dT.Rows.Count <> 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Removes the row outright instead of marking it stopped; if it held the highest code,
    ''' NewTempCode hands that number out again.
    ''' </summary>
    Sub TempDelete(Code As String) Implements IKakaoBiz.TempDelete
        Dim SqlText =
            String.Format(" DELETE FROM kakaobiztemplate WHERE kbt_code = '{0}' ", EscapeSql(Code))
        My_EXECUTE(myCon, SqlText, WSREC.DBDir)
    End Sub
    ''' <summary>
    ''' Queues the message in kakaobizmsglist with kbm_auto given as NULL and kbm_sendstat '1', then
    ''' uses the value My_EXECUTE leaves in Uid as the kbm_auto key to forward the row over msCon.
    ''' kbm_msg is KBTM.Content as given, so a #{...} placeholder not replaced beforehand, as
    ''' ContentReplace does, is stored as is.
    ''' </summary>
    Public Sub SendMsg(KBModel As KakaoBizModel, KBTM As KakaoBizTempManagerModel, msCon As SqlConnection) Implements IKakaoBiz.SendMsg
        Dim SqlText As String =
            String.Format(" REPLACE INTO kakaobizmsglist 
             (kbm_auto, kbm_senddate, kbm_sendstat, 
              kbm_rphone, kbm_tempcode, kbm_msg, 
              kbm_reserved, kbm_button1, kbm_button2, kbm_button3, kbm_button4, kbm_button5,
              kbm_etc1, kbm_etc2, kbm_etc3, kbm_etc4, kbm_etc5) VALUES (
              NULL, '{0}', '1', 
              '{1}', '{2}', '{3}', '{4}', 
              '{5}', '{6}', '{7}', '{8}', '{9}', 
              '', '', '', '', '') ", KBModel.SendTime, EscapeSql(KBModel.HpPhone), EscapeSql(KBTM.Code), EscapeSql(KBTM.Content), KBModel.ykSendYN, EscapeSql(KBModel.Button1), EscapeSql(KBModel.Button2), EscapeSql(KBModel.Button3), EscapeSql(KBModel.Button4), EscapeSql(KBModel.Button5))
        Dim Uid As Integer

        My_EXECUTE(myCon, SqlText, WSREC.DBDir, Uid)

        KakaoBizMsgSendToPR(Uid, msCon, KBModel.Saup)

    End Sub

    ''' <summary>
    ''' Reads the queued row back by kbm_auto through a MySQL reader and copies it into an insert on
    ''' the SQL Server connection; fields come from the last row read.
    ''' </summary>
    Public Sub KakaoBizMsgSendToPR(Auto As Integer, msCon As SqlConnection, Saup As String)
        Dim model As New SendToPRModel
        Dim SqlText As String

        ' WSREC.Setup219 is split on commas and its third part becomes KT_ID, so it must hold at
        ' least three parts or the index throws.
        Dim KakaoBizId() As String = Split(WSREC.Setup219, ",")

        With model
            SqlText =
                String.Format(" SELECT * FROM kakaobizmsglist WHERE kbm_auto = {0}", Auto)

            Using DBReader As MySqlDataReader = My_Reader(myCon, SqlText, WSREC.DBDir)
                While DBReader.Read()
                    .SendDate = DBReader("kbm_senddate")
                    .ktID = KakaoBizId(2)
                    .MsgType = "at"
                    .rPhone = DBReader("kbm_rphone")
                    ' The callback number is the TelNo of the WKSREC entry numbered by Saup's last
                    ' character, so Saup "02" uses WKSREC(2); a non-digit last character makes
                    ' CInt throw.
                    .sPhone = WKSREC(CInt(Right(Saup, 1))).TelNo
                    .TempCode = DBReader("kbm_tempcode")
                    .ProfileKey = WSREC.KakaoBizMsgProfileKey
                    .Msg = DBReader("kbm_msg")


                    ' kbm_reserved "0" sends KT_RESERVED 'N'; any other value sends 'Y'.
                    If DBReader("kbm_reserved") = "0" Then
                        .ykSendYN = "N"
                    Else
                        .ykSendYN = "Y"
                    End If
                    .Button1 = DBReader("kbm_button1")
                    .Button2 = DBReader("kbm_button2")
                    .Button3 = DBReader("kbm_button3")
                    .Button4 = DBReader("kbm_button4")
                    .Button5 = DBReader("kbm_button5")
                End While
            End Using

            ' SendDate digits are reshaped by Format, so "20240305093000" becomes "2024-03-05
            ' 09:30:00". Text fields have single quotes doubled for SQL Server literals instead of
            ' EscapeSql, whose MySQL backslash escaping SQL Server does not read; only Button1 and
            ' Button2 are sent and KT_SMSGUBN is always 'N'.
            SqlText =
                String.Format(" INSERT INTO SMS_DB.itint.KAKAO_TRAN (KT_SENDDATE, KT_ID, KT_MSGTYPE, KT_PHONE, 
             KT_CALLBACK, KT_TEMPCODE, KT_PROFILEKEY, KT_MSG, KT_SMSGUBN, KT_RESERVED, KT_BUTTON1, KT_BUTTON2) VALUES (
             '{0}', 
             '{1}', '{2}', '{3}',
             '{4}', '{5}', '{6}',
             '{7}', 'N', '{8}', '{9}', '{10}') ", Format(Val(.SendDate), "0000-00-00 00:00:00"), .ktID, .MsgType, Replace(.rPhone, "'", "''"), .sPhone, Replace(.TempCode, "'", "''"), .ProfileKey, Replace(.Msg, "'", "''"), .ykSendYN, Replace(.Button1, "'", "''"), Replace(.Button2, "'", "''"))

            MSSQL_EXECUTE(msCon, SqlText, "")
        End With
    End Sub

    ''' <summary>
    ''' Returns "" for Nothing, so a missing value becomes an empty literal, and otherwise
    ''' MySqlHelper.EscapeString's output for the single-quoted MySQL literals built in this class.
    ''' </summary>
    Private Function EscapeSql(Value As String) As String
        If Value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(Value)
    End Function


#End Region

#Region "ContentReplace"
    ''' <summary>
    ''' Fills #{성명} with SuName and #{예약시간} with the reservation date and time only when the SaupNo
    ''' of the WKSREC entry for Saup's last character, dashes removed, is one of the listed values;
    ''' any other value returns the content unchanged.
    ''' </summary>
    Public Function ContentReplace(_KakaoBizModel As KakaoBizModel, Content As String) As String Implements IKakaoBiz.ContentReplace
        Dim ReplaceSuName As String = ""
        Dim ReplaceTimeYmd As String = ""

        Dim Saupno As String = Replace(WKSREC(CInt(Right(_KakaoBizModel.Saup, 1))).SaupNo, "-", "")

        If Saupno = "1010100001" OrElse
           Saupno = "1010100002" OrElse
           Saupno = "1010100003" OrElse
           Saupno = "1010100004" OrElse
             Saupno = "1234567890" Then
            ReplaceSuName = String.Format("{0}", _KakaoBizModel.SuName)

            '예약날짜
            _KakaoBizModel.NewYkYmd = Replace(_KakaoBizModel.ykYmd, "-", "")
            ' ykYmd "2024-03-05" becomes "20240305" and then "2024년03월05일"; ykTime "09:30:00" is
            ' cut to "09:30" and shown as "09시30분". Both results also stay in the model's NewYkYmd
            ' and NewYkTime.
            _KakaoBizModel.NewYkYmd = Left(_KakaoBizModel.NewYkYmd, 4) & "년" & Mid(_KakaoBizModel.NewYkYmd, 5, 2) & "월" & Mid(_KakaoBizModel.NewYkYmd, 7, 2) & "일"
            '예약시간
            _KakaoBizModel.NewYkTime = Left(_KakaoBizModel.ykTime, 5)
            _KakaoBizModel.NewYkTime = Left(_KakaoBizModel.NewYkTime, 2) & "시" & Mid(_KakaoBizModel.NewYkTime, 4, 2) & "분"

            ReplaceTimeYmd = String.Format("{0} {1}", _KakaoBizModel.NewYkYmd, _KakaoBizModel.NewYkTime)


            ' String.Replace swaps every occurrence, and content without these placeholders comes
            ' back unchanged.
            Content = Content.Replace("#{성명}", ReplaceSuName)
            Content = Content.Replace("#{예약시간}", ReplaceTimeYmd)

            Return Content
        End If

        Return Content
    End Function

#End Region
End Class
