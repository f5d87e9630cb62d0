' The KakaoTalk business message screen (FrmKakaoBiz) and its template dialog, opened from
' the CRM window's SMS tab as a person would. Own rows: charts 00000401-00000499 ("카톡…"),
' template codes T9….
Imports System.IO
Imports Xunit
Imports gardeBex
Imports FarPoint.Win.Spread
Imports pelnodexModCommon

''' <summary>
''' Drives the business-message screen the way a user would and checks what it writes. The
''' constructor seeds seven charts with consent, booking, visit and guardian rows. OpenKakao loads
''' the CRM window through the host entry point and presses the side button. The tests then set
''' conditions, search, tick rows, pick templates, and send or print. Ready chains OpenKakao, a
''' one-day booking search and a tick-all header click, so the send tests start from one recipient.
''' Send clears earlier message rows and keeps only the queue lines its click appended. crm holds
''' the last window opened so Dispose can close it. Manager posts its work before clicking, because
''' the dialog's click returns only once the dialog is closed.
''' </summary>
Public Class KakaoTests
    Implements IDisposable

    Private crm As frmCrmMain
    ''' <summary>
    ''' Visit tables are split by month: the name is jr followed by the six-digit year and month, so
    ''' every seeded visit lands in the current month's table.
    ''' </summary>
    Private ReadOnly Month As String = Now.ToString("yyyyMM")
    ''' <summary>
    ''' Written into every seeded visit row, so the today's-visit search finds them. Both fields
    ''' read the clock once per test instance.
    ''' </summary>
    Private ReadOnly Today As String = Now.ToString("yyyyMMdd")

    Public Sub New()
        Clinic.Open()
        ' The template table is made before any test writes templates, so the Template helper's
        ' REPLACE has a table to write into.
        modCommon.TableCreate(modCommon.myCon, "", "clinic", "kakaobiztemplate")
        ' Every delete matches the 000004 prefix, or the J000004 prefix for the jumin built from
        ' it. Only this class's charts are cleared, and rows other classes seed stay.
        Sql("DELETE FROM wj WHERE wj_chart LIKE '000004%'")
        Sql("DELETE FROM piinformation WHERE pi_jumin LIKE 'J000004%'")
        Sql("DELETE FROM yk WHERE yk_chart LIKE '000004%'")
        Sql("DELETE FROM bohojalist WHERE bo_chart LIKE '000004%'")
        ' The current month's visit table may not exist yet, so it is cloned from jr_template
        ' before the delete and the inserts name it.
        Sql("CREATE TABLE IF NOT EXISTS jinryo01.jr" & Month & " LIKE jinryo01.jr_template")
        Sql("DELETE FROM jinryo01.jr" & Month & " WHERE jr_chart LIKE '000004%'")
        ' chart, name, mobile, phone, consent, booking (day time), visit today (1 입원 / 2 외래), etc5
        Dim rows = {
            {"00000401", "카톡일", "010-4010-0401", "", "Y", "20270310 103000", "2", ""},
            {"00000402", "카톡이", "", "", "Y", "20270311 140000", "1", ""},
            {"00000403", "카톡삼", "", "011-403-0403", "Y", "20270315 090000", "2", ""},
            {"00000404", "카톡사", "010-4040-0404", "", "", "20270310 110000", "2", ""},
            {"00000405", "카톡오", "02-555-0405", "", "Y", "", "2", ""},
            {"00000406", "카톡일", "010-4010-0401", "", "Y", "20270310 113000", "2", ""},
            {"00000407", "카톡칠", "010-4070-0407", "", "Y", "", "2", "1"}}
        ' Each row of the array gives one wj patient. Its jumin is J plus the chart, which matches
        ' the piinformation rows and the J000004 cleanup pattern.
        For r = 0 To rows.GetLength(0) - 1
            Dim c = rows(r, 0)
            Sql(String.Format("INSERT INTO wj (wj_chart, wj_suname, wj_jumin, wj_sex, wj_birthday, wj_hptel, wj_tel, wj_jinchal, wj_etc5) VALUES ('{0}','{1}','J{0}','F','19900101','{2}','{3}','01','{4}')", c, rows(r, 1), rows(r, 2), rows(r, 3), rows(r, 7)))
            ' Only rows with Y get a consent row. 404's consent column is empty, so it gets none,
            ' and the searches drop it.
            If rows(r, 4) = "Y" Then Sql(String.Format("INSERT INTO piinformation VALUES ('J{0}','20260101','T')", c))
            ' The booking column splits on its single space into a day and a six-digit time. Rows
            ' with an empty column, 405 and 407, get no booking.
            If rows(r, 5) <> "" Then Sql(String.Format("INSERT INTO yk (yk_chart, yk_suname, yk_ykymd, yk_yktime, yk_gubun, yk_jinchal) VALUES ('{0}','{1}','{2}','{3}','1','01')", c, rows(r, 1), rows(r, 5).Split(" "c)(0), rows(r, 5).Split(" "c)(1)))
            ' Every chart also gets a visit today. Column 7 becomes jr_weibgu, and 402 is the only
            ' 1, so the inpatient and outpatient searches can tell it apart.
            Sql(String.Format("INSERT INTO jinryo01.jr{0} (jr_chart, jr_saup, jr_ymd, jr_weibgu, jr_jinchal) VALUES ('{1}','01','{2}','{3}','01')", Month, c, Today, rows(r, 6)))
        Next
        ' 402 has no phone of its own. This guardian row with bo_sms 1 supplies its number, which
        ' the inpatient search then shows as 01040200402.
        Sql("INSERT INTO bohojalist (bo_chart, bo_sms, bo_tel) VALUES ('00000402','1','010-4020-0402')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' crm is set only once OpenKakao has run, so a test that fails before that leaves nothing
        ' to close.
        If crm IsNot Nothing Then crm.Close()
    End Sub

    ' A template of one's own, with two buttons.
    Private Sub Template(code As String, title As String, content As String)
        ' REPLACE lets a code be written again on every run. Button 1 is a web link of type WL,
        ' and button 2 is a tel: link of type AL whose number later shows in the queue line.
        ' kbt_use Y lets the screen offer the template.
        Sql(String.Format("REPLACE INTO kakaobiztemplate (kbt_code, kbt_title, kbt_yuhyung, kbt_content, kbt_addcontent, kbt_admsg, kbt_link1name, kbt_link1path, kbt_link1type, kbt_link2name, kbt_link2path, kbt_link2type, kbt_use) VALUES ('{0}','{1}','BA','{2}','','','예약확인','https://clinic.example/yk','WL','전화','tel:0212345678','AL','Y')", code, title, content))
    End Sub

    ' Clicks a side button of the CRM window (a DotNetBar item) where it shows.
    Private Shared Sub ClickItem(item As DevComponents.DotNetBar.BaseItem)
        ' Reads the item's non-public View property as the Button that draws it, so the click goes
        ' through the same control a user would press.
        Dim view = CType(GetType(DevComponents.DotNetBar.BaseItem).GetProperty("View", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(item), Button)
        ' The button must be visible and lie wholly inside its parent's client area, so an item
        ' that is cut off or scrolled away fails the test instead of being clicked.
        Assert.True(view.Visible AndAlso view.Parent.ClientRectangle.Contains(view.Bounds), item.Text & " is not shown")
        view.PerformClick()
    End Sub

    Private Shared Sub Handler(target As Object, name As String, ParamArray args As Object())
        ' Calls a private instance handler by its exact name, passing args as its parameters
        ' (sender, e). A misspelt name makes GetMethod return Nothing, and the Invoke then throws.
        target.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, args)
    End Sub

    ' The CRM window as the host opens it, SMS tab, then the 카카오비즈메시지 button.
    Private Function OpenKakao(Optional seen As List(Of String) = Nothing) As FrmKakaoBiz
        ' Goes through the host's load call with a test user. Other forms may be open, so the last
        ' frmCrmMain in OpenForms is taken as the new window.
        Call New cls_CrmMain().CRMLoad(New pelnodexVarSetup.clsVarSetup.userRecord With {.UserId = "tester", .UserName = "시험"})
        Pump()
        crm = Application.OpenForms.OfType(Of frmCrmMain)().Last()
        ' Index 1 is the SMS tab. The Pump lets its panel load before the side button is looked
        ' for.
        crm.tabCRM.SelectedTabIndex = 1
        Pump()
        ' Message boxes raised while the screen opens are answered with OK. Their texts are
        ' returned, so callers that pass seen can check the template and profile-key warnings.
        Dim texts = Answering(DialogResult.OK, Sub()
                                                   ClickItem(crm.btnKaKaoBiz)
                                                   Pump()
                                               End Sub)
        If seen IsNot Nothing Then seen.AddRange(texts)
        ' Single fails if the SMS panel holds no business-message screen or more than one.
        Return crm.pnlSMS.Controls.OfType(Of FrmKakaoBiz)().Single()
    End Function

    Private Shared Function Column(sv As SheetView, tag As String) As List(Of String)
        ' Finds the column by its tag, so column order does not matter. An empty cell comes back
        ' as Nothing through CStr.
        Return Enumerable.Range(0, sv.RowCount).Select(Function(i) CStr(sv.Cells(i, sv.Columns(tag).Index).Value)).ToList()
    End Function

    Private Shared Function Mine(sv As SheetView) As String
        ' Counts only this class's charts, sorted and comma-joined, so rows from other data in the
        ' shared database do not change the result. For example, 403 and 401 found in either order
        ' give "00000401,00000403".
        Return String.Join(",", Column(sv, "차트번호").Where(Function(c) c IsNot Nothing AndAlso c.StartsWith("000004")).OrderBy(Function(c) c))
    End Function

    Private Sub SetCondition(form As FrmKakaoBiz, jogun As Integer)
        ' In these tests, index 0 is the booking search and index 2 the today's-visit search. The
        ' Pump lets the screen swap in that condition's inputs.
        form.cmbJogun.SelectedIndex = jogun
        Pump()
    End Sub

    ' The CRM window's 조회 button.
    Private Sub Search()
        ' Any message box the search raises is closed with OK, and its text is dropped.
        Answering(DialogResult.OK, Sub() crm.btnSearch.PerformClick())
    End Sub

    <Fact>
    Public Sub Open_creates_the_tables_lists_the_templates_and_fills_the_combos()
        ' Dropping the message-list table first shows that opening the screen makes it again.
        Sql("DROP TABLE IF EXISTS kakaobizmsglist")
        Template("T901", "카톡예약안내", "#{성명}님 #{예약시간} 예약입니다.")
        Dim form = OpenKakao()
        Assert.Equal(1L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema='clinic' AND table_name='kakaobizmsglist'")))
        Dim items = Enumerable.Range(0, form.chkTempList.Items.Count).Select(Function(i) form.chkTempList.Items(i)).ToList()
        Assert.Contains(items, Function(it) CStr(it.Tag) = "T901" AndAlso it.Description = "카톡예약안내")
        ' After loading, the first template item comes checked even though nothing was picked.
        Assert.Equal(CheckState.Checked, form.chkTempList.Items(0).CheckState)
        Assert.Equal("01 사업자", form.cmbSaup.Text.Trim())
        Assert.Equal("00 전  체", form.cmbJinchal.Text)
        Assert.Equal(12, form.cmbJogun.Properties.Items.Count)
        Assert.Equal(16, form.chkListBoxRegion.Items.Count)
        Assert.Equal("00  전         체", form.cmbDetail.Text)
        Assert.True(form.pnlYY.Visible)
    End Sub

    ''' <summary>
    ''' Three days carry bookings: 401, 404 and 406 on the first, 402 on the next, 403 later. "day"
    ''' keeps 401 alone, since 404 lacks consent and 406 repeats 401's name and number. "from" the
    ''' second day gives 402 and 403, and the two-day range gives 401 and 402.
    ''' </summary>
    <Theory>
    <InlineData("day", "20270310", "", "00000401")>
    <InlineData("from", "20270311", "", "00000402,00000403")>
    <InlineData("range", "20270310", "20270311", "00000401,00000402")>
    Public Sub Search_booked_patients_by_day_from_day_and_range(mode As String, s As String, e As String, expected As String)
        Dim form = OpenKakao()
        SetCondition(form, 0)
        Select Case mode
            ' chkYY01, chkYY02 and chkYY03 choose one day, from a day on, and a range. Only the
            ' range reads dtpSymd and dtpEymd instead of dtpYmd.
            Case "day" : form.chkYY01.Checked = True : form.dtpYmd.Value = Date.ParseExact(s, "yyyyMMdd", Nothing)
            Case "from" : form.chkYY02.Checked = True : form.dtpYmd.Value = Date.ParseExact(s, "yyyyMMdd", Nothing)
            Case "range" : form.chkYY03.Checked = True : form.dtpSymd.Value = Date.ParseExact(s, "yyyyMMdd", Nothing) : form.dtpEymd.Value = Date.ParseExact(e, "yyyyMMdd", Nothing)
        End Select
        Search()
        Assert.Equal(expected, Mine(form.sprList.ActiveSheet))
    End Sub

    <Fact>
    Public Sub Search_todays_visits_keeps_consent_mobile_and_duplicate_rules()
        Dim form = OpenKakao()
        SetCondition(form, 2)
        ' Now falls on the same day as the Today string the constructor wrote into every visit
        ' row.
        form.dtpYmd.Value = Now
        ' chkWe lists the visits with weibgu 2, which every chart but 402 has.
        form.chkWe.Checked = True
        Search()
        Dim sv = form.sprList.ActiveSheet
        ' 404 has no consent, 405 no mobile number, 406 repeats 401's name and number, 407 is excluded.
        Assert.Equal("00000401,00000403", Mine(sv))
        ' Numbers are shown without dashes, including 403's 011 number taken from the phone
        ' column.
        Assert.Contains("0114030403", Column(sv, "연락처"))
        ' With chkIb ticked, only the weibgu-1 visit of 402 remains, and its number comes from the
        ' guardian row.
        form.chkIb.Checked = True
        Search()
        Assert.Equal("00000402", Mine(sv))
        Assert.Contains("01040200402", Column(sv, "연락처"))
    End Sub

    <Fact>
    Public Sub Postcode_pickers_fill_the_range()
        Dim form = OpenKakao()
        ' The buttons sit on the region page, which the conditions let through (01, 03) never show.
        For Each pair In {("btnSpost_Click", form.txtSpost), ("btnEpost_Click", form.txtEpost)}
            Answering(DialogResult.OK, Sub() Handler(form, pair.Item1, form, EventArgs.Empty),
                      Sub(d)
                          ' With no search text, 조회 then 확인 must hand back the lowest pt_post,
                          ' which the assert compares against.
                          For Each b In {"조회", "확인"}
                              d.Controls.OfType(Of Button)().First(Function(x) x.Text = b).PerformClick()
                          Next
                      End Sub)
            Assert.Equal(CStr(Scalar("SELECT pt_post FROM pt ORDER BY pt_post LIMIT 1")), pair.Item2.Text)
        Next
    End Sub

    <Fact>
    Public Sub Pick_a_template_to_preview_and_tick_recipients()
        Template("T901", "카톡예약안내", "#{성명}님 #{예약시간} 예약입니다.")
        Template("T902", "카톡미리보기", "미리보기 #{성명}")
        Dim form = OpenKakao()
        ' Finds the item by its Tag (the template code) rather than by position, since other
        ' templates may also be listed.
        Dim i = Enumerable.Range(0, form.chkTempList.Items.Count).First(Function(n) CStr(form.chkTempList.Items(n).Tag) = "T902")
        form.chkTempList.SelectedIndex = i
        ' The cast reaches CheckedListBox's SetItemChecked. The first item starts checked, yet
        ' only one item ends checked, so checking one clears the rest.
        CType(form.chkTempList, CheckedListBox).SetItemChecked(i, True)
        ' Selecting a template shows its raw content, with #{성명} not yet filled in.
        Assert.Equal("미리보기 #{성명}", form.txtMessage.Text)
        Assert.Equal(1, Enumerable.Range(0, form.chkTempList.Items.Count).Count(Function(n) form.chkTempList.Items(n).CheckState = CheckState.Checked))

        SetCondition(form, 0)
        form.dtpYmd.Value = New Date(2027, 3, 10)
        Search()
        Dim sv = form.sprList.ActiveSheet
        ' The fourth argument marks a click on the column header. A header click on column 0 ticks
        ' every row, and each C cell reads "True".
        Handler(form, "sprList_CellClick", form.sprList, New CellClickEventArgs(0, 0, MouseButtons.Left, True, False))
        Assert.All(Column(sv, "C"), Sub(c) Assert.Equal("True", c))
        ' A plain click on row 0's 이름 cell, not the header, clears only that row's tick.
        Handler(form, "sprList_CellClick", form.sprList, New CellClickEventArgs(0, sv.Columns("이름").Index, MouseButtons.Left, False, False))
        Assert.Equal("False", Column(sv, "C")(0))
    End Sub

    ' Searches the bookings of 2027-03-10 (only 00000401 of one's own passes), ticks every row and
    ' picks the template; returns the form ready to send.
    Private Function Ready(code As String) As FrmKakaoBiz
        Dim form = OpenKakao()
        SetCondition(form, 0)
        form.dtpYmd.Value = New Date(2027, 3, 10)
        Search()
        Handler(form, "sprList_CellClick", form.sprList, New CellClickEventArgs(0, 0, MouseButtons.Left, True, False))
        ' An empty code leaves the template choice as it was loaded.
        If code <> "" Then form.chkTempList.SelectedIndex = Enumerable.Range(0, form.chkTempList.Items.Count).First(Function(n) CStr(form.chkTempList.Items(n).Tag) = code)
        Return form
    End Function

    Private Function Queue() As String()
        ' A missing queue file counts as empty, so the first send still has a before count of 0.
        Return If(File.Exists(QueueFile), File.ReadAllLines(QueueFile), {})
    End Function

    Private Function Send(form As FrmKakaoBiz, ByRef lines As String(), Optional profileKey As String = "sampleprofilekey0001") As List(Of String)
        ' Lines already in the queue are skipped by count, so only the lines this click appended
        ' are returned.
        Dim before = Queue().Length
        ' Rows left by earlier runs for 401's number are removed, so the tests can demand a single
        ' row.
        Sql("DELETE FROM kakaobizmsglist WHERE kbm_rphone = '01040100401'")
        ' The profile key is set in the shared settings before the click. Passing "" takes the
        ' missing-key path.
        modCommon.WSREC.KakaoBizMsgProfileKey = profileKey
        Dim seen = Answering(DialogResult.OK, Sub() form.btnSendMsg.PerformClick())
        lines = Queue().Skip(before).Where(Function(l) l.Contains("01040100401")).ToArray()
        Return seen
    End Function

    <Fact>
    Public Sub Send_writes_the_message_row_and_the_gateway_queue_row()
        Template("T903", "카톡발송", "#{성명}님 #{예약시간} 예약입니다.")
        Dim form = Ready("T903")
        Dim lines As String() = Nothing
        Dim seen = Send(form, lines)
        Assert.Contains(seen, Function(t) t.Contains("전송이 완료되었습니다"))
        Dim row = Sql("SELECT * FROM kakaobizmsglist WHERE kbm_rphone = '01040100401'").Rows.Cast(Of DataRow)().Single()
        Assert.Equal("T903", row("kbm_tempcode"))
        ' #{성명} becomes the name and #{예약시간} the booking written as yyyy년MM월dd일 HH시mm분. For
        ' example, the stored time 103000 reads 10시30분.
        Assert.Equal("카톡일님 2027년03월10일 10시30분 예약입니다.", row("kbm_msg"))
        ' 0 marks an immediate send, unlike the booked send below.
        Assert.Equal("0", row("kbm_reserved"))
        ' kbm_button1 holds the template's first button as JSON with name, type and url_mobile.
        Dim button = Newtonsoft.Json.Linq.JObject.Parse(CStr(row("kbm_button1")))
        Assert.Equal("예약확인", CStr(button("name")))
        Assert.Equal("WL", CStr(button("type")))
        Assert.Equal("https://clinic.example/yk", CStr(button("url_mobile")))
        ' Exactly one new queue line names 401's number. It targets the KAKAO_TRAN table and
        ' carries the profile key, the tel: button's number and the filled message.
        Dim line = Assert.Single(lines)
        Assert.Contains("SMS_DB.itint.KAKAO_TRAN", line)
        Assert.Contains("sampleprofilekey0001", line)
        Assert.Contains("0212345678", line)
        Assert.Contains("카톡일님 2027년03월10일 10시30분", line)
    End Sub

    <Fact>
    Public Sub Send_booked_keeps_the_booked_time()
        Template("T904", "카톡예약발송", "#{성명}님 안내")
        Dim form = Ready("T904")
        ' Ticking chkYeyakSend enables the day picker and the time box for a booked send.
        form.chkYeyakSend.Checked = True
        Assert.True(form.dtpYeyakYmd.Enabled)
        PickDay(form.dtpYeyakYmd, New Date(2027, 3, 9))
        form.txtYeyakTime.Text = "14:30"
        Dim lines As String() = Nothing
        Send(form, lines)
        Dim row = Sql("SELECT * FROM kakaobizmsglist WHERE kbm_rphone = '01040100401'").Rows(0)
        ' kbm_senddate joins the picked day and the typed time, with seconds, as yyyyMMddHHmmss,
        ' so 14:30 becomes 143000. kbm_reserved 1 marks a booked send.
        Assert.Equal("20270309143000", row("kbm_senddate"))
        Assert.Equal("1", row("kbm_reserved"))
        ' The queue line carries the same moment as yyyy-MM-dd HH:mm:ss.
        Assert.Contains("2027-03-09 14:30:00", Assert.Single(lines))
    End Sub

    ' 00000401 booked twice in the range (and 00000406 with his name and number): listed once, with
    ' no blank row, so ticking every row and sending queues no message without a number.
    <Fact>
    Public Sub Send_over_a_range_with_a_patient_booked_twice_has_no_blank_row()
        Template("T905", "카톡범위발송", "#{성명}님 범위")
        ' Adds a second booking of 401 inside the range, and one of 407, whose etc5 of 1 keeps it
        ' off the list.
        Sql("INSERT INTO yk (yk_chart, yk_suname, yk_ykymd, yk_yktime, yk_gubun, yk_jinchal) VALUES ('00000401','카톡일','20270311','090000','1','01'), ('00000407','카톡칠','20270311','150000','1','01')")
        Dim form = OpenKakao()
        SetCondition(form, 0)
        form.chkYY03.Checked = True : form.dtpSymd.Value = New Date(2027, 3, 10) : form.dtpEymd.Value = New Date(2027, 3, 11)
        Search()
        ' No listed row may have an empty phone, even though 401 is found on both days.
        Assert.DoesNotContain("", Column(form.sprList.ActiveSheet, "연락처").Select(Function(c) If(c, "")))
        Handler(form, "sprList_CellClick", form.sprList, New CellClickEventArgs(0, 0, MouseButtons.Left, True, False))
        form.chkTempList.SelectedIndex = Enumerable.Range(0, form.chkTempList.Items.Count).First(Function(n) CStr(form.chkTempList.Items(n).Tag) = "T905")
        ' Rows from earlier runs of this template are cleared, so the check below sees only this
        ' send.
        Sql("DELETE FROM kakaobizmsglist WHERE kbm_tempcode = 'T905'")
        Answering(DialogResult.OK, Sub() form.btnSendMsg.PerformClick())
        Dim phones = Sql("SELECT kbm_rphone FROM kakaobizmsglist WHERE kbm_tempcode = 'T905'").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToList()
        Assert.Contains("01040100401", phones)
        Assert.DoesNotContain("", phones)
    End Sub

    <Fact>
    Public Sub Print_the_recipient_list()
        Dim form = OpenKakao()
        ' Before any search, printing reports that there is no list to print.
        Assert.Contains(Answering(DialogResult.OK, Sub() crm.btnPrint.PerformClick()), Function(t) t.Contains("출력할 환자리스트가 없습니다"))
        form = Ready("")
        ' Ready with no code gives a searched list without touching the template. The print goes
        ' through the preview, which PrintFromPreview answers, into a PDF.
        Dim pdf = NewPdf(Sub() Answering(DialogResult.OK, Sub() crm.btnPrint.PerformClick(), AddressOf PrintFromPreview))
        Assert.Contains("카카오톡비즈메시지 전송자 명단", form.sprList.ActiveSheet.PrintInfo.Header)
        Assert.NotNull(pdf)   ' printed from the preview
        Assert.InRange(TableWidth(pdf), 0.8, 1)   ' every column, to 예약시간 (the list is centred)
    End Sub

    <Fact>
    Public Sub Reset_clears_the_list_and_the_conditions()
        Dim form = Ready("")
        ' The conditions are changed first, so the reset has something to clear.
        form.txtSpost.Text = "06236"
        form.cmbJogun.SelectedIndex = 2
        Answering(DialogResult.OK, Sub() crm.btnCancel.PerformClick())
        Assert.Equal(0, form.sprList.ActiveSheet.RowCount)
        Assert.Equal("", form.txtSpost.Text)
        Assert.Equal(0, form.cmbJogun.SelectedIndex)
        Assert.Equal(5, form.cmbDetail.Properties.Items.Count)
    End Sub

    ' Runs the template dialog from the screen's button; act works in it once it shows, then 닫기.
    Private Sub Manager(form As FrmKakaoBiz, act As Action(Of kakaoBizTempManager))
        ' An exception thrown inside the posted callback would be lost in the message loop, so it
        ' is kept and thrown again once the click returns.
        Dim failure As Exception = Nothing
        ' BeginInvoke queues the work before the click and runs it once the dialog's loop pumps,
        ' by which time the dialog is the last of its type open.
        form.BeginInvoke(Sub()
                             Dim d = Application.OpenForms.OfType(Of kakaoBizTempManager)().Last()
                             Try
                                 act(d)
                             Catch ex As Exception
                                 failure = ex
                             End Try
                             ' 닫기 is pressed even after a failure, so the btnTempSet click can
                             ' return.
                             d.btnExit.PerformClick()
                         End Sub)
        form.btnTempSet.PerformClick()
        If failure IsNot Nothing Then Throw failure
    End Sub

    Private Shared Sub Yes(action As Action)
        ' Answers Yes to the save and delete questions the template dialog asks.
        Answering(DialogResult.Yes, action)
    End Sub

    Private Shared Function Row(d As kakaoBizTempManager, code As String) As Integer
        Dim sv = d.sprTemp.ActiveSheet
        ' First throws when no row holds the code in column 0, so a missing template fails the
        ' test rather than yielding -1.
        Return Enumerable.Range(0, sv.RowCount).First(Function(i) CStr(sv.Cells(i, 0).Value) = code)
    End Function

    <Fact>
    Public Sub Template_manager_new_list_edit_save_delete()
        ' All T9 templates are removed, so the listed templates and the proposed new code do not
        ' depend on earlier runs.
        Sql("DELETE FROM kakaobiztemplate WHERE kbt_code LIKE 'T9%'")
        Template("T905", "카톡수정전", "수정전")
        ' With 00000_98 present, the dialog proposes 00000_99 as the new code when it opens.
        Template("00000_98", "카톡중지", "중지")   ' a stopped template still holds its code
        Sql("UPDATE kakaobiztemplate SET kbt_use = 'N' WHERE kbt_code = '00000_98'")
        Dim form = OpenKakao()
        Dim newCode = "", listed = False, edited = ""
        Manager(form, Sub(d)
                          ' The code box is read before anything is changed, to capture the
                          ' proposed code.
                          newCode = d.txtCode.Text
                          listed = Row(d, "T905") >= 0
                          d.txtCode.Text = "T906" : d.txtTitle.Text = "카톡새것" : d.txtMessage.Text = "#{성명}님 새 안내"
                          ' Index 1 selects button 2, so the typed title and link, and type 0
                          ' stored as WL, go to the kbt_link2 columns.
                          d.cmbBtnNum.SelectedIndex = 1
                          d.txtBtnTitle.Text = "홈" : d.txtBtnLink.Text = "https://clinic.example" : d.cmbBtnType.SelectedIndex = 0
                          Yes(Sub() d.btnSave.PerformClick())
                          ' A double click loads T905 into the editor. The fields then show button
                          ' 1's title, and switching to button 2 shows that button's title.
                          Handler(d, "sprTemp_CellDoubleClick", d.sprTemp, New CellClickEventArgs(Row(d, "T905"), 0, MouseButtons.Left, False, False))
                          edited = d.txtTitle.Text & "|" & d.txtMessage.Text & "|" & d.txtBtnTitle.Text
                          d.cmbBtnNum.SelectedIndex = 1
                          edited &= "|" & d.txtBtnTitle.Text
                          ' The delete menu acts on the active row, so T905's row is made active
                          ' first.
                          d.sprTemp.ActiveSheet.SetActiveCell(Row(d, "T905"), 0)
                          Yes(Sub() d.삭제ToolStripMenuItem.PerformClick())
                      End Sub)
        Assert.Equal("00000_99", newCode)
        Assert.True(listed)
        Assert.Equal("카톡수정전|수정전|예약확인|전화", edited)
        Dim saved = Sql("SELECT * FROM kakaobiztemplate WHERE kbt_code = 'T906'").Rows(0)
        ' A new template is saved with kbt_yuhyung BA and kbt_use Y.
        Assert.Equal("카톡새것|BA|#{성명}님 새 안내|홈|https://clinic.example|WL|Y", String.Join("|", {"kbt_title", "kbt_yuhyung", "kbt_content", "kbt_link2name", "kbt_link2path", "kbt_link2type", "kbt_use"}.Select(Function(c) saved(c))))
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM kakaobiztemplate WHERE kbt_code = 'T905'")))
        ' Back on the screen (usable again after 종료), the list was loaded again.
        Assert.True(crm.Enabled)
        Assert.Contains(Enumerable.Range(0, form.chkTempList.Items.Count), Function(n) CStr(form.chkTempList.Items(n).Tag) = "T906")
    End Sub

    <Fact>
    Public Sub Saving_a_used_code_changes_only_the_chosen_button_and_can_stop_it()
        Template("T907", "카톡기존", "기존")
        Dim form = OpenKakao()
        Manager(form, Sub(d)
                          d.txtCode.Text = "T907" : d.txtTitle.Text = "카톡변경" : d.txtMessage.Text = "변경"
                          ' Index 2 selects button 3, and type index 3 is stored as BK. Buttons 1
                          ' and 2 keep the template's earlier values, even though the code was
                          ' saved over.
                          d.cmbBtnNum.SelectedIndex = 2
                          d.txtBtnTitle.Text = "셋째" : d.txtBtnLink.Text = "k" : d.cmbBtnType.SelectedIndex = 3
                          ' chkStop saves kbt_use as N.
                          d.chkStop.Checked = True
                          Yes(Sub() d.btnSave.PerformClick())
                      End Sub)
        Dim r = Sql("SELECT * FROM kakaobiztemplate WHERE kbt_code = 'T907'").Rows(0)
        Assert.Equal("카톡변경|변경|예약확인|전화|셋째|BK|N", String.Join("|", {"kbt_title", "kbt_content", "kbt_link1name", "kbt_link2name", "kbt_link3name", "kbt_link3type", "kbt_use"}.Select(Function(c) r(c))))
        ' A stopped template is no longer offered on the screen.
        Assert.DoesNotContain(Enumerable.Range(0, form.chkTempList.Items.Count), Function(n) CStr(form.chkTempList.Items(n).Tag) = "T907")
    End Sub

    <Fact>
    Public Sub Sending_needs_a_template_and_a_profile_key()
        ' Dropping the template table sends the screen down its no-template path. Opening asks for
        ' the template setup, and the table is made again.
        Sql("DROP TABLE IF EXISTS kakaobiztemplate")
        Dim seen As New List(Of String)
        Dim form = OpenKakao(seen)
        Assert.Contains(seen, Function(t) t.Contains("템플릿 설정을 해주세요"))
        Assert.Equal(1L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema='clinic' AND table_name='kakaobiztemplate'")))
        ' With no template chosen, sending only reports the missing template, and no queue line is
        ' written.
        form = Ready("")
        Dim lines As String() = Nothing
        Assert.Contains(Send(form, lines), Function(t) t.Contains("템플릿을 설정해주세요"))
        Assert.Empty(lines)

        Template("T908", "카톡키없음", "키")
        ' An empty profile key is reported both on opening and on sending. Neither a queue line
        ' nor a message row is written.
        modCommon.WSREC.KakaoBizMsgProfileKey = ""
        seen.Clear()
        form = OpenKakao(seen)
        Assert.Contains(seen, Function(t) t.Contains("프로필키"))
        form = Ready("T908")
        Assert.Contains(Send(form, lines, ""), Function(t) t.Contains("프로필키"))
        Assert.Empty(lines)
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM kakaobizmsglist WHERE kbm_rphone = '01040100401'")))
    End Sub
End Class
