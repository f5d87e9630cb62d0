' Sending SMS (wait list and single message) to brsmslist, the SMS center
' (cpm.smslist) and the gateway queue; the send-result and reserved no-send lists.
Imports Xunit
Imports gardeBex
Imports pelnodexModCommon

Public Class SmsSendTests
    Public Sub New()
        Clinic.Open()
        ' Every test in this class names its patients with the 전송 prefix, so clearing those rows
        ' from brsmslist and from smslist in the cpm database gives each test empty counts to
        ' assert against.
        Sql("DELETE FROM brsmslist WHERE sms_name LIKE '전송%'")
        Sql("DELETE FROM smslist WHERE sms_name LIKE '전송%'", "cpm")
    End Sub

    ' The SMS tab of the CRM window as a user opens it; the send screen is the form in its panel.
    Private Function OpenSmsSend(ByRef crm As frmCrmMain) As frmSMSSend
        ' The user record carries only a UserId here; the first Pump lets the new CRM window
        ' appear in Application.OpenForms before the last one is taken.
        Call New cls_CrmMain().CRMLoad(New pelnodexVarSetup.clsVarSetup.userRecord With {.UserId = "tester"})
        Pump()
        crm = Application.OpenForms.OfType(Of frmCrmMain)().Last()
        ' Tab index 1 is the SMS tab, and the second Pump lets the send form be placed in pnlSMS;
        ' Single throws unless exactly one frmSMSSend is there.
        crm.tabCRM.SelectedTabIndex = 1
        Pump()
        Return crm.pnlSMS.Controls.OfType(Of frmSMSSend)().Single()
    End Function

    ' Search rows as a search leaves them, ticked, moved to the wait list with 전송리스트.
    Private Sub WaitList(frm As frmSMSSend, ParamArray rows As String())
        ' Each row string is chart|name|phone, so Split gives three fields: column 0 gets the
        ' tick, then chart, name and phone in columns 1 to 3. A string with fewer than two bars
        ' throws at f(2).
        With frm.spr_Search.Sheets(0)
            .RowCount = rows.Length
            For i = 0 To rows.Length - 1
                Dim f = rows(i).Split("|"c)
                .Cells(i, 0).Value = True : .Cells(i, 1).Value = f(0) : .Cells(i, 2).Value = f(1) : .Cells(i, 3).Value = f(2)
            Next
        End With
        ' Rows reach the wait list only through the button click, so the ticks set above decide
        ' which rows move.
        frm.btnListDelivery.PerformClick()
    End Sub

    ''' <summary>
    ''' Callers pass the test's stamp, so only this run's queued gateway lines are returned.
    ''' </summary>
    Private Function Queued(stamp As String) As List(Of String)
        Dim file = Clinic.QueueFile
        ' A missing queue file means nothing was queued, which lets Assert.Empty and the counts
        ' work before any send has happened.
        If Not IO.File.Exists(file) Then Return New List(Of String)
        Return IO.File.ReadAllLines(file).Where(Function(l) l.Contains(stamp)).ToList()
    End Function

    <Theory, InlineData(False), InlineData(True)>
    Public Sub Wait_list_send_reaches_brsmslist_the_center_and_the_gateway(reserved As Boolean)
        Dim crm As frmCrmMain = Nothing
        Dim frm = OpenSmsSend(crm)
        ' Ticks make the stamp unique per run, and the queries match it with LIKE '%stamp', so
        ' they find only messages that end with this run's stamp.
        Dim stamp = "S7-" & Now.Ticks
        Try
            WaitList(frm, "00000301|전송가|010-3010-0301", "00000302|전송나|010-3010-0302", "00000303|전송다|010-3010-0301")
            frm.chkNotDuplicate.Checked = True
            frm.txtMessage.Text = "[NAME]님 " & stamp
            If reserved Then
                frm.optReserve.Checked = True
                ' For the reserved case, tomorrow's date plus 10:30 is expected back as yyyyMMdd
                ' followed by 103000 in sms_sendymd.
                PickDay(frm.dtpReserveYmd, Today.AddDays(1))
                frm.txtReserveTime.Text = "10:30"
            Else
                frm.optnow.Checked = True
            End If
            Dim seen = Answering(DialogResult.OK, Sub() frm.cmdSendAdd.PerformClick())
            Assert.Contains(seen, Function(t) t.Contains("전송이 완료"))

            ' Rows are ordered by sms_name so the name array can be compared in order.
            Dim rows = Sql($"SELECT sms_name, sms_hptel, sms_sendymd, sms_reserve, sms_click, sms_center FROM brsmslist WHERE sms_msg LIKE '%{stamp}' ORDER BY sms_name")
            Assert.Equal({"전송가", "전송나"}, rows.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("sms_name"))).ToArray())
            For Each r As DataRow In rows.Rows
                ' sms_reserve is 2 for a reserved send and 1 for a send now.
                Assert.Equal(If(reserved, "2", "1"), r("sms_reserve"))
                ' sms_click and sms_center are joined so that one assertion checks that both flags
                ' are Y.
                Assert.Equal("YY", r("sms_click") & r("sms_center"))
                If reserved Then Assert.Equal(Today.AddDays(1).ToString("yyyyMMdd") & "103000", r("sms_sendymd"))
            Next
            ' Two rows in the center's smslist for this business number match the two rows in
            ' brsmslist, which shows that the duplicate was dropped there too.
            Assert.Equal(2L, Convert.ToInt64(Scalar($"SELECT COUNT(*) FROM smslist WHERE sms_msg LIKE '%{stamp}' AND sms_saupno='1234567890'", "cpm")))
            Dim q = Queued(stamp)
            Assert.Equal(2, q.Count)
            Assert.All(q, Sub(l) Assert.Contains("SC_TRAN", l))
            ' The queued line carries the phone without hyphens, 010-3010-0301 becoming
            ' 01030100301, and [NAME] replaced by the patient's name, giving 전송가님.
            Assert.Contains(q, Function(l) l.Contains("01030100301") AndAlso l.Contains("전송가님"))
        Finally
            crm.Close()
        End Try
    End Sub

    ' A new clinic with no doctor rows still opens the send screen, with no business chosen.
    <Fact>
    Public Sub The_send_screen_opens_with_no_doctor_rows()
        ' The doctor rows are copied aside and restored in Finally, so later tests see the table
        ' as it was.
        Sql("CREATE TABLE doctor_keep AS SELECT * FROM doctor")
        Sql("DELETE FROM doctor")
        Dim crm As frmCrmMain = Nothing
        Try
            ' OpenSmsSend is called inside the Try here, so crm may still be Nothing when Finally
            ' runs, hence the IsNot Nothing check there. SelectedIndex -1 means no business is
            ' chosen.
            Assert.Equal(-1, OpenSmsSend(crm).CmbSaup.SelectedIndex)
        Finally
            Sql("INSERT INTO doctor SELECT * FROM doctor_keep")
            Sql("DROP TABLE doctor_keep")
            If crm IsNot Nothing Then crm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub A_send_the_SMS_center_refuses_is_not_reported_as_sent()
        Dim crm As frmCrmMain = Nothing
        Dim frm = OpenSmsSend(crm)
        gardeBex.My.MySettings.Default("SmsCenterServer") = "127.0.0.2"   ' nothing listens there
        Try
            WaitList(frm, "00000304|전송라|010-3010-0304")
            frm.txtMessage.Text = "S7-" & Now.Ticks
            frm.optnow.Checked = True
            Dim seen = Answering(DialogResult.OK, Sub() frm.cmdSendAdd.PerformClick())
            ' Both checks are needed: the refusal must produce its own message, and the completion
            ' message must not appear alongside it.
            Assert.DoesNotContain(seen, Function(t) t.Contains("전송이 완료"))
            Assert.Contains(seen, Function(t) t.Contains("전송하지 못했습니다"))
        Finally
            ' The setting is put back before the window closes, so later tests reach the center
            ' again.
            gardeBex.My.MySettings.Default("SmsCenterServer") = "127.0.0.1"
            crm.Close()
        End Try
    End Sub

    <Theory, InlineData(False), InlineData(True)>
    Public Sub Single_message_from_the_host_reaches_the_three_places(reserved As Boolean)
        Dim stamp = "S8-" & Now.Ticks
        ' The date argument is two days ahead when reserved and empty otherwise. The last
        ' argument, 1030, is the time the reserved row is expected to carry as 103000.
        Call New clsNewSMS().SMSSendShow("01", "전송라", "00000311", If(reserved, Today.AddDays(2).ToString("yyyyMMdd"), ""), "010-3110-0311", "1030")
        Pump()
        Dim view = Application.OpenForms.OfType(Of frmNewSendSMS)().Last()
        Try
            ' The form's reserve box must follow whether a date was passed.
            Assert.Equal(reserved, view.chkReserve.Checked)
            ' The stamp is appended, so the prefilled message text stays at the front and LIKE
            ' '%stamp' still matches.
            view.txtMessage.Text &= stamp
            Dim seen = Answering(DialogResult.OK, Sub() view.btnSend.PerformClick())
            Assert.Contains(seen, Function(t) t.Contains(If(reserved, "예약이 완료", "전송이 완료")))
            Dim row = Sql($"SELECT * FROM brsmslist WHERE sms_msg LIKE '%{stamp}'").Rows.Cast(Of DataRow).Single()
            ' Five columns are joined for one comparison. The phone keeps its hyphens in
            ' brsmslist, while the queue line below has them stripped.
            Assert.Equal("00000311전송라010-3110-0311YY", row("sms_chart") & row("sms_name") & row("sms_hptel") & row("sms_click") & row("sms_center"))
            ' A reserved row is compared on 14 characters (date and 103000); a row sent now is
            ' compared only on its 8-character date, because its time varies.
            Assert.Equal(If(reserved, Today.AddDays(1).ToString("yyyyMMdd") & "103000", Now.ToString("yyyyMMdd")), Left(row("sms_sendymd"), If(reserved, 14, 8)))
            Assert.Equal(1L, Convert.ToInt64(Scalar($"SELECT COUNT(*) FROM smslist WHERE sms_msg LIKE '%{stamp}' AND sms_chart='00000311'", "cpm")))
            Assert.Contains("01031100311", Assert.Single(Queued(stamp)))
        Finally
            view.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Send_result_list_shows_the_days_sent_messages()
        Sql("INSERT INTO brsmslist (sms_num, sms_sendymd, sms_reserve, sms_chart, sms_name, sms_hptel, sms_regymd, sms_click, sms_center) VALUES " &
            $"(1, '{Now:yyyyMMdd}103000', '2', '00000321', '전송바', '01032100321', NOW(), 'Y', 'Y'), (1, '{Now:yyyyMMddHHmmss}', '1', '00000322', '전송사', '01032200322', NOW(), 'E', 'E')")
        Dim crm As frmCrmMain = Nothing
        Dim frm = OpenSmsSend(crm)
        Try
            frm.btnSendResultList.PerformClick()
            Pump()
            Dim list = Application.OpenForms.OfType(Of FrmSendResultList)().Last()
            list.cmbNum.SelectedIndex = 0
            list.btnSearch.PerformClick()
            Dim sv = list.sprList.Sheets(0)
            ' Cells are read by column caption, so the test does not depend on column order.
            Dim names = Enumerable.Range(0, sv.RowCount).Select(Function(r) CStr(sv.Cells(r, sv.Columns("수신자명").Index).Value)).ToList()
            Assert.Contains("전송바", names)
            Assert.DoesNotContain("전송사", names)
            Dim r0 = names.IndexOf("전송바")
            ' 예약여부 and 전송시간 are joined with a space. 103000 in sms_sendymd is shown as 10:30:00.
            Assert.Equal("예약 10:30:00", sv.Cells(r0, sv.Columns("예약여부").Index).Value & " " & sv.Cells(r0, sv.Columns("전송시간").Index).Value)
            list.Close()
        Finally
            crm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub No_send_list_cancels_ticked_reservations_and_prints()
        Sql("INSERT INTO brsmslist (sms_sendymd, sms_reserve, sms_chart, sms_name, sms_hptel, sms_msg, sms_regymd, sms_click, sms_center) VALUES " &
            $"('{Today.AddDays(1):yyyyMMdd}103000', '2', '00000331', '전송아', '01033100331', '예약', NOW(), 'N', 'N'), ('{Today.AddDays(1):yyyyMMdd}110000', '2', '00000332', '전송자', '01033200332', '예약', NOW(), 'N', 'N')")
        Dim crm As frmCrmMain = Nothing
        OpenSmsSend(crm)
        Dim list As New FrmNoSendList(New NoSendListController(), crm)
        list.Show()
        Try
            Dim sv = list.sprList.Sheets(0)
            ' This returns the first row whose 수신자명 matches, or -1 through DefaultIfEmpty when
            ' none does.
            Dim rowOf = Function(s As FarPoint.Win.Spread.SheetView, name As String) Enumerable.Range(0, s.RowCount).Where(Function(r) CStr(s.Cells(r, s.Columns("수신자명").Index).Value) = name).DefaultIfEmpty(-1).First()
            Assert.NotEqual(-1, rowOf(sv, "전송자"))
            sv.Cells(rowOf(sv, "전송아"), 0).Value = True
            ' Yes answers the confirmation, so the cancel actually runs.
            Dim seen = Answering(DialogResult.Yes, Sub() list.btnSendCancel.PerformClick())
            Assert.Contains(seen, Function(t) t.Contains("취소되었습니다"))
            ' A cancelled row has both flags set to D.
            Assert.Equal("DD", Scalar("SELECT CONCAT(sms_click, sms_center) FROM brsmslist WHERE sms_name='전송아'"))
            Assert.Equal(-1, rowOf(sv, "전송아"))
            list.XtraTab.SelectedTabPageIndex = 1
            Assert.NotEqual(-1, rowOf(list.sprCancelList.Sheets(0), "전송아"))
            ' The print of the current grid must produce a PDF.
            Assert.NotNull(NewPdf(Sub() list.ListPrint(list.SpreadGubun)))
        Finally
            list.Close()
            crm.Close()
        End Try
    End Sub

    ' Gateway down (Clinic.Open, run by Sql, sets it up again): the single message is marked E at
    ' once; the wait list's rows stay T until the send screen opens again, which marks them E.
    <Fact>
    Public Sub Gateway_down_marks_the_rows_E()
        Call New clsNewSMS().SMSSendShow("01", "전송차", "00000341", "", "010-3410-0341")
        Pump()
        Dim view = Application.OpenForms.OfType(Of frmNewSendSMS)().Last()
        view.txtMessage.Text = "down"
        ' The gateway setting is changed only after the form is open, so only the send itself hits
        ' the unreachable address.
        WSREC.Setup222 = "127.0.0.1,1"
        Assert.Contains(Answering(DialogResult.OK, Sub() view.btnSend.PerformClick()), Function(t) t.Contains("실패"))
        view.Close()
        Assert.Equal("EE", Scalar("SELECT CONCAT(sms_click, sms_center) FROM brsmslist WHERE sms_name='전송차'"))

        Dim crm As frmCrmMain = Nothing
        Dim frm = OpenSmsSend(crm)
        WaitList(frm, "00000342|전송카|010-3420-0342")
        frm.txtMessage.Text = "down"
        WSREC.Setup222 = "127.0.0.1,1"
        Answering(DialogResult.OK, Sub() frm.cmdSendAdd.PerformClick())
        Assert.Equal("TT", Scalar("SELECT CONCAT(sms_click, sms_center) FROM brsmslist WHERE sms_name='전송카'"))
        ' Switching to tab 0 and back to 1 is what makes the send screen open again.
        crm.tabCRM.SelectedTabIndex = 0 : crm.tabCRM.SelectedTabIndex = 1
        Pump()
        Assert.Equal("EE", Scalar("SELECT CONCAT(sms_click, sms_center) FROM brsmslist WHERE sms_name='전송카'"))
        crm.Close()
    End Sub

    ' Over 90 bytes goes to MMS_MSG; a number with no digits is shown in the wrong-number dialog,
    ' and 전송중단 there stops the whole send and gives the CRM window back.
    <Fact>
    Public Sub Long_message_goes_to_MMS_and_a_wrong_number_stops_at_the_dialog()
        Dim crm As frmCrmMain = Nothing
        Dim frm = OpenSmsSend(crm)
        Dim stamp = "MMS-" & Now.Ticks
        Try
            WaitList(frm, "00000351|전송타|010-3510-0351")
            ' The 46 Hangul characters alone come to 92 bytes in a two-byte encoding, or 138 in
            ' UTF-8, so either way the message is over 90 bytes before the stamp is added.
            frm.txtMessage.Text = New String("가"c, 46) & stamp
            Answering(DialogResult.OK, Sub() frm.cmdSendAdd.PerformClick())
            Dim q = Assert.Single(Queued(stamp))
            Assert.Contains("INSERT INTO MMS_MSG", q)
            Assert.Equal("YY", Scalar($"SELECT CONCAT(sms_click, sms_center) FROM brsmslist WHERE sms_msg LIKE '%{stamp}'"))

            stamp = "WRONG-" & Now.Ticks
            crm.tabCRM.SelectedTabIndex = 0 : crm.tabCRM.SelectedTabIndex = 1
            ' The send form is looked up in the panel again after the tab switch instead of
            ' reusing the earlier reference.
            frm = crm.pnlSMS.Controls.OfType(Of frmSMSSend)().Single()
            ' 모름 contains no digits, so 전송하 is the row expected in the wrong-number dialog, while
            ' 전송파 has a valid number.
            WaitList(frm, "00000352|전송파|010-3520-0352", "00000353|전송하|모름")
            frm.txtMessage.Text = stamp
            Dim wrong As frmSMSWrongNumList = Nothing
            Answering(DialogResult.OK, Sub() frm.cmdSendAdd.PerformClick(),
                      Sub(f)
                          If TypeOf f Is frmSMSWrongNumList Then
                              wrong = f
                              Assert.Equal("전송하", wrong.sprList.Sheets(0).Cells(0, 0).Value)
                              ' btnExit is the dialog's way out; the asserts after this show that
                              ' nothing was saved or queued, not even for the valid 전송파.
                              wrong.btnExit.PerformClick()
                          End If
                      End Sub)
            Assert.NotNull(wrong)
            Assert.True(crm.Enabled, "the CRM window takes clicks again after the dialog")
            Assert.Equal(0L, Convert.ToInt64(Scalar($"SELECT COUNT(*) FROM brsmslist WHERE sms_msg LIKE '%{stamp}'")))
            Assert.Empty(Queued(stamp))
        Finally
            crm.Close()
        End Try
    End Sub
End Class
