' The SMS settings (templates, auto-send rules, SMS codes, site number) and the provider's
' pages. Own rows: smsmsg codes "9…", smsyj codes "Z9…".
Imports System.Reflection
Imports Xunit
Imports pelnodexModCommon
Imports gardeBex

Public Class SmsSetupTests
    Public Sub New()
        Clinic.Open()
    End Sub

    ' The CRM window as the host opens it.
    Private Shared Function OpenCrm() As frmCrmMain
        Call New cls_CrmMain().CRMLoad(New pelnodexVarSetup.clsVarSetup.userRecord With {.UserId = "tester", .UserName = "시험"})
        Pump()
        Return Application.OpenForms.OfType(Of frmCrmMain)().Last()
    End Function

    ' A click on a toolbar/menu item (DotNetBar stand-in).
    Private Shared Sub Click(item As DevComponents.DotNetBar.BaseItem)
        ' PerformItemClick is not public, so it is found by reflection and invoked on the item
        ' with no arguments.
        GetType(DevComponents.DotNetBar.BaseItem).GetMethod("PerformItemClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(item, Nothing)
    End Sub

    ' A (double-)click on a grid cell (Spread stand-in): the row becomes active, then the event.
    Private Shared Sub DoubleClick(spr As FarPoint.Win.Spread.FpSpread, row As Integer, col As Integer, Optional evt As String = "CellDoubleClickEvent")
        ' The cell is made active first, so handlers that read the active row see the clicked row.
        spr.ActiveSheet.SetActiveCell(row, col)
        ' evt names the control's private delegate field; the default raises a double-click, and
        ' passing CellClickEvent raises a single click. The handler gets the grid as sender and
        ' left-button click arguments.
        Dim handler = DirectCast(GetType(FarPoint.Win.Spread.FpSpread).GetField(evt, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(spr), [Delegate])
        handler.DynamicInvoke(spr, New FarPoint.Win.Spread.CellClickEventArgs(row, col, MouseButtons.Left, False, False))
    End Sub

    Private Shared Function RowOf(sheet As FarPoint.Win.Spread.SheetView, col As Integer, value As String) As Integer
        For r = 0 To sheet.RowCount - 1
            ' Appending "" turns an empty cell's Nothing into "", so empty cells compare without
            ' throwing. The first matching row wins.
            If CStr(sheet.Cells(r, col).Value & "") = value Then Return r
        Next
        Return -1
    End Function

    ' 메세지등록 from the CRM window: save a template as the default, pick it, hand it to the SMS screen.
    <Fact>
    Public Sub Template_saved_as_default_and_picked_into_the_SMS_screen()
        Sql("DELETE FROM smsmsg WHERE msg_code LIKE '9%'")
        ' The current default codes are kept so Finally can restore them, because saving 90001 as
        ' the default is expected to leave no other default.
        Dim defaults = Sql("SELECT msg_code FROM smsmsg WHERE msg_default='1'")
        Dim crm = OpenCrm()
        Try
            Click(crm.BtnSMSsend)
            Pump()
            ' The handler receives the template form that the button opens; Cancel answers
            ' whatever dialogs follow.
            Answering(DialogResult.Cancel, Sub() Click(crm.btnSMSMessage),
                      Sub(f)
                          Dim m = DirectCast(f, frmSMSMessage)
                          m.txtMsgCode.Text = "90001" : m.txtMsgMyung.Text = "시험" : m.txtMessage.Text = "[NAME]님 시험 문구"
                          m.chkKibon.Checked = True
                          m.btn_Save.PerformClick()
                          Dim row = RowOf(m.sprSMSMsg_Sheet1, 1, "90001")
                          Assert.True(row >= 0)
                          DoubleClick(m.sprSMSMsg, row, 1)
                          m.cmdSend.PerformClick()
                      End Sub)
            ' The GROUP_CONCAT joins msg_default over every row that is a default or is 90001, so
            ' "1" means exactly one such row exists and it is the default; a default left over
            ' from before would give "1,1".
            Assert.Equal("1", Scalar("SELECT GROUP_CONCAT(msg_default) FROM smsmsg WHERE msg_default='1' OR msg_code='90001'"))
            Dim send = Application.OpenForms.OfType(Of frmSMSSend)().Last()
            Assert.Equal("[NAME]님 시험 문구", send.txtMessage.Text)
        Finally
            crm.Close()
            Sql("DELETE FROM smsmsg WHERE msg_code LIKE '9%'")
            For Each r As DataRow In defaults.Rows
                Sql("UPDATE smsmsg SET msg_default='1' WHERE msg_code='" & r(0) & "'")
            Next
        End Try
    End Sub

    ' Template rules: a code must be numeric and at most 5 bytes; one default only; delete asks first.
    <Fact>
    Public Sub Template_code_checks_single_default_and_delete()
        Sql("DELETE FROM smsmsg WHERE msg_code LIKE '9%'")
        Dim defaults = Sql("SELECT msg_code FROM smsmsg WHERE msg_default='1'")
        Dim m As New frmSMSMessage
        m.Show() : Pump()
        Try
            ' The three bad codes are non-numeric, six bytes long, and empty; each must give
            ' exactly one message containing 코드는, and none may be saved.
            For Each bad In {"9A", "900001", ""}
                m.txtMsgCode.Text = bad : m.txtMessage.Text = "문구"
                Dim seen = Answering(DialogResult.OK, Sub() m.btn_Save.PerformClick())
                Assert.Contains("코드는", Assert.Single(seen))
            Next
            Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM smsmsg WHERE msg_code LIKE '9%'")))
            For Each code In {"90001", "90002"}
                m.txtMsgCode.Text = code : m.txtMessage.Text = "문구 " & code : m.chkKibon.Checked = True
                m.btn_Save.PerformClick()
            Next
            ' Both codes were saved with the default box ticked, and only the later one, 90002,
            ' remains the default.
            Assert.Equal("90002", Scalar("SELECT GROUP_CONCAT(msg_code) FROM smsmsg WHERE msg_default='1'"))
            DoubleClick(m.sprSMSMsg, RowOf(m.sprSMSMsg_Sheet1, 1, "90001"), 1)
            ' Yes answers the confirmation that delete asks first.
            Answering(DialogResult.Yes, Sub() m.btn_Delete.PerformClick())
            Assert.Equal("90002", Scalar("SELECT GROUP_CONCAT(msg_code) FROM smsmsg WHERE msg_code LIKE '9%'"))
            ' The deleted code must also leave the grid, not only the table.
            Assert.Equal(-1, RowOf(m.sprSMSMsg_Sheet1, 1, "90001"))
        Finally
            m.Close()
            Sql("DELETE FROM smsmsg WHERE msg_code LIKE '9%'")
            For Each r As DataRow In defaults.Rows
                Sql("UPDATE smsmsg SET msg_default='1' WHERE msg_code='" & r(0) & "'")
            Next
        End Try
    End Sub

    ' 자동전송 from the CRM window: add a rule (message from the template picker), edit the
    ' double-clicked rule in place, delete it.
    <Fact>
    Public Sub AutoSend_rule_added_edited_in_place_and_deleted()
        ' The text starts with 9, so the cleanup pattern 9시험% removes the rule, and the code 90009
        ' falls under the smsmsg cleanup.
        Const text As String = "9시험 자동전송 문구"
        modCommon.TableExist(modCommon.myCon, "", "clinic", "smsautosend", True)
        Sql("DELETE FROM smsautosend WHERE sas_msg LIKE '9시험%'")
        ' REPLACE lets reruns overwrite template 90009; msg_default 0 keeps it out of the default
        ' checks.
        Sql("REPLACE INTO smsmsg (msg_code, msg_myung, msg_message, msg_default) VALUES ('90009', '시험', '" & text & "', '0')")
        Dim crm = OpenCrm()
        Try
            Answering(DialogResult.Cancel, Sub() Click(crm.btnSMSAutosend),
                      Sub(f)
                          Dim a = DirectCast(f, frmSMSSetup_AutoSend)
                          a.cmbJogun.SelectedIndex = 2 : a.cmbJogun1.SelectedIndex = 1
                          a.txtTermDay.Text = "1" : a.TxtSendTime.Text = "0930"
                          ' The template picker opens over the rule form; the double-click on
                          ' 90009 followed by cmdSend fills TxtMessage, which is checked next.
                          Answering(DialogResult.Cancel, Sub() a.Btn_Message_Search.PerformClick(),
                                    Sub(p)
                                        Dim m = DirectCast(p, frmSMSMessage)
                                        DoubleClick(m.sprSMSMsg, RowOf(m.sprSMSMsg_Sheet1, 1, "90009"), 1)
                                        m.cmdSend.PerformClick()
                                    End Sub)
                          Assert.Equal(text, a.TxtMessage.Text)
                          Answering(DialogResult.Yes, Sub() a.cmdAdd.PerformClick())
                          ' Column 7 holds the message and column 3 the condition text shown for
                          ' the rule just added.
                          Assert.Equal("예 약  환 자", a.sprList_Sheet1.Cells(RowOf(a.sprList_Sheet1, 7, text), 3).Value)
                      End Sub)
            ' Opened again: a double-clicked rule is changed in place, then deleted.
            Dim auto = Scalar("SELECT sas_auto FROM smsautosend WHERE sas_msg='" & text & "'")
            Answering(DialogResult.Cancel, Sub() Click(crm.btnSMSAutosend),
                      Sub(f)
                          Dim a = DirectCast(f, frmSMSSetup_AutoSend)
                          DoubleClick(a.sprList, RowOf(a.sprList_Sheet1, 7, text), 7)
                          a.txtTermDay.Text = "3"
                          Answering(DialogResult.Yes, Sub() a.cmdAdd.PerformClick())
                          Dim rows = Sql("SELECT sas_auto, sas_jogun, sas_jogun1, sas_type, sas_termday, sas_sendtime FROM smsautosend WHERE sas_msg='" & text & "'")
                          Assert.Equal(1, rows.Rows.Count)
                          Assert.Equal("06|01|1|3|0930", String.Join("|", rows.Rows(0).ItemArray.Skip(1)))
                          Assert.Equal(auto, rows.Rows(0)(0))
                          DoubleClick(a.sprList, RowOf(a.sprList_Sheet1, 7, text), 7)
                          Answering(DialogResult.Yes, Sub() a.cmdDelete.PerformClick())
                          Assert.Equal(-1, RowOf(a.sprList_Sheet1, 7, text))
                      End Sub)
            ' After the delete in the second opening, the table holds no row with this text.
            Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM smsautosend WHERE sas_msg='" & text & "'")))
        Finally
            crm.Close()
            Sql("DELETE FROM smsautosend WHERE sas_msg LIKE '9시험%'")
            Sql("DELETE FROM smsmsg WHERE msg_code LIKE '9%'")
        End Try
    End Sub

    ' The SMS code table under the host's toolbar (its public methods): the look-up fills the
    ' fields, Save adds, Save again changes, Saerch lists, Delete removes.
    <Fact>
    Public Sub Code_from_lookup_added_changed_listed_and_deleted()
        Sql("DELETE FROM smsyj WHERE sms_yscode LIKE 'Z9%'")
        ' REPLACE puts code Z9001 into yj so the look-up has a row to find, whatever earlier runs
        ' left behind.
        Sql("REPLACE INTO yj (ys_code, jk_ycode, jk_kormyung, ys_hcode, ys_mcode, ys_yakgu, ys_bunryu) VALUES ('Z9001', 'Z9001', '시험수술', '08', '03', '3', '1')")
        Dim c As New frmSMSSetup_Code(Nothing)
        c.Show() : Pump()
        Try
            c.Txt_UserCode.Text = "Z9001"
            Answering(DialogResult.Cancel, Sub() SendEnter(c.Txt_UserCode),
                      Sub(f)
                          Dim s = DirectCast(f, frmSMSSetup_Code_saerch)
                          DoubleClick(s.spr_Search, RowOf(s.spr_Search_Sheet1, 0, "Z9001"), 0)
                      End Sub)
            Assert.Equal("Z9001|시험수술|08|03", String.Join("|", c.Txt_UserCode.Text, c.Txt_Codename.Text, c.Txt_Hcode.Text, c.Txt_Mcode.Text))
            Answering(DialogResult.OK, Sub() c.Save())
            Assert.Equal("시험수술|08|03", Scalar("SELECT CONCAT_WS('|', sms_myung, sms_hcode, sms_mcode) FROM smsyj WHERE sms_yscode='Z9001'"))
            c.Txt_UserCode.Text = "Z9001" : c.Txt_Codename.Text = "시험수술2" : c.Txt_Hcode.Text = "09" : c.Txt_Mcode.Text = "04"
            Answering(DialogResult.OK, Sub() c.Save())
            ' GROUP_CONCAT would join two rows with a comma, so a single changed value shows that
            ' the second Save updated Z9001 rather than adding a row.
            Assert.Equal("시험수술2|09|04", Scalar("SELECT GROUP_CONCAT(CONCAT_WS('|', sms_myung, sms_hcode, sms_mcode)) FROM smsyj WHERE sms_yscode='Z9001'"))
            c.Txt_Codename.Text = "시험수술"
            c.Saerch()
            Assert.Equal("Z9001", c.spr_Search_Sheet1.Cells(0, 0).Value)
            Assert.Equal(1, c.spr_Search_Sheet1.RowCount)
            ' A single click on row 0 selects the code that Delete removes.
            DoubleClick(c.spr_Search, 0, 0, "CellClickEvent")
            Answering(DialogResult.OK, Sub() c.Delete())
            Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM smsyj WHERE sms_yscode='Z9001'")))
        Finally
            c.Close()
            Sql("DELETE FROM smsyj WHERE sms_yscode LIKE 'Z9%'")
            Sql("DELETE FROM yj WHERE ys_code LIKE 'Z9%'")
        End Try
    End Sub

    ' The site number under the host's toolbar: 조회 shows the provider login of WSREC's site.
    <Fact>
    Public Sub Site_lookup_shows_the_provider_login()
        Dim s As New frmSMSSetup_SiteNO(Nothing)
        s.Show() : Pump()
        Try
            ' The look-up must raise no message box at all.
            Assert.Empty(Answering(DialogResult.OK, Sub() s.Saerch()))
            Assert.Equal("1234567|sampleclinic|smspw0701", String.Join("|", s.Txt_SiteNo.Text, s.Txt_ID.Text, s.Txt_Password.Text))
        Finally
            s.Close()
        End Try
    End Sub

    ' 저장 of the site number: a site the service knows is stored in setup and WSREC as the setting's last field, and
    ' 조회 then shows its login; an unknown one is refused.
    <Fact>
    Public Sub Site_save_checks_the_number_with_the_service()
        ' The stored value is kept so Finally can put it back, since a successful save changes it.
        Dim before = Scalar("SELECT su_value FROM setup WHERE su_kwamok='00' AND su_no='158'")
        Dim s As New frmSMSSetup_SiteNO(Nothing)
        s.Show() : Pump()
        Try
            s.Txt_SiteNo.Text = "7777777"
            Assert.Contains("가맹점코드를 입력하세요", Assert.Single(Answering(DialogResult.OK, Sub() s.Save())))
            Assert.Equal(before, Scalar("SELECT su_value FROM setup WHERE su_kwamok='00' AND su_no='158'"))
            s.Txt_SiteNo.Text = "1234"
            Assert.Empty(Answering(DialogResult.OK, Sub() s.Save()))
            Assert.Equal("01Y,1,1234", modCommon.WSREC.Setup219)
            Assert.Empty(Answering(DialogResult.OK, Sub() s.Saerch()))
            Assert.Equal("1234|testclinic|pass1234", String.Join("|", s.Txt_SiteNo.Text, s.Txt_ID.Text, s.Txt_Password.Text))
            ' The setup row and WSREC.Setup219 hold the same string after the save.
            Assert.Equal("01Y,1,1234", Scalar("SELECT su_value FROM setup WHERE su_kwamok='00' AND su_no='158'"))
        Finally
            s.Close()
            Sql("UPDATE setup SET su_value='" & before & "' WHERE su_kwamok='00' AND su_no='158'")
        End Try
    End Sub

    ' 요금조회 / 전송결과 on the SMS tab open the provider's page at the login address computed
    ' from ItintSMS(site); an unknown site gets no login.
    <Theory>
    <InlineData("BtnSMSCharge", "01Y,1,1234567", "https://127.0.0.1:18081/Login00.aspx?id=sampleclinic&pw=smspw0701&pages=SMSMoney")>
    <InlineData("BtnSMSResult", "01Y,1,1234567", "https://127.0.0.1:18081/Login00.aspx?id=sampleclinic&pw=smspw0701&pages=SMSTSend")>
    <InlineData("BtnSMSResult", "01Y,1,7777777", "https://127.0.0.1:18081/Login00.aspx?id=&pw=&pages=SMSTSend")>
    Public Sub Provider_page_opens_at_the_computed_login_address(button As String, setup219 As String, address As String)
        ' The site number is the last comma field of Setup219; the third case's 7777777 is a site
        ' the service does not know, so the expected address has empty id and pw.
        modCommon.WSREC.Setup219 = setup219
        Dim crm = OpenCrm()
        Try
            ' The toolbar buttons are not public properties, so each one is fetched by name
            ' through reflection and clicked as a BaseItem.
            Click(DirectCast(GetType(frmCrmMain).GetProperty(button, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(crm), DevComponents.DotNetBar.BaseItem))
            Pump()
            Dim page = crm.pnlSMS.Controls.OfType(Of frmSMSsendResultNew)().Single()
            ' The page is hosted in pnlSMS, and its single browser's Address must match the
            ' expected address exactly.
            Assert.Equal(address, page.Controls.OfType(Of CefSharp.WinForms.ChromiumWebBrowser)().Single().Address)
        Finally
            crm.Close()
        End Try
    End Sub

    Private Shared Sub SendEnter(box As Control)
        Raise(box, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub
End Class
