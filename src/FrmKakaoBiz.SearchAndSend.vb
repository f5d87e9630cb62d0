' Gathers search conditions from the form into a KakaoNeedsforSearch object, hands them to the
' controller, and sends messages over a SQL Server connection built from server settings. Search
' reads a two-character code from cmbJogun and fills only the fields that condition needs,
' checking each one and leaving early with a message if something is missing. Search shows
' pnlMProgress at the start, and every exit path hides it again. The tab handler ties the open
' page to the chosen condition, and btnSendMsg_Click checks settings before opening the connection
' that SendMsgSave uses.
Imports System.Data.SqlClient
Imports FarPoint.Win.Spread
Imports pelnodexModCommon

Partial Public Class FrmKakaoBiz
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the search request for the selected condition and runs it through
    ''' _KakaoBizController.SearchPatient. Each Case sets its own subset of fields, so a field left
    ''' unset by one condition keeps its default from the new KakaoNeedsforSearch.
    ''' </summary>
    Public Sub Search()
        ''조건별로 정보생성
        pnlMProgress.Visible = True
        ' Each combo item starts with a two-character code, and only that code is used.
        ' Strings.Left returns "" when nothing is selected, which is what the empty checks below
        ' catch.
        Dim JobGun As String = Strings.Left(cmbJogun.SelectedItem, 2)
        Dim k As KakaoNeedsforSearch = New KakaoNeedsforSearch()

        ' Saup, Jinchal and Jogun are read for every condition, but each Case decides whether they
        ' are required. Cases 04 and 05 replace Jogun with their own value.
        With k

            .Saup = Strings.Left(Me.cmbSaup.SelectedItem, 2)
            .Jinchal = Strings.Left(Me.cmbJinchal.SelectedItem, 2)
            .Jogun = Strings.Left(Me.cmbDetail.SelectedItem, 2)

            Select Case JobGun
                Case "01"
                    ' Three date modes: a period from the two range pickers, or a single date from
                    ' dtpYmd. The single-date modes differ only in Eymd, which is "" for one and
                    ' "00" for the other, so the controller can tell them apart. If none of the
                    ' boxes is checked, Symd and Eymd are left as they were.
                    If chkYY03.Checked = True Then
                        .Symd = Format(dtpSymd.Value, "yyyyMMdd")
                        .Eymd = Format(dtpEymd.Value, "yyyyMMdd")

                        ' A picker value that formats to 00010101, the default DateTime, is
                        ' treated as no period entered.
                        If .Symd = "00010101" Or .Eymd = "00010101" Then
                            Msg("기간을 입력해주세요!!")
                            pnlMProgress.Visible = False
                            Exit Sub
                        End If

                    ElseIf chkYY01.Checked = True Then
                        .Symd = Format(dtpYmd.Value, "yyyyMMdd")
                        .Eymd = ""
                    ElseIf chkYY02.Checked = True Then
                        .Symd = Format(dtpYmd.Value, "yyyyMMdd")
                        .Eymd = "00"
                    End If

                    If .Jinchal = "" Then
                        Msg("진찰실을 선택해주세요!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If

                    If .Symd = "" Then
                        Msg("날짜를 선택해주세요!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If
                    If .Jogun = "" Then
                        Msg("상세조건을 선택해주세요!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If

                Case "02"
                    .Symd = Format(dtpSymd.Value, "yyyyMMdd")
                    .Eymd = Format(dtpEymd.Value, "yyyyMMdd")

                    If .Symd = "00010101" Or .Eymd = "00010101" Then
                        Msg("기간을 입력해주세요!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If

                    If .Jinchal = "" Then
                        Msg("진찰실을 선택해주세요!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If

                Case "03"
                    ' Weibgu encodes the patient filter as "0" for all, "1" for chkIb and "2" for
                    ' chkWe. The first checked box wins in this order.
                    If chkAll.Checked = True Then
                        .Weibgu = "0"
                    ElseIf chkIb.Checked = True Then
                        .Weibgu = "1"
                    ElseIf chkWe.Checked = True Then
                        .Weibgu = "2"
                    End If
                    .NowYmd = Format(dtpYmd.Value, "yyyyMMdd")
                    If .Saup = "" Then
                        Msg("사업자를 선택해주세요!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If

                Case "04"
                    If chkAll.Checked Then
                        .Weibgu = "0"
                    ElseIf chkIb.Checked Then
                        .Weibgu = "1"
                    ElseIf chkWe.Checked Then
                        .Weibgu = "2"
                    End If

                    ' With chkAll checked, the chart range is forced to cover all eight-digit
                    ' numbers, and the text boxes are ignored.
                    If chkAll.Checked Then
                        .sChart = "00000001"
                        .eChart = "99999999"
                    Else
                        .sChart = txtChart01.Text
                        .eChart = txtChart02.Text
                    End If

                    If Trim(.sChart) = "" Then
                        Msg(" 시작차트번호를 입력하세요.!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If

                    If Trim(.eChart) = "" Then
                        Msg(" 종료차트번호를 입력하세요.!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If

                    ' Chart numbers are compared as text, not as numbers. Values of equal length,
                    ' such as the eight-digit defaults, sort the same way either way.
                    If Trim(.sChart) > Trim(.eChart) Then
                        Msg("시작차트번호가 종료차트번호보다 더 큽니다!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If
                    ' Index 0 of cmbDetail means no detail condition and is sent as "00". Any
                    ' other entry sends the first two characters of its text.
                    If cmbDetail.SelectedIndex > 0 Then
                        .Jogun = Strings.Left(Me.cmbDetail.Text, 2)
                    Else
                        .Jogun = "00"
                    End If

                    .Symd = Format(dtpSymd.Value, "yyyyMMdd")
                    .Eymd = Format(dtpEymd.Value, "yyyyMMdd")

                    If .Symd = "00010101" Or .Eymd = "00010101" Then
                        Msg("기간을 입력해주세요!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If

                Case "05"
                    If chkAll.Checked = True Then
                        .Weibgu = "0"
                    ElseIf chkIb.Checked = True Then
                        .Weibgu = "1"
                    ElseIf chkWe.Checked = True Then
                        .Weibgu = "2"
                    End If

                    If chkAll.Checked Then
                        .sChart = "00000001"
                        .eChart = "99999999"
                    Else
                        .sChart = txtChart01.Text
                        .eChart = txtChart02.Text
                    End If

                    If Trim(.sChart) = "" Then
                        Msg(" 시작차트번호를 입력하세요.!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If

                    If Trim(.eChart) = "" Then
                        Msg(" 종료차트번호를 입력하세요.!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If

                    If Trim(.sChart) > Trim(.eChart) Then
                        Msg("시작차트번호가 종료차트번호보다 더 큽니다!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If

                    If cmbDetail.SelectedIndex > 0 Then
                        .Jogun = Strings.Left(Me.cmbDetail.Text, 2)
                    Else
                        .Jogun = "00"
                    End If

                    .Symd = Format(dtpSymd.Value, "yyyyMMdd")
                    .Eymd = Format(dtpEymd.Value, "yyyyMMdd")

                    If .Symd = "00010101" Or .Eymd = "00010101" Then
                        Msg("기간을 입력해주세요!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If

                Case "06"
                    ' This condition uses only the reference date and a two-character code from
                    ' cmbJupjongCode, which must be selected.
                    .NowYmd = dtpYmd.Value.ToString("yyyyMMdd")
                    .Jupjong = Strings.Left(Me.cmbJupjongCode.SelectedItem, 2)

                    If .Jupjong = "" Then
                        Msg("접종코드를 선택해주세요!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If

                Case "07"
                    .Symd = Format(dtpSymd.Value, "yyyyMMdd")
                    .Eymd = Format(dtpEymd.Value, "yyyyMMdd")

                    If .Symd = "00010101" Or .Eymd = "00010101" Then
                        Msg("기간을 입력해주세요!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If

                Case "08"
                    .Symd = Format(dtpSymd.Value, "yyyyMMdd")
                    .Eymd = Format(dtpEymd.Value, "yyyyMMdd")

                    If .Symd = "00010101" Or .Eymd = "00010101" Then
                        Msg("기간을 입력해주세요!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If
                Case "09"
                    If chkAll.Checked Then
                        .sChart = "00000001"
                        .eChart = "99999999"
                    Else
                        .sChart = txtChart01.Text
                        .eChart = txtChart02.Text
                    End If

                    If Trim(.sChart) = "" Then
                        Msg(" 시작차트번호를 입력하세요.!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If

                    If Trim(.eChart) = "" Then
                        Msg(" 종료차트번호를 입력하세요.!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If

                    If Trim(.sChart) > Trim(.eChart) Then
                        Msg("시작차트번호가 종료차트번호보다 더 큽니다!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If


                Case "10"
                    If chkAll.Checked Then
                        .Weibgu = "0"
                    ElseIf chkIb.Checked Then
                        .Weibgu = "1"
                    ElseIf chkWe.Checked Then
                        .Weibgu = "2"
                    End If


                    .sAge = txtSyear.Text
                    .eAge = txtEyear.Text

                    ' A blank age is allowed here, but any text that is entered must be numeric,
                    ' because the conversions below use CDbl.
                    If (.sAge <> "" AndAlso Not IsNumeric(.sAge)) OrElse (.eAge <> "" AndAlso Not IsNumeric(.eAge)) Then
                        Msg("연령은 숫자로 입력해주세요!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If

                    If .sAge <> "" AndAlso .eAge <> "" Then
                        ' Age range becomes a birth-date range counted back from today. For ages
                        ' 30 to 40 the range runs from one day after the date 41 years ago up to
                        ' the date exactly 30 years ago, so both end ages are included. The text
                        ' goes through CDbl, after the numeric check above.
                        .sBirth = DateTime.Now.AddYears(CInt(-CDbl(.eAge) - 1)).AddDays(1).ToString("yyyyMMdd")
                        .eBirth = DateTime.Now.AddYears(CInt(-CDbl(.sAge))).AddDays(0).ToString("yyyyMMdd")
                    ' With only an upper age, the earliest birth date comes from eAge as in the
                    ' two-ended case, and the other end comes from WjRepository.GetBirthAgeMin.
                    ' The lower-age-only case mirrors this with GetBirthAgeMax.
                    ElseIf .sAge = "" And .eAge <> "" Then
                        .sBirth = DateTime.Now.AddYears(CInt(-CDbl(.eAge) - 1)).AddDays(1).ToString("yyyyMMdd")
                        .eBirth = WjRepository.GetBirthAgeMin()
                    ElseIf .sAge <> "" And .eAge = "" Then
                        .sBirth = WjRepository.GetBirthAgeMax()
                        .eBirth = DateTime.Now.AddYears(CInt(-CDbl(.sAge))).AddDays(0).ToString("yyyyMMdd")
                    ElseIf .sAge = "" And .eAge = "" Then
                        Msg("연령은 입력해주세요!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If

                    ' This condition reads its period from its own pair of pickers, dtpYearSymd
                    ' and dtpYearEymd, not the shared range pickers.
                    .Symd = Format(dtpYearSymd.Value, "yyyyMMdd")
                    .Eymd = Format(dtpYearEymd.Value, "yyyyMMdd")
                    ' Copies the form's SexKind value into the request.
                    .SexKind = SexKind

                    If .Symd = "00010101" Or .Eymd = "00010101" Then
                        Msg("기간을 입력해주세요!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If
                Case "11"
                    If chkAll.Checked Then
                        .Weibgu = "0"
                    ElseIf chkIb.Checked Then
                        .Weibgu = "1"
                    ElseIf chkWe.Checked Then
                        .Weibgu = "2"
                    End If
                    Dim RegionList As New List(Of String)
                    ' JYgubun chooses the location filter: "1" for regions, "2" for a post code
                    ' range. If neither box is checked, JYgubun is not set and only the period is
                    ' checked.
                    If Me.chkRegion.Checked = True Then
                        .JYgubun = "1"

                        ' Keeps the two-character code of every checked region, in list order.
                        For i As Integer = 0 To Me.chkListBoxRegion.Items.Count - 1
                            If Me.chkListBoxRegion.Items(i).CheckState = CheckState.Checked Then
                                RegionList.Add(Strings.Left(Me.chkListBoxRegion.Items(i).ToString, 2))

                            End If
                        Next

                        ' Only the first and last checked regions are sent, as the start and end
                        ' of a range. Regions checked between them are not passed one by one.
                        If RegionList.Count > 0 Then
                            .sSido = RegionList(0)
                            .eSido = RegionList(RegionList.Count - 1)
                        Else
                            Msg("지역을 입력해주세요!!")
                            pnlMProgress.Visible = False
                            Exit Sub
                        End If

                        ' Passes the region range to SiDoFind after both ends are set.
                        SiDoFind(.sSido, .eSido)

                    ElseIf Me.chkPostCode.Checked = True Then
                        .JYgubun = "2"
                        .sPost = txtSpost.Text
                        .ePost = txtEpost.Text

                        ' Both ends of the post code range are required. The search buttons below
                        ' fill these boxes.
                        If .sPost = "" Or .ePost = "" Then
                            Msg("우편번호를 입력해주세요!!")
                            pnlMProgress.Visible = False
                            Exit Sub
                        End If
                    End If

                    .Symd = dtpJYsymd.Value.ToString("yyyyMMdd")
                    .Eymd = dtpJYeymd.Value.ToString("yyyyMMdd")

                    If .Symd = "00010101" Or .Eymd = "00010101" Then
                        Msg("기간을 입력해주세요!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If

                Case "12"
                    .Symd = Format(dtpSymd.Value, "yyyyMMdd")
                    .Eymd = Format(dtpEymd.Value, "yyyyMMdd")

                    If .Symd = "00010101" Or .Eymd = "00010101" Then
                        Msg("기간을 입력해주세요!!")
                        pnlMProgress.Visible = False
                        Exit Sub
                    End If

            End Select
        End With

        ' Every check has passed at this point. The controller receives the condition code, the
        ' filled request, SV and the progress bar.
        Me._KakaoBizController.SearchPatient(JobGun, k, SV, Me.pBar)
        pnlMProgress.Visible = False

    End Sub

    ''' <summary>
    ''' Fills the start post code with the value PtSeek returns. btnEpost_Click does the same for
    ''' the end.
    ''' </summary>
    Private Sub btnSpost_Click(sender As System.Object, e As System.EventArgs) Handles btnSpost.Click
        Me.txtSpost.Text = Me._KakaoBizController.PtSeek()
    End Sub

    Private Sub btnEpost_Click(sender As System.Object, e As System.EventArgs) Handles btnEpost.Click
        Me.txtEpost.Text = Me._KakaoBizController.PtSeek()

    End Sub

    ''' <summary>
    ''' Runs before the page changes, so SelectedTabPageIndex is still the page being left. For each
    ''' cmbJogun index, the page that condition uses cannot be left. For indices 2 and 8, any change
    ''' is blocked. Indices not listed, including -1, allow any change.
    ''' </summary>
    Private Sub XtraTab_SelectedPageChanging(sender As System.Object, e As DevExpress.XtraTab.TabPageChangingEventArgs) Handles XtraTab.SelectedPageChanging
        Select Case cmbJogun.SelectedIndex
            Case 0
                If XtraTab.SelectedTabPageIndex = 0 Then e.Cancel = True : Exit Sub
            Case 1
                If XtraTab.SelectedTabPageIndex = 0 Then e.Cancel = True : Exit Sub
            Case 2
                e.Cancel = True : Exit Sub
            Case 3
                If XtraTab.SelectedTabPageIndex = 0 Then e.Cancel = True : Exit Sub
            Case 4
                If XtraTab.SelectedTabPageIndex = 0 Then e.Cancel = True : Exit Sub
            Case 5
                If XtraTab.SelectedTabPageIndex = 1 Then e.Cancel = True : Exit Sub
            Case 6
                If XtraTab.SelectedTabPageIndex = 0 Then e.Cancel = True : Exit Sub
            Case 7
                If XtraTab.SelectedTabPageIndex = 0 Then e.Cancel = True : Exit Sub
            Case 8
                e.Cancel = True : Exit Sub
            Case 9
                If XtraTab.SelectedTabPageIndex = 2 Then e.Cancel = True : Exit Sub
            Case 10
                If XtraTab.SelectedTabPageIndex = 3 Then e.Cancel = True : Exit Sub
            Case 11
                If XtraTab.SelectedTabPageIndex = 0 Then e.Cancel = True : Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Enables the reservation date and time only while the box is checked. Unchecking resets both,
    ''' so old values do not stay behind.
    ''' </summary>
    Private Sub chkYeyakSend_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkYeyakSend.CheckedChanged
        If chkYeyakSend.Checked Then
            Me.dtpYeyakYmd.Enabled = True
            Me.txtYeyakTime.Enabled = True
        Else
            Me.dtpYeyakYmd.Enabled = False
            Me.txtYeyakTime.Enabled = False
            Me.dtpYeyakYmd.Value = Nothing
            Me.txtYeyakTime.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Opens the template manager as a modal dialog. After it closes, the message box is cleared
    ''' and TemplateSetting reloads the template, whatever result the dialog returned.
    ''' </summary>
    Private Sub btnTempSet_Click(sender As System.Object, e As System.EventArgs) Handles btnTempSet.Click
        ''저장된 카카오톡 실시간 비지니스 메세지 템플릿 
        Dim frmKktpTemp As New kakaoBizTempManager
        frmKktpTemp.ShowDialog()
        Me.txtMessage.Text = ""
        TemplateSetting()
    End Sub

    ''' <summary>
    ''' Checks the send settings in order (data source and port, then the profile key, then the
    ''' connection) and stops at the first failure. Only after all three pass is the open connection
    ''' handed to SendMsgSave.
    ''' </summary>
    Private Sub btnSendMsg_Click(sender As System.Object, e As System.EventArgs) Handles btnSendMsg.Click

        Dim Con As New SqlClient.SqlConnection
        Dim strDataSource As String
        Dim strPort As String


        ' Setup222 must hold at least "data source,port". An empty setting splits to one
        ' element, and UBound 0 fails this check.
        Dim Setup222 As String() = Split(WSREC.Setup222, ",")

        ' The same failure is shown for a single value with no comma, such as "host" alone, which
        ' splits to one element.
        If UBound(Setup222) < 1 Then
            Msg("SMS관련 설정(ServerSetup 159번)을 확인하세요")
            Exit Sub
        Else
            strDataSource = Setup222(0)
            strPort = Setup222(1)
        End If

        ' A blank profile key stops the send before any connection is made.
        If WSREC.KakaoBizMsgProfileKey = "" Then
            Msg("환경설정 서버셋업(223번)의 카카오톡 비즈메시지 설정 중 2번 프로필키를 확인해주세요!! ")
            Exit Sub
        End If

        ' MSSQLConnection2 builds the connection from Setup220, the trimmed Setup221, and the data
        ' source and port split above. If it returns False, the connection object is dropped and
        ' nothing is sent.
        If MSSQLConnection2(Con, WSREC.Setup220, Trim(WSREC.Setup221), strDataSource, strPort) = False Then
            Con = Nothing
            Exit Sub
        End If

        ' Con is passed on still open and is not closed in this method.
        SendMsgSave(Con)

    End Sub
End Class
