' The DM jobs, run from the CRM window as the host opens it. Own rows: charts 00000101-00000199,
' names starting "디엠".
Imports System.IO
Imports System.Reflection
Imports Xunit
Imports gardeBex

''' <summary>
''' Each test runs against a fresh instance, because xunit constructs the class anew for every test:
''' the constructor reopens the CRM window and resets this class's own rows, and Dispose closes the
''' windows again.
''' </summary>
Public Class DmTests
    Implements IDisposable

    ''' <summary>
    ''' The CRM window whose toolbar buttons (btnSearch, btnSave, btnPrint, btnExcel, btnCancel)
    ''' drive every job here; the DM screens themselves live inside its pnlBody.
    ''' </summary>
    Private ReadOnly crm As frmCrmMain

    Public Sub New()
        ' Open comes first so that the common globals and the shared connection exist before the
        ' CRM window is loaded and before any statement runs.
        Clinic.Open()
        ' INSERT IGNORE leaves an existing kt row alone, so building the class again does not fail
        ' on the key.
        Sql("INSERT IGNORE INTO kt (kt_code, kt_myung) VALUES ('2203', '개인사업자')")
        ' The user record has only UserId set; Pump lets the queued Load and layout work finish
        ' before the form is looked up in OpenForms.
        Call New cls_CrmMain().CRMLoad(New pelnodexVarSetup.clsVarSetup.userRecord With {.UserId = "tester"})
        Pump()
        crm = Application.OpenForms.OfType(Of frmCrmMain)().Last()
        ' Two underscores, then 000001, then two more match any ten-character code with a
        ' two-character prefix over charts 00000100-00000199. For example, '0300000101' is '03' +
        ' '000001' + '01', and the '01' row inserted by the reset test is cleaned too.
        Sql("DELETE FROM dm WHERE dm_code LIKE '__000001__'")
        ' The own wj and bh rows are wiped so that Patient's plain INSERTs do not collide with
        ' rows left by an earlier run.
        Sql("DELETE FROM wj WHERE wj_chart BETWEEN '00000101' AND '00000199'")
        Sql("DELETE FROM bh WHERE bh_chart BETWEEN '00000101' AND '00000199'")
        ' Patients 101 and 102 get yuhyung 04 and patient 103 gets 06; the postcodes differ so
        ' that the postcode and yuhyung filters can each pick a subset.
        Patient("00000101", "디엠가", "8501011234567", "04", "135080")
        Patient("00000102", "디엠나", "0203154234567", "04", "463400")
        Patient("00000103", "디엠다", "7705052234567", "06", "612020")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.OfType(Of frmDMSaerch)().ToList() : f.Close() : Next
        crm.Close()
    End Sub

    Private Shared Sub Patient(chart As String, name As String, jumin As String, yuhyung As String, post As String)
        Sql($"INSERT INTO wj (wj_chart, wj_suname, wj_jumin, wj_birthday, wj_tel, wj_hptel, wj_post, wj_bunji, wj_fymd, wj_lymd, wj_email)
              VALUES ('{chart}', '{name}', '{jumin}', '19{Left(jumin, 6)}', '02-555-0{Right(chart, 3)}', '010-5555-0{Right(chart, 3)}', '{post}', '{Right(chart, 1)}번지', '20200101', '20200110', 'dm{Right(chart, 3)}@x.kr')")
        ' bh_piboname is the name plus '피보'; the lookup test expects '디엠다피보' from it. bh_etc1 '서울'
        ' is replaced by '02' in the register test.
        Sql($"INSERT INTO bh (bh_chart, bh_chymd, bh_yuhyung, bh_piboname, bh_etc1) VALUES ('{chart}', '20200101', '{yuhyung}', '{name}피보', '서울')")
    End Sub

    Private ReadOnly Property Dm As frmDMreference
        Get
            ' The DM screen is a control inside crm.pnlBody, not a form of its own; First throws
            ' if the CRM window is showing another screen.
            Return crm.pnlBody.Controls.OfType(Of frmDMreference)().First()
        End Get
    End Property

    ' A click as the user gives it (also on items and buttons that are hidden in the designer).
    Private Shared Sub Press(c As Object, Optional handler As String = "OnClick", Optional args As Object = Nothing)
        ' A ButtonItem is not a Control, so Raise cannot reach it; its non-public PerformItemClick
        ' is invoked by reflection and the queue is pumped by hand.
        If TypeOf c Is DevComponents.DotNetBar.ButtonItem Then
            c.GetType().GetMethod("PerformItemClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, Nothing)
            Pump()
        Else
            ' Any other argument is treated as a Control; handlers such as OnClick and OnLeave
            ' take EventArgs.Empty when no args are given.
            Raise(c, handler, If(args, EventArgs.Empty))
        End If
    End Sub

    Private Shared Sub Enter(box As Control, text As String)
        ' The text is set first so that the KeyDown handler already sees it, as when a user types
        ' and then presses Enter.
        box.Text = text
        Press(box, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ' The side button of a TextBoxX (the search dialog it opens).
    Private Shared Sub SideButton(box As Control)
        ' The first child Button of the box is taken as its side button.
        Press(box.Controls.OfType(Of Button)().First())
    End Sub

    ' Answers a clsSeek search dialog: searches for text and picks the row that starts with it.
    Private Shared Function Seek(text As String) As Action(Of Form)
        Return Sub(f)
                   ' Only the search dialog is handled; any other dialog Answering meets just gets
                   ' the default result.
                   If f.GetType().Name <> "frmSeek" Then Return
                   f.Controls.OfType(Of TextBox)().First().Text = text
                   f.Controls.OfType(Of Button)().First(Function(b) b.Text = "조회").PerformClick()
                   Dim list = f.Controls.OfType(Of ListView)().First()
                   ' If no row starts with the text yet, First throws, and Answering retries this
                   ' dialog on a later tick, up to 20 times, before the exception surfaces.
                   list.Items.Cast(Of ListViewItem)().First(Function(i) i.Text.StartsWith(text)).Selected = True
                   f.Controls.OfType(Of Button)().First(Function(b) b.Text = "확인").PerformClick()
               End Sub
    End Function

    Private Shared Function Column(sheet As FarPoint.Win.Spread.SheetView, col As Integer) As List(Of String)
        ' Appending "" turns a Nothing cell value into an empty string before CStr.
        Return Enumerable.Range(0, sheet.RowCount).Select(Function(r) CStr(sheet.Cells(r, col).Value & "")).ToList()
    End Function

    Private Sub ChartRange(s As String, e As String)
        ' Checked is set directly and the texts stay short, because no Leave event runs here; the
        ' tests that use this still expect charts from 00000101 up.
        Dm.chk_chart.Checked = True
        Dm.txtSchart.Text = s
        Dm.txtEchart.Text = e
    End Sub

    ' 조회 on the 인적사항 tab builds dmlist from wj/bh with the filters and writes '03'+chart to dm.
    <Fact>
    Public Sub Patient_master_build_fills_the_grid_and_dm()
        ChartRange("101", "199")
        ' Per the test's own note, index 1 on both combos limits the build to yuhyung 04, which
        ' fits 101 and 102 but not 103.
        Dm.CmbsYuhyung.SelectedIndex = 1 : Dm.CmbEYuhyung.SelectedIndex = 1   ' 04 보험 only
        Answering(DialogResult.OK, Sub() Press(crm.btnSearch))
        Assert.Equal({"00000101", "00000102"}, Column(Dm.sprDm.Sheets(0), 0))
        ' The stored postcode 135080 shows in column 3 as 135-080.
        Assert.Equal("135-080", Dm.sprDm.Sheets(0).Cells(0, 3).Value)
        Dim row = Sql("SELECT dm_name, dm_birth, dm_homejuso, dm_hometel, dm_hptel FROM dm WHERE dm_code = '0300000102'").Rows(0)
        ' ItemArray follows the SELECT's column order: name, birth, address, tel, mobile.
        Assert.Equal({"디엠나", "20020315", "경기 성남시 분당구 정자동", "02-555-0102", "010-5555-0102"}, row.ItemArray.Select(Function(v) CStr(v)))
        ' Patient 103 was filtered out, so no '03' row may exist for it.
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM dm WHERE dm_code = '0300000103'")))
    End Sub

    ' Rules of the 인적사항 build: the duplicate prompt's answers, the chart padding, filters left empty, postcode filter.
    <Theory>
    <InlineData("btnNo", "옛이름", 2)>
    <InlineData("btnYes", "디엠가", 2)>
    <InlineData("btnAllYes", "디엠가", 1)>
    <InlineData("btnCancel", "옛이름", 1)>
    Public Sub Duplicate_prompt_answers(button As String, expectedName As String, prompts As Integer)
        ' The first build creates dm rows for 101 and 102; renaming them makes the second build
        ' meet two existing rows.
        ChartRange("101", "102")
        Answering(DialogResult.OK, Sub() Press(crm.btnSearch))
        Sql("UPDATE dm SET dm_name = '옛이름' WHERE dm_code IN ('0300000101', '0300000102')")
        Dim asked As Integer = 0
        ' Expected per button: btnNo keeps 옛이름 and asks for both rows; btnYes overwrites with the
        ' wj name and asks twice; btnAllYes overwrites after one prompt; btnCancel stops after one
        ' prompt and leaves 옛이름.
        Answering(DialogResult.OK, Sub() Press(crm.btnSearch),
                  Sub(f)
                      If TypeOf f IsNot Cmsg Then Return
                      asked += 1
                      ' An assertion failing here throws inside onDialog, so Answering retries the
                      ' dialog up to 20 times before the failure reaches the test.
                      Assert.Contains("이미 존재", DirectCast(f, Cmsg).lblTitle.Text)
                      DirectCast(f.Controls.Find(button, True)(0), Button).PerformClick()
                  End Sub)
        Assert.Equal(prompts, asked)
        Assert.Equal(expectedName, Scalar("SELECT dm_name FROM dm WHERE dm_code = '0300000101'"))
    End Sub

    <Fact>
    Public Sub Rules_padding_empty_filters_postcode_range()
        ' Raising OnClick on a checkbox toggles Checked, as a mouse click does; the assert checks
        ' both the tick and the enabled start box.
        Press(Dm.chk_chart)   ' ticking the chart filter opens its boxes
        Assert.True(Dm.chk_chart.Checked AndAlso Dm.txtSchart.Enabled)
        Dm.txtSchart.Text = "101"
        ' Leaving the box pads the chart to eight digits: "101" becomes "00000101".
        Press(Dm.txtSchart, "OnLeave")
        Assert.Equal("00000101", Dm.txtSchart.Text)
        Dm.txtEchart.Text = "199"
        ' A postcode filter left empty stops with the code's message.
        Dm.chk_Local.Checked = True
        ' chk_Local is ticked while both postcode boxes are empty; Answering returns the
        ' message-box texts so the refusal can be matched.
        Dim seen = Answering(DialogResult.OK, Sub() Press(crm.btnSearch))
        Assert.Contains(seen, Function(t) t.Contains("시작 우편번호가 없습니다"))
        ' Postcodes picked in the search dialog (shown 123-456) select the patients living there.
        Answering(DialogResult.OK, Sub() SideButton(Dm.txt_sLocal), Seek("463400"))
        Answering(DialogResult.OK, Sub() SideButton(Dm.txt_eLocal), Seek("463400"))
        Assert.Equal("463-400", Dm.txt_sLocal.Text)
        Answering(DialogResult.OK, Sub() Press(crm.btnSearch))
        ' Only patient 102 lives at postcode 463400.
        Assert.Equal({"00000102"}, Column(Dm.sprDm.Sheets(0), 0))
    End Sub

    ' 진료내역 tab: diagnosis codes and visit counts over the monthly tables of jinryo01.
    Private Shared Sub Visits()
        ' Each month's jr, js and jy tables are made from their templates in the jinryo01 database
        ' if missing, and only this class's charts are wiped, so runs repeat cleanly.
        For Each ym In {"202001", "202002"}
            For Each k In {"jr", "js", "jy"}
                Sql($"CREATE TABLE IF NOT EXISTS {k}{ym} LIKE {k}_template", "jinryo01")
                Sql($"DELETE FROM {k}{ym} WHERE {k}_chart BETWEEN '00000101' AND '00000199'", "jinryo01")
            Next
        Next
        ' Patient 101 visits on 0105 and 0120, plus 0203 below, three visits in all; patient 102
        ' visits once, on 0107.
        Sql("INSERT INTO jr202001 (jr_chart, jr_saup, jr_ymd, jr_dd, jr_weibgu, jr_yuhyung) VALUES
             ('00000101','01','20200105','05','2','04'), ('00000101','01','20200120','20','2','04'), ('00000102','01','20200107','07','2','04')", "jinryo01")
        Sql("INSERT INTO jr202002 (jr_chart, jr_saup, jr_ymd, jr_dd, jr_weibgu, jr_yuhyung) VALUES ('00000101','01','20200203','03','2','04')", "jinryo01")
        ' Diagnosis M545 belongs to patient 101 and J00 to patient 102; fee code L0001 (below)
        ' appears only for patient 102, in February.
        Sql("INSERT INTO js202001 (js_chart, js_saup, js_ymd, js_dd, js_weibgu, js_yuhyung, js_skcode) VALUES
             ('00000101','01','20200105','05','2','04','M545'), ('00000102','01','20200107','07','2','04','J00')", "jinryo01")
        Sql("INSERT INTO jy202002 (jy_chart, jy_saup, jy_ymd, jy_dd, jy_weibgu, jy_yuhyung, jy_hcode, jy_yscode) VALUES ('00000102','01','20200203','03','2','04','09','L0001')", "jinryo01")
    End Sub

    Private Sub JinryoTab()
        ' The tab is clicked where it shows on the strip, so this fails if the tab is not visible
        ' there.
        ClickOnStrip(Dm.SuperTabItem4)   ' the 진료내역 tab
        ChartRange("101", "199")
        ' The date range covers both seeded months, 2020-01-01 to 2020-02-29.
        Dm.dt_sJinYmd.Value = New Date(2020, 1, 1)
        Dm.dt_eJinYmd.Value = New Date(2020, 2, 29)
    End Sub

    <Fact>
    Public Sub Treatment_history_build_counts_visits_of_the_coded_patients()
        Visits()
        JinryoTab()
        ' Enter on the code box adds the code to SprSk together with its name.
        Enter(Dm.TXT_SK, "M545")   ' code entry by Enter (SKKormyung)
        Assert.Equal("요통", Dm.SprSk.Sheets(0).Cells(0, 1).Value)
        Answering(DialogResult.OK, Sub() Press(crm.btnSearch))
        Assert.Equal({"00000101"}, Column(Dm.sprDm.Sheets(0), 0))
        ' dmlist is read from the "test" database; 3 is patient 101's two January jr rows plus one
        ' February jr row.
        Assert.Equal(3, Convert.ToInt32(Scalar("SELECT dl_haesu FROM dmlist WHERE dl_chart = '00000101'", "test")))
        Assert.Equal("디엠가", Scalar("SELECT dm_name FROM dm WHERE dm_code = '0300000101'"))
    End Sub

    <Theory>
    <InlineData("", "", "1", "1", "00000102")>            ' no codes: every visiting patient, visit range 1..1
    <InlineData("", "L0001", "", "", "00000102")>         ' fee code (jkKormyung by Enter)
    <InlineData("", "", "2", "5", "00000101")>
    Public Sub Rules_codes_and_visit_range(sk As String, ys As String, sIn As String, eIn As String, expected As String)
        ' Traced cases: visit range 1..1 leaves only patient 102 (one visit against patient 101's
        ' three); L0001 is only in patient 102's jy row; range 2..5 leaves only patient 101.
        Visits()
        JinryoTab()
        If ys <> "" Then
            ' The fee-kind combo is set to index 0 before the code is entered, as in the lookup
            ' test before cmdSeek.
            Dm.com_ysgubun.SelectedIndex = 0
            Enter(Dm.txt_code, ys)
            Assert.Equal("일반혈액검사", Dm.SprCode.Sheets(0).Cells(0, 1).Value)
        End If
        ' On a single-line If, every statement after Then, colons included, runs only when sIn is
        ' not empty.
        If sIn <> "" Then Dm.chk_In.Checked = True : Dm.txt_sIn.Text = sIn : Dm.txt_eIn.Text = eIn
        Answering(DialogResult.OK, Sub() Press(crm.btnSearch))
        Assert.Equal({expected}, Column(Dm.sprDm.Sheets(0), 0))
    End Sub

    ' The pickers (clsSeek dialogs) fill the DM screen.
    <Fact>
    Public Sub Lookups_fill_chart_name_postcode_and_code_lists()
        ' The chart picked in the dialog lands in the start-chart box.
        Answering(DialogResult.OK, Sub() SideButton(Dm.txtSchart), Seek("00000102"))
        Assert.Equal("00000102", Dm.txtSchart.Text)
        ' With com_Namegubun at index 1, the name box is filled from bh_piboname, the name plus
        ' '피보' that Patient wrote.
        Dm.com_Namegubun.SelectedIndex = 1
        Answering(DialogResult.OK, Sub() SideButton(Dm.txt_SName), Seek("00000103"))
        Assert.Equal("디엠다피보", Dm.txt_SName.Text)
        ' K297 and S0001 are not written by this class, so they must already exist on the server.
        Answering(DialogResult.OK, Sub() SideButton(Dm.TXT_SK), Seek("K297"))
        Assert.Equal({"K297"}, Column(Dm.SprSk.Sheets(0), 0))
        Dm.com_ysgubun.SelectedIndex = 0
        Answering(DialogResult.OK, Sub() Press(Dm.cmdSeek), Seek("S0001"))
        Assert.Equal("충수절제술", Dm.SprCode.Sheets(0).Cells(0, 1).Value)
        ' The tab index is set directly here; the postcode button then fills TxtHJuso with the
        ' address for 612020.
        Dm.stabMain.SelectedTabIndex = 1
        Answering(DialogResult.OK, Sub() Press(Dm.CmdJPost), Seek("612020"))
        Assert.Equal("부산 해운대구 우동", Dm.TxtHJuso.Text)
    End Sub

    ' 출력 prints sprDm.
    <Fact>
    Public Sub Print_prints_the_dm_list()
        ChartRange("101", "102")
        Answering(DialogResult.OK, Sub() Press(crm.btnSearch))
        ' NewPdf lists ~/PDF before the print starts; Answering clears the print dialogs, and
        ' TableWidth reads how far across page one the table runs.
        Dim pdf = NewPdf(Sub() Answering(DialogResult.OK, Sub() Press(crm.btnPrint)))
        Assert.InRange(TableWidth(pdf), 0.95, 1)   ' landscape: to the last column, 직장명 (a portrait width ends at 0.71)
    End Sub

    ' Excel saves sprDm to the file the user names.
    <Fact>
    Public Sub Excel_saves_the_dm_list()
        ChartRange("101", "102")
        Answering(DialogResult.OK, Sub() Press(crm.btnSearch))
        Dim file = Path.Combine(Path.GetTempPath(), "dm-d5.xlsx")
        ' The earlier file is removed so that the file read back is the one this run saved.
        IO.File.Delete(file)
        ' FileDialog types the full path into the save dialog and presses its Save button.
        Answering(DialogResult.OK, Sub() Press(crm.btnExcel), FileDialog(file, "Save"))
        Dim back As New FarPoint.Win.Spread.FpSpread()
        ' The workbook is read back into a new FpSpread, and 디엠나 is looked for in column 1.
        back.OpenExcel(file, FarPoint.Excel.ExcelOpenFlags.NoFlagsSet)
        Assert.Contains("디엠나", Enumerable.Range(0, back.Sheets(0).RowCount).Select(Function(r) CStr(back.Sheets(0).Cells(r, 1).Value & "")))
    End Sub

    ' 취소 stops the build and empties the list.
    <Fact>
    Public Sub Cancel_empties_the_list_and_raises_SearchCancel()
        ChartRange("101", "102")
        Answering(DialogResult.OK, Sub() Press(crm.btnSearch))
        ' Cancel is pressed after the build has finished: the grid must empty, SearchCancel must
        ' be set, and btnSearch must be enabled again.
        Press(crm.btnCancel)
        Assert.Equal(0, Dm.sprDm.Sheets(0).RowCount)
        Assert.True(crm.SearchCancel)
        Assert.True(crm.btnSearch.Enabled)
    End Sub

    ' 초기화 deletes the '03' rows only.
    <Fact>
    Public Sub Reset_deletes_the_03_rows()
        ChartRange("101", "102")
        Answering(DialogResult.OK, Sub() Press(crm.btnSearch))
        ' A '01' row in the same chart range shows that only '03' rows are removed; the
        ' constructor's LIKE cleans it up next time.
        Sql("INSERT INTO dm (dm_code, dm_name) VALUES ('0100000190', '디엠거래처')")
        ' Yes confirms the deletion prompt.
        Answering(DialogResult.Yes, Sub() Press(Dm.btnDel))
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM dm WHERE dm_code LIKE '03000001__'")))
        Assert.Equal("디엠거래처", Scalar("SELECT dm_name FROM dm WHERE dm_code = '0100000190'"))
        Assert.Equal(0, Dm.sprDm.Sheets(0).RowCount)
    End Sub

    ' 사용자등록: add by 저장, update, save the grid, delete.
    <Fact>
    Public Sub Register_update_save_grid_and_delete_a_recipient()
        ' Address and bh_etc1 are set so that the filled fields can be checked; etc1 '02' shows as
        ' CmbEtcHoching index 1.
        Sql("UPDATE wj SET wj_juso = '서울 강남구' WHERE wj_chart = '00000101'")
        Sql("UPDATE bh SET bh_etc1 = '02' WHERE bh_chart = '00000101'")
        ClickOnStrip(Dm.SuperTabItem2)   ' the 사용자등록 tab
        Enter(Dm.TxtCode, "101")   ' padded, then filled from wj
        Assert.Equal("00000101", Dm.TxtCode.Text)
        Assert.Equal("디엠가", Dm.TxtName.Text)
        Assert.Equal("서울 강남구", Dm.TxtHJuso.Text)
        Assert.Equal(1, Dm.CmbEtcHoching.SelectedIndex)   ' 호칭 02
        Dm.TxtEmail.Text = "dm@x.kr"
        ' The first save adds the row with OK; the second save, on an existing row, needs Yes to
        ' confirm the update.
        Answering(DialogResult.OK, Sub() Press(crm.btnSave))
        Assert.Equal("dm@x.kr", Scalar("SELECT dm_email FROM dm WHERE dm_code = '0300000101'"))
        Dm.TxtName.Text = "디엠가수정"
        Answering(DialogResult.Yes, Sub() Press(crm.btnSave))
        Assert.Equal("디엠가수정", Scalar("SELECT dm_name FROM dm WHERE dm_code = '0300000101'"))
        ' 저장 with no code: the whole grid.
        Press(Dm.ButtonX1)
        Dim sheet = Dm.spr_dmRegistration.Sheets(0)
        Dim r = Column(sheet, 0).IndexOf("00000101")
        ' Column 17 of the registration grid is saved to dm_chamgo.
        sheet.Cells(r, 17).Value = "메모"
        Answering(DialogResult.OK, Sub() Press(crm.btnSave))
        Assert.Equal("메모", Scalar("SELECT dm_chamgo FROM dm WHERE dm_code = '0300000101'"))
        ' DMSaveSearch reloads the grid, so the row is looked up again; the birth shows as
        ' 1985.01.01, from jumin 850101.
        Dm.DMSaveSearch()
        r = Column(sheet, 0).IndexOf("00000101")
        Assert.Equal("1985.01.01", sheet.Cells(r, 2).Value)
        ' 라인삭제 after a double click on the row.
        sheet.ActiveRowIndex = r
        ' The private double-click handler is invoked with row r, column 0, which loads that row
        ' into the form's fields.
        Dm.GetType().GetMethod("spr_dmRegistration_CellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(Dm, {Dm.spr_dmRegistration, New FarPoint.Win.Spread.CellClickEventArgs(r, 0, MouseButtons.Left, False, False)})
        Assert.Equal("00000101", Dm.TxtCode.Text)
        ' btnLindDelete sits on the tab strip, so it is clicked there; Yes confirms the deletion.
        Answering(DialogResult.Yes, Sub() ClickOnStrip(Dm.btnLindDelete))   ' on the strip, beside the tabs
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM dm WHERE dm_code = '0300000101'")))
        Assert.DoesNotContain("00000101", Column(sheet, 0))
    End Sub

    ' DM조회 on 사용자등록 opens frmDMSaerch; it finds a recipient by code and by name and hands it back.
    <Fact>
    Public Sub Search_finds_a_recipient_and_hands_it_back()
        ' The birth 19900704 is expected back split into year, month and day boxes.
        Sql("INSERT INTO dm (dm_code, dm_name, dm_birth) VALUES ('0300000160', '디엠검색', '19900704')")
        ClickOnStrip(Dm.SuperTabItem2)   ' the 사용자등록 tab
        Dim button = Dm.btn_DMSearch   ' whole on screen, and a hidden button takes no click
        ' The button must be the control at its own bottom-middle point, so it is on screen and
        ' not covered, because PerformClick on a hidden button does nothing.
        Assert.Same(button, button.Parent.GetChildAtPoint(New Point(button.Left + button.Width \ 2, button.Bottom - 2)))
        Answering(DialogResult.OK, Sub() button.PerformClick())
        ' The search window is still open after the click and is taken from OpenForms.
        Dim search = Application.OpenForms.OfType(Of frmDMSaerch)().Last()
        Answering(DialogResult.OK, Sub() Enter(search.txt_code, "00000160"))
        Assert.Equal({"00000160"}, Column(search.spr_Search.Sheets(0), 1))
        ' The code box is cleared so that the name search alone decides the result.
        search.txt_code.Text = ""
        Answering(DialogResult.OK, Sub() Enter(search.txt_name, "디엠검색"))
        Assert.Equal({"00000160"}, Column(search.spr_Search.Sheets(0), 1))
        ' Double-clicking the found row hands the recipient to the DM screen and closes the search
        ' window.
        search.GetType().GetMethod("spr_Search_CellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(search, {search.spr_Search, New FarPoint.Win.Spread.CellClickEventArgs(0, 1, MouseButtons.Left, False, False)})
        Assert.Equal({"00000160", "디엠검색", "1990", "07", "04"}, {Dm.TxtCode.Text, Dm.TxtName.Text, Dm.CmbYear.Text, Dm.cmbMonth.Text, Dm.cmbDay.Text})
        Assert.True(search.IsDisposed)
    End Sub

    ' DM명단출력 lists dm, prints a row range, saves Excel, clears.
    <Fact>
    Public Sub Name_list_lists_prints_a_range_and_exports()
        ' 디엠일 has a postcode shown with a dash; the other two have empty postcode and address.
        Sql("INSERT INTO dm (dm_code, dm_name, dm_homepost, dm_homejuso) VALUES
             ('0300000171', '디엠일', '135080', '서울'), ('0300000172', '디엠이', '', ''), ('0300000173', '디엠삼', '', '')")
        Press(crm.btnDMOrder)
        ' btnDMOrder puts frmDMorder into pnlBody, where it is looked up.
        Dim order = crm.pnlBody.Controls.OfType(Of frmDMorder)().First()
        Answering(DialogResult.OK, Sub() Press(crm.btnSearch))
        Dim names = Column(order.spr_Search.Sheets(0), 2)
        Dim first = names.IndexOf("디엠이")
        Assert.True(first >= 0)
        Assert.Equal("135-080", order.spr_Search.Sheets(0).Cells(names.IndexOf("디엠일"), 4).Value)
        order.com_Printgubn.SelectedIndex = 1
        ' The range is 1-based, so first+1..first+2 covers 디엠이 and the row after it.
        order.TxtPrintStart.Text = CStr(first + 1)
        order.TxtPrintEnd.Text = CStr(first + 2)
        Dim pdf = NewPdf(Sub() Answering(DialogResult.OK, Sub() Press(crm.btnPrint)))
        Assert.InRange(TableWidth(pdf), 0.95, 1)   ' landscape: to the last column, E-mail (a portrait width ends at 0.71)
        ' After printing, 디엠일's row must be visible again even if it fell outside the range.
        Assert.True(order.spr_Search.Sheets(0).Rows(names.IndexOf("디엠일")).Visible)   ' rows hidden for the range come back
        Dim file = Path.Combine(Path.GetTempPath(), "dm-d10.xlsx")
        IO.File.Delete(file)
        Answering(DialogResult.OK, Sub() Press(crm.btnExcel), FileDialog(file, "Save"))
        Assert.True(IO.File.Exists(file))
        ' Cancel empties the name list.
        Press(crm.btnCancel)
        Assert.Equal(0, order.spr_Search.Sheets(0).RowCount)
    End Sub

    <Fact>
    Public Sub Range_outside_the_list_is_refused()
        Sql("INSERT INTO dm (dm_code, dm_name) VALUES ('0300000174', '디엠사')")
        Press(crm.btnDMOrder)
        Dim order = crm.pnlBody.Controls.OfType(Of frmDMorder)().First()
        Answering(DialogResult.OK, Sub() Press(crm.btnSearch))
        order.com_Printgubn.SelectedIndex = 1
        order.TxtPrintStart.Text = "1"
        ' The end of the range is one past the last row, so the print must be refused with its
        ' message.
        order.TxtPrintEnd.Text = CStr(order.spr_Search.Sheets(0).RowCount + 1)
        Dim seen = Answering(DialogResult.OK, Sub() Press(crm.btnPrint))
        Assert.Contains(seen, Function(t) t.Contains("범위를 벗어났습니다"))
    End Sub
End Class
