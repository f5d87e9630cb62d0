' Reads the filter controls of the SMS send form, checks them, and runs one lookup routine per
' search kind, each of which is handed spr_Search and probStat. The kind is the two-character code
' at the start of cmbJogun's text. The start and end dates, the cmbJinchal code and the CmbSaup
' code are worked out before the Select Case. Each Case then adds its own inputs, such as a
' chart-number range, an option-group flag, an age range, a region or a code list. When a check
' fails, the code shows a message, moves focus to the control at fault and returns without calling
' any lookup.
Imports pelnodexModCommon

Partial Public Class frmSMSSend
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Reads the form's current control values and ends in at most one Seek call. Nothing is kept
    ''' between calls, so every run starts from the controls alone.
    ''' </summary>
    Public Sub Search()

        Dim strYYYY As String = ""

        Dim strJupjong As String = ""
        Dim strJinchal As String = ""

        Dim strGunmmunGubun As String = ""

        Dim strSangbyungcode() As String = Nothing
        Dim strSChart As String = Nothing
        Dim strEChart As String = Nothing
        Dim strSHospital As String = Nothing
        Dim strEHospital As String = Nothing
        Dim strOrgSaup = ""

        Dim sSdate As String
        Dim sEdate As String

        Dim sGubun As String = "0"

        Dim i As Integer

        ' Both codes are the first two characters of the combo text. The combo items are expected
        ' to begin with a two-digit code, such as "03" followed by a label.
        strJupjong = Microsoft.VisualBasic.Left(cmbJogun.Text, 2)
        strOrgSaup = Microsoft.VisualBasic.Left(CmbSaup.Text, 2)
        ' For every kind except "02", a year-month is set here. It is the current month when both
        ' pickers are blank, otherwise the first six characters of whichever picker has text,
        ' taken after modCommon.Mtrim. When both pickers are filled, the inner "02" test cannot
        ' match inside this Else, so strYYYY stays "".
        If strJupjong = "02" Then
        Else
            If dt_Receive_startday.Text = "" And dt_Receive_Endday.Text = "" Then
                strYYYY = Microsoft.VisualBasic.Format(Date.Now, "yyyyMM")
            ElseIf dt_Receive_startday.Text <> "" And dt_Receive_Endday.Text = "" Then
                strYYYY = Microsoft.VisualBasic.Left(modCommon.Mtrim(dt_Receive_startday.Text), 6)
            ElseIf dt_Receive_startday.Text = "" And dt_Receive_Endday.Text <> "" Then
                strYYYY = Microsoft.VisualBasic.Left(modCommon.Mtrim(dt_Receive_Endday.Text), 6)
            ElseIf dt_Receive_startday.Text <> "" And dt_Receive_Endday.Text <> "" Then
                If strJupjong = "02" Then
                    strYYYY = Microsoft.VisualBasic.Format(Date.Now, "yyyyMM")
                End If
            End If
        End If

        strJinchal = Microsoft.VisualBasic.Left(cmbJinchal.Text, 2)

        ' These yyyyMMdd strings are taken from the pickers' Value, not their Text. This means a
        ' picker with blank text still supplies a date here.
        sSdate = Microsoft.VisualBasic.Format(dt_Receive_startday.Value, "yyyyMMdd")
        sEdate = Microsoft.VisualBasic.Format(dt_Receive_Endday.Value, "yyyyMMdd")

        ' Both strings are fixed-width yyyyMMdd, so text order matches date order: "20240131" >
        ' "20240201" is False. Because this check runs before the Select Case, every kind needs
        ' start <= end.
        If Trim(sSdate) > Trim(sEdate) Then
            modCommon.Msg("시작일자가 종료일자보다 더 큽니다.!!", MessageBoxButtons.OK, 1, "")
            dt_Receive_Endday.Focus()
            Return
        End If

        ' The Select Case evaluates strJupjong once. Reassigning it later, as Case "05" does, does
        ' not change which branch runs.
        Select Case strJupjong
            Case "01"
                NewSeek(strJinchal, sSdate, sEdate, spr_Search, probStat)
            Case "02"
                strOrgSaup = Microsoft.VisualBasic.Left(CmbSaup.Text, 2)
                ' Option-group flag shared by most kinds: "1" when OPtIb is checked, "2" when
                ' OptWE is checked, otherwise "0". OPtIb is tested first, so it wins if both
                ' report Checked.
                If OPtIb.Checked = True Then
                    sGubun = "1"
                Else
                    If OptWE.Checked = True Then
                        sGubun = "2"
                    Else
                        sGubun = "0"
                    End If
                End If

                ' With chkChartall checked, the widest eight-digit range is used and the text
                ' boxes are ignored. Only the unchecked path is validated in this Case.
                If chkChartall.Checked = True Then
                    strSChart = "00000001"   ' 시작차트번호
                    strEChart = "99999999"   ' 종료차트번호
                Else
                    strSChart = Trim(txtSChart.Text)
                    strEChart = Trim(txtEChart.Text)

                    If Trim(strSChart) = "" Then
                        modCommon.Msg(" 시작차트번호를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                        Me.txtSChart.Focus()
                        Return
                    End If

                    If Trim(strEChart) = "" Then
                        modCommon.Msg(" 종료차트번호를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                        Me.txtEChart.Focus()
                        Return
                    End If

                    ' Chart numbers are compared as text, not as numbers. Equal-width values order
                    ' numerically, but "9" sorts after "10", so mixed widths can stop the search
                    ' here.
                    If Trim(strSChart) > Trim(strEChart) Then
                        modCommon.Msg("시작차트번호가 종료차트번호보다 더 큽니다.!!", MessageBoxButtons.OK, 1, "")
                        Me.txtEChart.Focus()
                        Return
                    End If

                End If

                ' These recompute the same values as before the Select Case, because the pickers
                ' have not changed in between.
                sSdate = Microsoft.VisualBasic.Format(dt_Receive_startday.Value, "yyyyMMdd")
                sEdate = Microsoft.VisualBasic.Format(dt_Receive_Endday.Value, "yyyyMMdd")
                ToDaySeek(strOrgSaup, sGubun, strJinchal, spr_Search, probStat, sSdate, sEdate)
            Case "03"

                ' Unlike Case "02", the chart-number checks below run even when chkChartall is
                ' checked. The fixed range "00000001"–"99999999" always passes them.
                If OPtIb.Checked = True Then
                    sGubun = "1"
                Else
                    If OptWE.Checked = True Then
                        sGubun = "2"
                    Else
                        sGubun = "0"
                    End If
                End If

                If chkChartall.Checked = True Then
                    strSChart = "00000001"   ' 시작차트번호
                    strEChart = "99999999"   ' 종료차트번호
                Else
                    strSChart = Trim(txtSChart.Text)
                    strEChart = Trim(txtEChart.Text)
                End If

                If Trim(strSChart) = "" Then
                    modCommon.Msg(" 시작차트번호를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                    Me.txtSChart.Focus()
                    Return
                End If

                If Trim(strEChart) = "" Then
                    modCommon.Msg(" 종료차트번호를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                    Me.txtEChart.Focus()
                    Return
                End If

                If Trim(strSChart) > Trim(strEChart) Then
                    MsgBox("시작차트번호가 종료차트번호보다 더 큽니다.!!")
                    Me.txtEChart.Focus()
                    Return
                End If

                ' Index 0 of cmbJogun1 maps to "00". Any other entry sends up to the first eight
                ' characters of its text, so the items are expected to start with a code of that
                ' width.
                If cmbJogun1.SelectedIndex <> 0 Then
                    strGunmmunGubun = Microsoft.VisualBasic.Left(cmbJogun1.Text, 8)
                Else
                    strGunmmunGubun = "00"
                End If

                ' Cases "03" and "04" share SusulLabSeek and differ only in the first argument,
                ' "08" or "09".
                Call SusulLabSeek("08", sGubun, strJinchal, sSdate, sEdate,
                                   strSChart, strEChart,
                                   strGunmmunGubun,
                                   spr_Search, probStat)

            Case "04"
                If OPtIb.Checked = True Then
                    sGubun = "1"
                Else
                    If OptWE.Checked = True Then
                        sGubun = "2"
                    Else
                        sGubun = "0"
                    End If
                End If

                If chkChartall.Checked = True Then
                    strSChart = "00000001"   ' 시작차트번호
                    strEChart = "99999999"   ' 종료차트번호
                Else
                    strSChart = Trim(txtSChart.Text)
                    strEChart = Trim(txtEChart.Text)
                End If

                If Trim(strSChart) = "" Then
                    modCommon.Msg(" 시작차트번호를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                    Me.txtSChart.Focus()
                    Return
                End If

                If Trim(strEChart) = "" Then
                    modCommon.Msg(" 종료차트번호를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                    Me.txtEChart.Focus()
                    Return
                End If

                If Trim(strSChart) > Trim(strEChart) Then
                    MsgBox("시작차트번호가 종료차트번호보다 더 큽니다.!!")
                    Me.txtEChart.Focus()
                    Return
                End If

                If cmbJogun1.SelectedIndex <> 0 Then
                    strGunmmunGubun = Microsoft.VisualBasic.Left(cmbJogun1.Text, 8)
                Else
                    strGunmmunGubun = "00"
                End If

                Call SusulLabSeek("09", sGubun, strJinchal, sSdate, sEdate,
                                   strSChart, strEChart,
                                   strGunmmunGubun,
                                   spr_Search, probStat)

            Case "05"
                ' The code now comes from cmbJupjong instead of cmbJogun. It must be non-blank
                ' before YebangSeek runs. Only the date range and this code are passed on.
                strJupjong = Microsoft.VisualBasic.Left(cmbJupjong.Text, 2)
                If Trim(strJupjong) = "" Then
                    modCommon.Msg("접종코드를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                    cmbJupjong.Focus()
                    Return
                Else
                    YebangSeek(sSdate, sEdate, strJupjong, spr_Search, probStat)
                End If
            Case "06"

                ' Both bounds are the current time of day as HHmmss, for example "143005", taken
                ' from two separate Date.Now reads. They can differ if a second passes between the
                ' two calls.
                strSHospital = Mid(Microsoft.VisualBasic.Format(Date.Now, "yyyyMMddHHmmss"), 9, 6)
                strEHospital = Mid(Microsoft.VisualBasic.Format(Date.Now, "yyyyMMddHHmmss"), 9, 6)

                ' The selected index is implicitly converted to a string, so entry 3 becomes "3".
                ' This differs from the eight-character text code that Cases "03" and "04" send.
                strGunmmunGubun = cmbJogun1.SelectedIndex

                Call YeyakSeek(strJinchal, sSdate, sEdate, strSHospital, strEHospital, strGunmmunGubun, spr_Search, probStat)
            Case "07"
                ' Cases "07" and "08" take only the branch code, the cmbJinchal code and the date
                ' range. They run no extra checks and do not use the option group.
                strOrgSaup = Microsoft.VisualBasic.Left(CmbSaup.Text, 2)
                Call JaewonSeek(strOrgSaup, strJinchal, sSdate, sEdate, spr_Search, probStat)
            Case "08"
                strOrgSaup = Microsoft.VisualBasic.Left(CmbSaup.Text, 2)
                Call TewonSeek(strOrgSaup, strJinchal, sSdate, sEdate, spr_Search, probStat)
            Case "09"
                strOrgSaup = Microsoft.VisualBasic.Left(CmbSaup.Text, 2)

                If OPtIb.Checked = True Then
                    sGubun = "1"
                Else
                    If OptWE.Checked = True Then
                        sGubun = "2"
                    Else
                        sGubun = "0"
                    End If
                End If

                ' Case "09" repeats the chart-range checks used by "03" and "04", then calls
                ' InjukSeek with the fixed kind "1". It does not send the branch code or the
                ' option-group flag, even though both are computed.
                If chkChartall.Checked = True Then
                    strSChart = "00000001"   ' 시작차트번호
                    strEChart = "99999999"   ' 종료차트번호
                Else
                    strSChart = Trim(txtSChart.Text)
                    strEChart = Trim(txtEChart.Text)
                End If

                If Trim(strSChart) = "" Then
                    modCommon.Msg(" 시작차트번호를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                    Me.txtSChart.Focus()
                    Return
                End If

                If Trim(strEChart) = "" Then
                    modCommon.Msg(" 종료차트번호를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                    Me.txtEChart.Focus()
                    Return
                End If

                If Trim(strSChart) > Trim(strEChart) Then
                    modCommon.Msg("시작차트번호가 종료차트번호보다 더 큽니다.!!", MessageBoxButtons.OK, 1, "")
                    Me.txtEChart.Focus()
                    Return
                End If

                Call InjukSeek("1", strJinchal,
                                 sSdate, sEdate, strSChart, strEChart,
                                 spr_Search, probStat)
            Case "10"
                ''''''''''''''''  주의 약수가 미선택 ''''''''''''''''''''''''''''''''''''''''''''''''''''
                strOrgSaup = Microsoft.VisualBasic.Left(CmbSaup.Text, 2)
                If OPtIb.Checked = True Then
                    sGubun = "1"
                Else
                    If OptWE.Checked = True Then
                        sGubun = "2"
                    Else
                        sGubun = "0"
                    End If
                End If

                ' SprCode's first column is the list of codes to search. An empty list stops the
                ' search before JinryoSeek is called.
                With SprCode.Sheets(0)
                    If .RowCount = 0 Then
                        modCommon.Msg("조회할 약수가코드가 없습니다.!!", MessageBoxButtons.OK, 1, "")
                        Me.txtcode.Focus()
                        Return
                    End If

                    ' The array is reset to Nothing before each fill. ReDim Preserve on Nothing
                    ' then creates a new array with exactly RowCount slots, so no codes from an
                    ' earlier run remain.
                    strSangbyungcode = Nothing
                    ReDim Preserve strSangbyungcode(0 To .RowCount - 1)

                    For i = 0 To .RowCount - 1
                        strSangbyungcode(i) = .Cells(i, 0).Value
                    Next

                End With

                ' Case "10" and Case "11" build the same array from SprCode. They differ only in
                ' the kind flag passed to JinryoSeek: "1" here, "2" in Case "11".
                Call JinryoSeek("1", strOrgSaup, sGubun, strJinchal, sSdate, sEdate, strSangbyungcode,
                                      spr_Search, probStat)

            Case "11"

                ''''''''''''''''  주의 상병코드 미선택 ''''''''''''''''''''''''''''''''''''''''''''''''''
                strOrgSaup = Microsoft.VisualBasic.Left(CmbSaup.Text, 2)
                If OPtIb.Checked = True Then
                    sGubun = "1"
                Else
                    If OptWE.Checked = True Then
                        sGubun = "2"
                    Else
                        sGubun = "0"
                    End If
                End If

                With SprCode.Sheets(0)
                    If .RowCount = 0 Then
                        modCommon.Msg("조회할 상병코드가 없습니다.!!", MessageBoxButtons.OK, 1, "")
                        Me.txtcode.Focus()
                        Return
                    End If

                    strSangbyungcode = Nothing
                    ReDim Preserve strSangbyungcode(0 To .RowCount - 1)

                    For i = 0 To .RowCount - 1
                        strSangbyungcode(i) = .Cells(i, 0).Value
                    Next

                End With

                Call JinryoSeek("2", strOrgSaup, sGubun, strJinchal, sSdate, sEdate, strSangbyungcode,
                                        spr_Search, probStat)

            Case "12"
                strOrgSaup = Microsoft.VisualBasic.Left(CmbSaup.Text, 2)
                If OPtIb.Checked = True Then
                    sGubun = "1"
                Else
                    If OptWE.Checked = True Then
                        sGubun = "2"
                    Else
                        sGubun = "0"
                    End If
                End If

                ' 시작년월, 종료년월 구하기
                SelectGubun.GetSymd(sSdate, dt_Receive_startday)
                SelectGubun.GetEymd(sEdate, dt_Receive_Endday)

                ' Both age boxes may be blank. A filled box must pass IsNumeric, or the search
                ' stops with focus on that box.
                Dim ages As String = txt_ages_YY.Text
                Dim agee As String = txt_agee_YY.Text

                If ages <> "" And Not IsNumeric(ages) Then
                    modCommon.Msg("시작나이를 숫자로 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                    txt_ages_YY.Focus()
                    Return
                End If

                If agee <> "" And Not IsNumeric(agee) Then
                    modCommon.Msg("종료나이를 숫자로 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                    txt_agee_YY.Focus()
                    Return
                End If

                Dim strSBirth As String
                Dim strEBirth As String

                ' The ages become a birth-date range. With ages=20 and agee=30, the start is today
                ' minus 31 years plus one day, and the end is today minus 20 years. Anyone born in
                ' that window is 20 to 30 today. When both boxes are blank, the bounds are left as
                ' Nothing.
                If ages = "" And agee = "" Then
                    strSBirth = Nothing
                    strEBirth = Nothing

                ElseIf ages <> "" And agee <> "" Then
                    strSBirth = Date.Now.AddYears(-agee - 1).AddDays(1).ToString("yyyyMMdd")
                    strEBirth = Date.Now.AddYears(-ages).AddDays(0).ToString("yyyyMMdd")

                ElseIf ages = "" Then
                    strSBirth = Date.Now.AddYears(-agee - 1).AddDays(1).ToString("yyyyMMdd")
                    strEBirth = WjRepository.GetBirthAgeMin()

                ElseIf agee = "" Then
                    strSBirth = WjRepository.GetBirthAgeMax()
                    strEBirth = Date.Now.AddYears(-ages).AddDays(0).ToString("yyyyMMdd")
                End If

                Call WjAgeSeek(strOrgSaup, sGubun, strJinchal, sSdate, sEdate, strSBirth, strEBirth,
                                  spr_Search, probStat)

            Case "13"

                strOrgSaup = Microsoft.VisualBasic.Left(CmbSaup.Text, 2)
                If OPtIb.Checked = True Then
                    sGubun = "1"
                Else
                    If OptWE.Checked = True Then
                        sGubun = "2"
                    Else
                        sGubun = "0"
                    End If
                End If

                ' optSido selects a search by province-code range, and the other option selects a
                ' search by postcode range. Each path calls JiyeokSeek with its own kind flag: "1"
                ' for the code range, "2" for the postcode range.
                If optSido.Checked Then
                    Dim intSidoCode1 As String
                    Dim intSidoCode2 As String


                    intSidoCode1 = Microsoft.VisualBasic.Left(cmbSSiDo.Text, 2)
                    intSidoCode2 = Microsoft.VisualBasic.Left(cmbESiDo.Text, 2)


                    ' With chkPostAll checked, the code checks and SiDoFind are skipped. Even so,
                    ' the raw two-character values and chkPostAll itself are passed to JiyeokSeek.
                    If chkPostAll.Checked = False Then

                        If Trim(intSidoCode1) = "" Or Not IsNumeric(intSidoCode1) Then
                            modCommon.Msg("시작시도를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                            cmbSSiDo.Focus()
                            Return
                        End If

                        If Trim(intSidoCode2) = "" Or Not IsNumeric(intSidoCode2) Then
                            modCommon.Msg("종료시도를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                            cmbESiDo.Focus()
                            Return
                        End If

                        ' Both codes have passed IsNumeric by this point, so the Integer
                        ' conversions compare them as numbers, not as text.
                        If CType(intSidoCode1, Integer) > CType(intSidoCode2, Integer) Then
                            modCommon.Msg("시작시도가 종료시도보다 더 큽니다.!!", MessageBoxButtons.OK, 1, "")
                            cmbESiDo.Focus()
                            Return
                        End If

                        ' SiDoFind is called with the validated range before JiyeokSeek. Any state
                        ' it prepares must exist before the lookup runs.
                        modNewSMS.SiDoFind(intSidoCode1, intSidoCode2)

                    End If

                    Call JiyeokSeek("1", strOrgSaup, sGubun, strJinchal,
                                     sSdate, sEdate, intSidoCode1, intSidoCode2,
                                     spr_Search, probStat, Me.chkPostAll)
                Else

                    If Trim(txtSPost1.Text) = "" Or Not IsNumeric(Trim(txtSPost1.Text)) Then
                        modCommon.Msg("시작우편번호(시도)를 입력하세요!!", MessageBoxButtons.OK, 1, "")
                        txtSPost1.Focus()
                        Return
                    End If

                    If Trim(txtSPost2.Text) = "" Or Not IsNumeric(Trim(txtSPost2.Text)) Then
                        modCommon.Msg("시작우편번호(군구)를 입력하세요!!", MessageBoxButtons.OK, 1, "")
                        txtSPost2.Focus()
                        Return
                    End If

                    If Trim(txtEPost1.Text) = "" Or Not IsNumeric(Trim(txtEPost1.Text)) Then
                        modCommon.Msg("종료우편번호(시도)를 입력하세요!!", MessageBoxButtons.OK, 1, "")
                        txtEPost1.Focus()
                        Return
                    End If

                    If Trim(txtEPost2.Text) = "" Or Not IsNumeric(Trim(txtEPost2.Text)) Then
                        modCommon.Msg("종료우편번호(군구)를 입력하세요!!", MessageBoxButtons.OK, 1, "")
                        txtEPost2.Focus()
                        Return
                    End If

                    Dim strSPostTxt As String
                    Dim strEPostTxt As String

                    ' Each postcode is the two text boxes joined as they are. The boxes are
                    ' trimmed only when validated, so a stray space stays inside the joined value.
                    strSPostTxt = txtSPost1.Text & txtSPost2.Text
                    strEPostTxt = txtEPost1.Text & txtEPost2.Text

                    If Trim(strSPostTxt) > Trim(strEPostTxt) Then
                        modCommon.Msg("시작우편번호가 종료우편번호보다 더 큽니다.!!", MessageBoxButtons.OK, 1, "")
                        txtEPost1.Focus()
                        Return
                    End If

                    Call JiyeokSeek("2", strOrgSaup, sGubun, strJinchal,
                          sSdate, sEdate, strSPostTxt, strEPostTxt,
                          spr_Search, probStat, Me.chkPostAll)

                End If

            Case "14"
                strOrgSaup = Microsoft.VisualBasic.Left(CmbSaup.Text, 2)

                ' GajungSeek uses the same inputs as Cases "07" and "08", with no extra
                ' validation.
                Call GajungSeek(strOrgSaup, strJinchal, sSdate, sEdate,
                                   spr_Search, probStat)

            Case "15"

                ' Case "15" uses a fresh SmsSeekController instead of a method on this form. It
                ' re-reads the branch code, the cmbJinchal code and the dates in the same way as
                ' above, and passes the first sheet of spr_Search in place of the spread itself.
                Dim oSmsSeekController As New SmsSeekController()

                ' 변수
                Dim strSaup_as As String
                Dim strJinchal_as As String
                Dim sSdate_as As String
                Dim sEdate_as As String

                ' 사업장
                strSaup_as = Microsoft.VisualBasic.Left(CmbSaup.Text, 2)
                strJinchal_as = Microsoft.VisualBasic.Left(cmbJinchal.Text, 2)

                sSdate_as = Microsoft.VisualBasic.Format(dt_Receive_startday.Value, "yyyyMMdd")
                sEdate_as = Microsoft.VisualBasic.Format(dt_Receive_Endday.Value, "yyyyMMdd")

                Dim oSheet As FarPoint.Win.Spread.SheetView = spr_Search.Sheets(0)
                Call oSmsSeekController.GiganWeSeek(strSaup_as, strJinchal_as, oSheet, probStat, sSdate_as, sEdate_as)
        End Select
    End Sub

End Class
