' The SMS관리 tab of the CRM window (frmSMSSend), opened as the host opens it,
' on patients 00000201-00000299 ("문자…"); then the rules the searches share.
Imports Xunit
Imports pelnodexModCommon
Imports gardeBex

''' <summary>
''' Opens the SMS tab through CRMLoad in the constructor and drives frmSMSSend as a user would.
''' SearchBy picks a condition and fills its inputs before 조회. RowsOf, Phones and WaitRows read the
''' grids back. The wait-list, compose, print and Excel tests add recipients by typing, ticking or
''' picking. Patient and Visit seed one chart with consent, today's visit, orders, diagnosis,
''' booking and admission, so every search condition can find the same chart. 서면수취 is reset in the
''' constructor because one theory changes it.
''' </summary>
Public Class SmsSearchTests
    Implements IDisposable

    ''' <summary>
    ''' Used as first and last visit, consent day, and the date of every visit row.
    ''' </summary>
    Private ReadOnly Today As String = Date.Today.ToString("yyyyMMdd")
    Private crm As frmCrmMain
    Private sms As frmSMSSend

    Public Sub New()
        Clinic.Open()
        ' Written consent is off by default, so searches need a consent row; the consent theory
        ' sets it itself.
        modCommon.BaseListR.개인정보동의.서면수취 = False
        Sql("DELETE FROM wj WHERE wj_chart BETWEEN '00000201' AND '00000299'")
        ' Every seeded jumin starts with 80050520, so this clears all of their consent rows.
        Sql("DELETE FROM piinformation WHERE pi_jumin LIKE '80050520%'")
        Call New cls_CrmMain().CRMLoad(New pelnodexVarSetup.clsVarSetup.userRecord With {.UserId = "tester"})
        Pump()
        crm = Application.OpenForms.OfType(Of frmCrmMain)().Last()
        crm.tabCRM.SelectedTabIndex = 1
        Pump()
        sms = crm.pnlSMS.Controls.OfType(Of frmSMSSend)().Single()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        crm.Close()
    End Sub

    ' A patient of ours; consent row unless told otherwise.
    Private Sub Patient(chart As String, name As String, Optional hp As String = Nothing, Optional consent As Boolean = True)
        ' The jumin is 80050520 plus the chart from its fourth character: 00000201 gives
        ' 8005052000201.
        Dim jumin = "80050520" & chart.Substring(3)
        ' Without hp, the phone is 010-5555- plus the chart's last four characters, such as
        ' 010-5555-0201. First and last visit are both today.
        Sql("INSERT INTO wj (wj_chart, wj_suname, wj_jumin, wj_sex, wj_birthday, wj_hptel, wj_fymd, wj_lymd, wj_jinchal, wj_post) VALUES ('" & chart & "','" & name & "','" & jumin & "','F','19800505','" & If(hp, "010-5555-" & chart.Substring(4)) & "','" & Today & "','" & Today & "','01','06236')")
        If consent Then Sql("INSERT INTO piinformation (pi_jumin, pi_ymd, pi_chk2) VALUES ('" & jumin & "','" & Today & "','T')")
        ' The chart's guardian rows are cleared, so no guardian number joins the results.
        Sql("DELETE FROM bohojalist WHERE bo_chart='" & chart & "'")
    End Sub

    ' Today's visit, orders, diagnosis, vaccination, booking and admission of one chart.
    Private Sub Visit(chart As String)
        ' ym names the month's tables (jr, jy and js plus yyyyMM), and dd is the day part.
        Dim ym = Today.Substring(0, 6), dd = Today.Substring(6)
        For Each t In {"jr", "jy", "js"}
            ' Earlier rows of the chart in this month's tables are removed, so each search finds
            ' one visit.
            Sql("DELETE FROM jinryo01." & t & ym & " WHERE " & t & "_chart='" & chart & "'")
        Next
        Sql("INSERT INTO jinryo01.jr" & ym & " (jr_chart,jr_saup,jr_ymd,jr_dd,jr_weibgu,jr_jinchal,jr_chojae) VALUES ('" & chart & "','01','" & Today & "','" & dd & "','2','01','B')")
        ' Two order rows carry S201 and L201. S201 is what condition 10 searches, just as the
        ' diagnosis K201 below serves condition 11.
        Sql("INSERT INTO jinryo01.jy" & ym & " (jy_chart,jy_saup,jy_ymd,jy_dd,jy_weibgu,jy_jinchal,jy_hcode,jy_yscode) VALUES ('" & chart & "','01','" & Today & "','" & dd & "','2','01','08','S201'),('" & chart & "','01','" & Today & "','" & dd & "','2','01','09','L201')")
        Sql("INSERT INTO jinryo01.js" & ym & " (js_chart,js_saup,js_ymd,js_dd,js_weibgu,js_jinchal,js_skcode) VALUES ('" & chart & "','01','" & Today & "','" & dd & "','2','01','K201')")
        Sql("REPLACE INTO irinfo (Chart,jDate) VALUES ('" & chart & "','" & Today & "')")
        Sql("DELETE FROM yk WHERE yk_chart='" & chart & "'")
        ' The booking copies the name from wj, so Patient must have run first, or the Scalar
        ' result has no ToString. Time 103000 is what condition 6 shows.
        Sql("INSERT INTO yk (yk_chart,yk_suname,yk_ykymd,yk_yktime,yk_gubun,yk_jinchal) VALUES ('" & chart & "','" & Scalar("SELECT wj_suname FROM wj WHERE wj_chart='" & chart & "'").ToString() & "','" & Today & "','103000','1','01')")
        Sql("REPLACE INTO it (it_chart,it_saup,it_ibymd,it_teymd,it_jinchal) VALUES ('" & chart & "','01','" & Today & "','" & Today & "','01')")
        Sql("REPLACE INTO ich (ch_chart,ch_ibymd,ch_gubun,ch_startymd,ch_endymd) VALUES ('" & chart & "','" & Today & "','0','" & Today & "','" & Today & "')")
    End Sub

    ' Picks a condition as a person would and presses 조회; returns the dialogs seen.
    Private Function SearchBy(n As Integer) As List(Of String)
        ' cmbJogun is zero-based while n follows the screen's 1-based numbering, so n 9 is index
        ' 8, 차트번호.
        sms.cmbJogun.SelectedIndex = n - 1
        Pump()
        ' chkChartall is ticked so that no chart range narrows the search.
        sms.chkChartall.Checked = True
        Select Case n
            Case 10, 11
                ' Conditions 10 and 11 search a code list: a single row holding S201 or K201, the
                ' codes Visit wrote.
                sms.SprCode.Sheets(0).RowCount = 1
                sms.SprCode.Sheets(0).Cells(0, 0).Value = If(n = 10, "S201", "K201")
            Case 12
                sms.txt_ages_YY.Text = "40" : sms.txt_agee_YY.Text = "50"
            Case 13
                sms.optPost.Checked = True
                ' The postcode range goes in as three-character halves, 062000 to 062999.
                sms.txtSPost1.Text = "062" : sms.txtSPost2.Text = "000" : sms.txtEPost1.Text = "062" : sms.txtEPost2.Text = "999"
        End Select
        Return Answering(DialogResult.OK, Sub() crm.btnSearch.PerformClick())
    End Function

    ' The search grid's rows of one chart: chart|name|phone|age|sex|date|time.
    Private Function RowsOf(chart As String) As List(Of String)
        Dim r As New List(Of String)
        With sms.spr_Search.Sheets(0)
            For i = 0 To .RowCount - 1
                ' Column 1 holds the chart, and columns 1 to 7 are joined, so field 0 is the chart
                ' and field 2 the phone.
                If CStr(.Cells(i, 1).Value) = chart Then r.Add(String.Join("|", Enumerable.Range(1, 7).Select(Function(c) CStr(.Cells(i, c).Value))))
            Next
        End With
        Return r
    End Function

    Private Function Phones() As List(Of String)
        With sms.spr_Search.Sheets(0)
            Return Enumerable.Range(0, .RowCount).Select(Function(i) CStr(.Cells(i, 3).Value)).ToList()
        End With
    End Function

    Private Sub Invoke(handler As String, e As EventArgs)
        ' Handlers take (sender, e), so the screen itself is passed as the sender.
        GetType(frmSMSSend).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(sms, {sms, e})
    End Sub

    ' Picks the first row of a search dialog (the clsSeek stand-in) and confirms it.
    Private Shared Function PickFirst(seek As String) As Action(Of Form)
        Return Sub(f)
                   ' Types the search text into the first text box, lists the results, selects the
                   ' first one and confirms.
                   f.Controls.OfType(Of TextBox)().First().Text = seek
                   f.Controls.OfType(Of Button)().First(Function(b) b.Text = "조회").PerformClick()
                   f.Controls.OfType(Of ListView)().First().Items(0).Selected = True
                   f.Controls.OfType(Of Button)().First(Function(b) b.Text = "확인").PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub Open_fills_sender_default_message_and_conditions()
        Assert.Equal("샘플의원", sms.txtSendName.Text)
        Assert.Equal("0212345678", sms.txtSendNo.Text)
        Assert.Equal(CStr(Scalar("SELECT msg_message FROM smsmsg WHERE msg_default='1'")).Trim(), sms.txtMessage.Text)
        Assert.Equal(15, sms.cmbJogun.Items.Count)
        Assert.StartsWith("01", sms.CmbSaup.Text)
    End Sub

    <Theory>
    <InlineData(1)> <InlineData(2)> <InlineData(3)> <InlineData(4)> <InlineData(5)>
    <InlineData(6)> <InlineData(7)> <InlineData(8)> <InlineData(9)> <InlineData(10)>
    <InlineData(11)> <InlineData(12)> <InlineData(13)> <InlineData(14)> <InlineData(15)>
    Public Sub Search_lists_our_patient_under_each_condition(n As Integer)
        Patient("00000201", "문자일", hp:="010-0555-0201")   ' a middle part that begins with 0 keeps it
        Visit("00000201")
        Dim seen = SearchBy(n)
        ' Assert.Single also shows the chart is not listed twice under the condition.
        Dim row = Assert.Single(RowsOf("00000201"))
        ' No message box may appear under any condition.
        Assert.Empty(seen)
        Dim f = row.Split("|"c)
        Assert.Equal("문자일", f(1))
        ' Dashes are ignored, but the digits must keep the 0 that starts the middle part.
        Assert.Equal("01005550201", f(2).Replace("-", ""))
        If n = 6 Then Assert.Equal({"", Today, "103000"}, {f(4), f(5), f(6)}) ' 성별 stays empty
        ' Under conditions 12 and 15, field 3 is the age and field 4 the sex.
        If n = 12 OrElse n = 15 Then Assert.Equal({"46", "F"}, {f(3), f(4)})
    End Sub

    <Fact>
    Public Sub Search_without_condition_loads_names_and_phones_from_Excel()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "문자_s3.xls")
        Dim fp As New FarPoint.Win.Spread.FpSpread
        fp.Sheets.Add(New FarPoint.Win.Spread.SheetView)
        With fp.Sheets(0)
            .RowCount = 3 : .ColumnCount = 2
            .Cells(0, 0).Value = "이름" : .Cells(0, 1).Value = "휴대폰"
            .Cells(1, 0).Value = "문자엑셀" : .Cells(1, 1).Value = "010-5555-0203"
            .Cells(2, 0).Value = "문자엑셀2" : .Cells(2, 1).Value = "010-5555-0204"
        End With
        fp.SaveExcel(file)
        ' With no condition chosen, 조회 asks whether to load an Excel file. Yes answers that, and
        ' the open dialog is given this file.
        Dim seen = Answering(DialogResult.Yes, Sub() crm.btnSearch.PerformClick(), FileDialog(file, "Open"))
        Assert.Contains(seen, Function(s) s.Contains("엑셀파일로"))
        ' The header row is skipped: the first data row lands in grid row 0, with the name in
        ' column 2 and the phone in column 3.
        Assert.Equal({"문자엑셀", "010-5555-0203"}, {sms.spr_Search.Sheets(0).Cells(0, 2).Value, sms.spr_Search.Sheets(0).Cells(0, 3).Value})
        Assert.Equal(2, sms.spr_Search.Sheets(0).RowCount)
    End Sub

    <Fact>
    Public Sub Save_on_the_search_tab_writes_the_list_to_Excel()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "문자_s10.xls")
        ' The file is deleted first, so reading it back proves this save wrote it.
        IO.File.Delete(file)
        With sms.spr_Search.Sheets(0)
            .RowCount = 1 : .Cells(0, 2).Value = "문자저장" : .Cells(0, 3).Value = "010-5555-0210"
        End With
        ' OK answers the question too (anything but No goes on) and is what the save dialog returns.
        Answering(DialogResult.OK, Sub() crm.btnSave.PerformClick(), FileDialog(file, "Save"))
        Dim back As New FarPoint.Win.Spread.FpSpread
        back.Sheets.Add(New FarPoint.Win.Spread.SheetView)
        back.Sheets(0).OpenExcel(file, 0)
        ' The grid's name and phone columns come out as columns 0 and 1 of the file.
        Assert.Equal({"문자저장", "010-5555-0210"}, {back.Sheets(0).Cells(0, 0).Value, back.Sheets(0).Cells(0, 1).Value})
    End Sub

    <Fact>
    Public Sub Code_and_postcode_pickers_fill_the_conditions()
        ' Code and postcode rows are written so each picker has a known first hit.
        Sql("REPLACE INTO jk (jk_code, jk_kormyung, jk_ymd) VALUES ('S201', '문자수술', '20000101')")
        Sql("REPLACE INTO sk (sk_code, sk_kormyung, sk_ymd) VALUES ('K201', '문자상병', '20000101')")
        Sql("REPLACE INTO pt (pt_post, pt_myung) VALUES ('062010', '문자동')")
        ' Index 9 is condition 10, order codes. The code grid is emptied so the picked code lands
        ' in row 0.
        sms.cmbJogun.SelectedIndex = 9
        sms.SprCode.Sheets(0).RowCount = 0
        Answering(DialogResult.OK, Sub() sms.BtncodeSeek.PerformClick(), PickFirst("S201"))
        Assert.Equal("S201", sms.SprCode.Sheets(0).Cells(0, 0).Value)
        sms.cmbJogun.SelectedIndex = 10
        sms.txtcode.Text = "K201"
        ' Enter in the code box opens the code search, where a double click on its first row takes
        ' that code.
        Answering(DialogResult.OK, Sub() Invoke("txt_code_KeyDown", New KeyEventArgs(Keys.Enter)),
                  Sub(f)
                      GetType(frmSMSCode_Saerch).GetMethod("spr_Search_CellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {f, New FarPoint.Win.Spread.CellClickEventArgs(0, 0, MouseButtons.Left, False, False)})
                  End Sub)
        With sms.SprCode.Sheets(0)
            ' Only K201 remains, so switching to condition 11 cleared the S201 row.
            Assert.Equal({"K201"}, Enumerable.Range(0, .RowCount).Select(Function(i) CStr(.Cells(i, 0).Value)).ToArray())
        End With
        sms.cmbJogun.SelectedIndex = 12
        sms.optPost.Checked = True
        Answering(DialogResult.OK, Sub() sms.cmdSPtSeek.PerformClick(), PickFirst("062010"))
        ' The picked 062010 is split into 062 and 010.
        Assert.Equal({"062", "010"}, {sms.txtSPost1.Text, sms.txtSPost2.Text})
    End Sub

    Private Sub InvokeOn(target As Object, handler As String, e As EventArgs)
        target.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {target, e})
    End Sub

    ' Searches charts from..to (condition 09) and ticks every row found.
    Private Sub SearchCharts(from As String, [to] As String)
        ' Index 8 is condition 09, charts. chkChartall is cleared so the typed range applies.
        sms.cmbJogun.SelectedIndex = 8
        Pump()
        sms.chkChartall.Checked = False
        sms.txtSChart.Text = from : sms.txtEChart.Text = [to]
        Answering(DialogResult.OK, Sub() crm.btnSearch.PerformClick())
    End Sub

    ' A left click on a column's header, where the user clicks.
    Private Shared Sub ClickHeader(spr As FarPoint.Win.Spread.FpSpread, col As Integer)
        With spr.Sheets(0)
            ' x is the header's middle: the row header's width if shown, plus the widths of the
            ' columns before, plus half of this column. For col 0 with no row header, that is half
            ' of column 0's width; y 3 lies inside the header row.
            Dim x = If(.RowHeader.Visible, .RowHeader.Columns(0).Width, 0) + Enumerable.Range(0, col).Sum(Function(c) .Columns(c).Width) + .Columns(col).Width / 2
            Raise(spr, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, CInt(x), 3, 0))
        End With
    End Sub

    Private Function WaitRows() As List(Of String)
        With sms.sprWaitList.Sheets(0)
            ' Reads each row as name|phone, looking the columns up by tag.
            Return Enumerable.Range(0, .RowCount).Select(Function(i) CStr(.Cells(i, .Columns("name").Index).Value & "|" & .Cells(i, .Columns("phone").Index).Value)).ToList()
        End With
    End Function

    <Fact>
    Public Sub Wait_list_takes_checked_rows_typed_and_picked_patients_and_deletes()
        Patient("00000201", "문자일")
        Patient("00000202", "문자이")
        SearchCharts("00000201", "00000201")
        ClickHeader(sms.spr_Search, 0)   ' the "C" header ticks every row
        Assert.True(CBool(sms.spr_Search.Sheets(0).Cells(0, 0).Value))
        ' btnListDelivery moves the ticked search rows into the wait list.
        Answering(DialogResult.OK, Sub() sms.btnListDelivery.PerformClick())
        sms.TxtName.Text = "문자손"
        sms.txtHpPhone.Text = "01055550203"
        ' Enter in the phone box adds the typed name and number, which then show with dashes.
        Invoke("txt_Receive_Tel_KeyDown", New KeyEventArgs(Keys.Enter))
        ' Double-clicking the name box opens the patient search, and the first hit for 00000202 is
        ' added.
        Answering(DialogResult.OK, Sub() Invoke("TxtName_MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)), PickFirst("00000202"))
        Assert.Equal({"문자일|010-5555-0201", "문자손|010-5555-0203", "문자이|010-5555-0202"}, WaitRows())
        ' Adding recipients leaves the wait-list tab, index 1, selected.
        Assert.Equal(1, sms.stcSMSlist.SelectedTabIndex)
        ' Row 1 is the typed entry, and the delete removes the active row.
        sms.sprWaitList.Sheets(0).SetActiveCell(1, 2)
        sms.btn_uChoice_delete.PerformClick()
        Assert.Equal({"문자일|010-5555-0201", "문자이|010-5555-0202"}, WaitRows())
    End Sub

    <Fact>
    Public Sub Compose_takes_a_template_tokens_and_symbols_and_counts_SMS_and_LMS()
        Sql("REPLACE INTO smsmsg (msg_code, msg_myung, msg_message, msg_default) VALUES ('T201', '문자안내', '[NAME]님 [송신자]', '0')")
        Answering(DialogResult.OK, Sub() sms.btn_Message_call.PerformClick(),
                  Sub(f)
                      Dim m = CType(f, frmSMSMessage)
                      With m.sprSMSMsg.Sheets(0)
                          ' The T201 row is made active by its 코드 cell. The double click's own
                          ' arguments name row 0, so the test relies on the active row being used.
                          .SetActiveCell(Enumerable.Range(0, .RowCount).First(Function(i) CStr(.Cells(i, .Columns("코드").Index).Value) = "T201"), 1)
                      End With
                      InvokeOn(m, "sprSMSMsg_CellDoubleClick", New FarPoint.Win.Spread.CellClickEventArgs(0, 1, MouseButtons.Left, False, False))
                      m.cmdSend.PerformClick()
                  End Sub)
        Assert.Equal("[NAME]님 [송신자]", sms.txtMessage.Text)
        sms.txtMessage.SelectionStart = sms.txtMessage.Text.Length
        ' The phrase label inserts at the caret, which was just set to the end.
        InvokeOn(sms, "lab_SMS_Ment5_Click", EventArgs.Empty)
        sms.spr_Message.ActiveSheet.Cells(0, 0).Value = "★"
        sms.txtMessage.SelectionStart = 0
        ' The symbol from the symbol grid goes in at the caret, now at 0.
        InvokeOn(sms, "spr_Message_CellDoubleClick", New FarPoint.Win.Spread.CellClickEventArgs(0, 0, MouseButtons.Left, False, False))
        Assert.Equal("★[NAME]님 [송신자]" & sms.lab_SMS_Ment5.Text, sms.txtMessage.Text)
        sms.TxtName.Text = "문자" : sms.txtHpPhone.Text = "01055550204"
        Invoke("txt_Receive_Tel_KeyDown", New KeyEventArgs(Keys.Enter))
        sms.TxtName.Text = New String("가"c, 50) : sms.txtHpPhone.Text = "01055550205"
        Invoke("txt_Receive_Tel_KeyDown", New KeyEventArgs(Keys.Enter))
        sms.btnGunsuChk.PerformClick()
        ' Both counts read 1, so the short-named recipient and the one whose 50-character name
        ' fills [NAME] land in different counts.
        Assert.Equal({"1", "1"}, {sms.txtSendCount1.Text, sms.txtSendCount2.Text})
        ' A phrase put before a long message keeps all of the message.
        sms.txtMessage.Text = New String("나"c, 120) : sms.txtMessage.SelectionStart = 0
        InvokeOn(sms, "lab_SMS_Ment1_Click", EventArgs.Empty)
        Assert.Equal(sms.lab_SMS_Ment1.Text & New String("나"c, 120), sms.txtMessage.Text)
    End Sub

    <Fact>
    Public Sub Print_sends_the_wait_list_to_the_printer()
        sms.TxtName.Text = "문자출력" : sms.txtHpPhone.Text = "01055550206"
        Invoke("txt_Receive_Tel_KeyDown", New KeyEventArgs(Keys.Enter))
        ' The wait-list tab is selected through its handler, so printing works on that list.
        Invoke("SuperTabItem2_Click", EventArgs.Empty)
        Dim seen As List(Of String) = Nothing
        Dim pdf = NewPdf(Sub() seen = Answering(DialogResult.OK, Sub() crm.btnPrint.PerformClick(), AddressOf PrintFromPreview))
        Assert.DoesNotContain(seen, Function(t) t.Contains("인쇄할 데이터가"))
        Assert.NotNull(pdf)   ' printed from the preview
        Assert.InRange(TableWidth(pdf), 0.95, 1)   ' every column, to 차트번호
    End Sub

    <Fact>
    Public Sub Wait_list_is_saved_to_Excel_and_loaded_back_with_its_comments()
        sms.TxtName.Text = "문자엑셀" : sms.txtHpPhone.Text = "01055550207"
        Invoke("txt_Receive_Tel_KeyDown", New KeyEventArgs(Keys.Enter))
        With sms.sprWaitList.Sheets(0)
            .Cells(0, .Columns("ment01").Index).Value = "M1"
            .Cells(0, .Columns("ment02").Index).Value = "M2"
        End With
        Dim xlsx = IO.Path.Combine(IO.Path.GetTempPath(), "문자_대기.xlsx")
        IO.File.Delete(xlsx)
        ' Save and open are the CRM window's private handlers, called directly, with the file
        ' dialogs given this .xlsx.
        Dim seen = Answering(DialogResult.OK, Sub() InvokeOn(crm, "btnExcelSave_Click", EventArgs.Empty), FileDialog(xlsx, "Save"))
        Assert.Contains(seen, Function(t) t.Contains("엑셀로 저장되었습니다"))
        ' The list is emptied, so the load alone must bring the row back.
        sms.sprWaitList.Sheets(0).RowCount = 0
        Answering(DialogResult.OK, Sub() InvokeOn(crm, "btnExcelOpen_Click", EventArgs.Empty),
                  FileDialog(xlsx, "Open"))
        ' After the round trip, the phone reads as plain digits, unlike the dashed form shown when
        ' it was typed.
        Assert.Equal({"문자엑셀|01055550207"}, WaitRows())
        With sms.sprWaitList.Sheets(0)
            Assert.Equal({"M1", "M2"}, {.Cells(0, .Columns("ment01").Index).Value, .Cells(0, .Columns("ment02").Index).Value})
        End With
    End Sub

    ' The rules every search shares (shown here through 01 신환 and 09 차트번호).
    <Theory>
    <InlineData(False)> <InlineData(True)>
    Public Sub Consent_is_needed_unless_the_clinic_holds_written_consent(written As Boolean)
        Patient("00000211", "문자동의", consent:=True)
        Patient("00000212", "문자무동의", consent:=False)
        ' The flag is set before searching. True lets 212 through without a consent row, and false
        ' drops it.
        modCommon.BaseListR.개인정보동의.서면수취 = written
        SearchCharts("00000211", "00000212")
        Assert.Single(RowsOf("00000211"))
        Assert.Equal(If(written, 1, 0), RowsOf("00000212").Count)
    End Sub

    <Fact>
    Public Sub A_landline_and_a_second_same_name_and_phone_are_dropped()
        Patient("00000213", "문자유선", hp:="02-123-4567")
        Patient("00000214", "문자중복", hp:="010-5555-0214")
        Patient("00000215", "문자중복", hp:="010-5555-0214")
        Patient("00000216", "문자신환")
        ' Patient made today the first visit, so all four charts count as new patients before the
        ' phone rules apply.
        SearchBy(1)
        Assert.Empty(RowsOf("00000213"))
        Assert.Equal(1, RowsOf("00000214").Count + RowsOf("00000215").Count)
        Assert.Single(RowsOf("00000216"))
    End Sub

    <Fact>
    Public Sub A_month_without_a_visit_table_is_reported()
        Patient("00000217", "문자연령")
        ' Index 11 is condition 12, age. OptWE and the two dates pick a visit period in a month
        ' with no visit table, which is reported instead of searched.
        sms.cmbJogun.SelectedIndex = 11
        Pump()
        sms.OptWE.Checked = True
        sms.dt_Receive_startday.Value = New Date(2001, 1, 1)
        sms.dt_Receive_Endday.Value = New Date(2001, 1, 31)
        sms.txt_ages_YY.Text = "40" : sms.txt_agee_YY.Text = "50"
        Dim seen = Answering(DialogResult.OK, Sub() crm.btnSearch.PerformClick())
        Assert.Contains(seen, Function(t) t.Contains("진료 기록이 없습니다"))
        Assert.Empty(RowsOf("00000217"))
    End Sub
End Class
