Imports DevComponents.DotNetBar
Imports System.Runtime.InteropServices
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon
Imports DevComponents.DotNetBar.Rendering
Imports pelnodexModComSpread
Imports pelnodexVarSetup

''' <summary>
''' Hosts the CRM screen, a two-tab shell whose DM tab and SMS tab each embed one page form at a
''' time into a panel (pnlBody or pnlSMS) and route a shared toolbar (New, Search, Save, Cancel,
''' Print, Excel) to that page. Each page button clears the panel with FormClear, records its own
''' caption in ButtonText, builds the page form with this form as owner, and docks it with
''' FormSetting. The toolbar handlers then Select Case on ButtonText to pick the page method, and
''' most fall back to the DM reference form. The SMS charge and result pages load an embedded
''' browser at a URL that SMSResultWebAccess builds from setup strings and a web-service lookup.
''' Excel import and export move the SMS wait list through an off-screen spreadsheet, and
''' DuplicateChk drops repeated name-and-phone rows on import.
''' </summary>
Public Class frmCrmMain
    ''' <summary>
    ''' Mode key for the toolbar: every page button stores its own Text here, and the toolbar
    ''' handlers compare it against literal captions such as "DM등록" and "SMS전송", so renaming a
    ''' button's caption sends its clicks into Case Else.
    ''' </summary>
    Friend ButtonText As String = ""
    Public Message_Flag As Integer = 0
    Public Main_From_Name As String = ""
    ''' <summary>
    ''' Each embedded page form is held here so the toolbar handlers can call into the page
    ''' currently shown; a page button replaces the instance each time it is clicked.
    ''' </summary>
    Private Property frmDMreference As frmDMreference
    Private Property frmDMorder As frmDMorder
    Private Property frmSMSSend As frmSMSSend
    Private Property frmSMSwebResult As frmSMSwebResult
    Private Property frmSMSsendResultNew As frmSMSsendResultNew
    Private Property frmSMSSetup_SiteNO As frmSMSSetup_SiteNO
    Private Property frmSMSSetup_AutoSend As frmSMSSetup_AutoSend
    Private Property frmSMSSetup_Code As frmSMSSetup_Code
    Private Property frmSMSMessage As frmSMSMessage

    Private Property FrmKakaoBiz As FrmKakaoBiz
    Private Property NoSendList As FrmNoSendList

    Friend LoginAuto As Integer
    Friend mUsrR As pelnodexVarSetup.clsVarSetup.userRecord
    Private SMS_Admin As String = ""
    Public SMS_TextMessage As String = ""
    ''' <summary>
    ''' Shared stop flag: the Cancel handler sets it True, and New and Search reset it to False just
    ''' before they start a page's query.
    ''' </summary>
    Public SearchCancel As Boolean

    Public Declare Ansi Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal uMsg As Integer, ByVal WParam As IntPtr, ByVal LParam As IntPtr) As Integer
    Public Declare Ansi Function GetInputState Lib "user32" () As Integer

    ''' <summary>
    ''' Builds a custom DotNetBar button colour table named "MyColors1" with separate Default,
    ''' MouseOver and Pressed states, then registers it with the global renderer.
    ''' </summary>
    Public Sub mycolor()
        Dim cbiColorTable1 As New Office2007ButtonItemColorTable()
        cbiColorTable1.Name = "MyColors1"
        cbiColorTable1.Default = New Office2007ButtonItemStateColorTable()
        ' Start and End are the same colour in every gradient pair, so each state paints as a flat
        ' fill rather than a gradient.
        cbiColorTable1.Default.TopBackground.Start = Color.FromArgb(197, 220, 239)
        cbiColorTable1.Default.TopBackground.End = Color.FromArgb(197, 220, 239)
        cbiColorTable1.Default.BottomBackground.Start = Color.FromArgb(197, 220, 239)
        cbiColorTable1.Default.BottomBackground.End = Color.FromArgb(197, 220, 239)
        cbiColorTable1.Default.Text = Color.DarkBlue
        cbiColorTable1.MouseOver = New Office2007ButtonItemStateColorTable()
        cbiColorTable1.MouseOver.TopBackground.Start = Color.FromArgb(84, 156, 216)
        cbiColorTable1.MouseOver.TopBackground.End = Color.FromArgb(84, 156, 216)
        cbiColorTable1.MouseOver.BottomBackground.Start = Color.FromArgb(84, 156, 216)
        cbiColorTable1.MouseOver.BottomBackground.End = Color.FromArgb(84, 156, 216)
        cbiColorTable1.MouseOver.BottomBackgroundHighlight.Start = Color.FromArgb(84, 156, 216)
        cbiColorTable1.MouseOver.BottomBackgroundHighlight.End = Color.FromArgb(84, 156, 216)
        cbiColorTable1.MouseOver.Text = Color.White
        cbiColorTable1.Pressed = New Office2007ButtonItemStateColorTable()
        cbiColorTable1.Pressed.TopBackground.Start = Color.FromArgb(145, 173, 197)
        cbiColorTable1.Pressed.TopBackground.End = Color.FromArgb(145, 173, 197)
        cbiColorTable1.Pressed.BottomBackground.Start = Color.FromArgb(145, 173, 197)
        cbiColorTable1.Pressed.BottomBackground.End = Color.FromArgb(145, 173, 197)
        cbiColorTable1.Pressed.BottomBackgroundHighlight.Start = Color.FromArgb(145, 173, 197)
        cbiColorTable1.Pressed.BottomBackgroundHighlight.End = Color.FromArgb(145, 173, 197)
        cbiColorTable1.Pressed.Text = Color.White

        ' The table is only registered when the global renderer is an Office2007Renderer; under
        ' any other renderer this method changes nothing.
        If TypeOf GlobalManager.Renderer Is Office2007Renderer Then
            Dim myRenderer As Office2007Renderer = CType(GlobalManager.Renderer, Office2007Renderer)
            ' Caps growth of the shared colour list: once it holds more than eight tables, later
            ' constructions of this form add nothing more.
            If (myRenderer.ColorTable.ButtonItemColors.Count <= 8) Then
                myRenderer.ColorTable.ButtonItemColors.Add(cbiColorTable1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The colour table is registered after InitializeComponent and before the form is first shown.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        Call mycolor()
    End Sub
    ''' <summary>
    ''' Writes the logout record using LoginAuto and mUsrR; nothing in this form assigns either
    ''' field, so they carry whatever the opener set.
    ''' </summary>
    Private Sub frmCrmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call LoginLogInsert_Out(LoginAuto, mUsrR, "CRM")
    End Sub

    ''' <summary>
    ''' Pins the window to the top-left at 1260×800, makes sure the "dm" table exists, and sets the
    ''' SMS charge and result buttons from Setup219.
    ''' </summary>
    Private Sub frmCrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DesktopLocation = New Point(0, 0)
        Me.Size = New Size(1260, 800)

        ' The "dm" table is created in WSREC.DBDir through myCon only when TableExist reports it
        ' missing, so repeated loads leave an existing table alone.
        If TableExist(myCon, "", WSREC.DBDir, "dm", False) = False Then TableCreate(myCon, "", WSREC.DBDir, "dm")

        Me.KeyPreview = True

        ' Both buttons are disabled only when the third character of Setup219 is not "Y" and the
        ' text from position 5 on is not exactly seven characters long; either test passing
        ' enables them.
        If Mid(WSREC.Setup219, 3, 1) <> "Y" And Len(Mid(WSREC.Setup219, 5)) <> 7 Then
            BtnSMSCharge.Enabled = False
            BtnSMSResult.Enabled = False
        Else
            BtnSMSCharge.Enabled = True
            BtnSMSResult.Enabled = True
        End If

        ' Hooks the item panel clicks to ItemPanelClickEventHandler, which turns the Excel button
        ' on or off for SMS sub-pages.
        AddHandler ItemPanel2.ItemClick, AddressOf ItemPanelClickEventHandler
    End Sub
    ''' <summary>
    ''' Drops the references to the DM and SMS page forms, empties ButtonText and disposes every
    ''' control in the given panel, so the next page starts from an empty panel.
    ''' </summary>
    Private Sub FormClear(ByVal pnl As PanelEx)
        frmDMreference = Nothing
        frmDMorder = Nothing
        frmSMSSend = Nothing
        frmSMSwebResult = Nothing
        frmSMSSetup_AutoSend = Nothing
        frmSMSSetup_Code = Nothing
        frmSMSMessage = Nothing
        frmSMSsendResultNew = Nothing

        ButtonText = ""

        ' Walks backward because each Remove shifts the later controls down; a forward index would
        ' skip every second control.
        For i As Integer = pnl.Controls.Count - 1 To 0 Step -1
            Dim obj As Control = pnl.Controls(i)
            pnl.Controls.Remove(obj)
            obj.Dispose()
        Next

    End Sub
    ''' <summary>
    ''' Embeds a form as a child page that fills the panel.
    ''' </summary>
    Private Sub FormSetting(ByVal frm As Form, ByVal pnl As PanelEx)
        ' A Form must have TopLevel set to False before it can be added to another control's
        ' Controls collection; adding a top-level form throws.
        frm.TopLevel = False
        frm.FormBorderStyle = FormBorderStyle.None
        frm.Dock = DockStyle.Fill
        frm.BringToFront()
        pnl.Controls.Add(frm)
    End Sub

    ''' <summary>
    ''' Docks the first form to the left and adds the second beside it; frm2 is added without
    ''' TopLevel being cleared, so the caller has to have cleared it already or Controls.Add throws.
    ''' </summary>
    Private Sub FormSetting2(ByVal frm As Form, ByVal frm2 As Form, ByVal pnl As PanelEx)
        frm.TopLevel = False
        frm.FormBorderStyle = FormBorderStyle.None
        frm.Dock = DockStyle.Left
        frm.BringToFront()
        pnl.Controls.Add(frm)
        pnl.Controls.Add(frm2)
    End Sub

    ''' <summary>
    ''' Opens the DM registration page and enables New, Search, Save and Cancel for it.
    ''' </summary>
    Private Sub btnDMInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDMInput.Click
        FormClear(pnlBody)
        ButtonText = btnDMInput.Text

        frmDMreference = New frmDMreference(Me)
        FormSetting(frmDMreference, pnlBody)
        frmDMreference.Show()

        btnNew.Enabled = True '// Spread 레이아웃
        btnSearch.Enabled = True '코드리스트(조건에따른 서치)
        btnSave.Enabled = True
        btnCancel.Enabled = True

        ' stabMain is read right after Show, so Print depends on the page's starting tab, and
        ' Excel is only switched on here, never off.
        If frmDMreference.stabMain.SelectedTabIndex = 0 Then '기본정보탭
            btnPrint.Enabled = True
            btnExcel.Enabled = True
        Else
            btnPrint.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the DM list page; New and Save are disabled because the toolbar handlers give that
    ''' page only Search, Print, Excel and Cancel actions.
    ''' </summary>
    Private Sub btnDMOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDMOrder.Click
        FormClear(pnlBody)
        ButtonText = btnDMOrder.Text

        frmDMorder = New frmDMorder(Me)
        FormSetting(frmDMorder, pnlBody)
        frmDMorder.Show()

        btnNew.Enabled = False
        btnSave.Enabled = False
        btnSearch.Enabled = True
        btnPrint.Enabled = True
        btnExcel.Enabled = True

    End Sub

    ''' <summary>
    ''' Modal dialog: ShowDialog blocks until it closes, and the form is disposed immediately
    ''' afterwards.
    ''' </summary>
    Private Sub btnSMSAutosend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMSAutosend.Click
        frmSMSSetup_AutoSend = New frmSMSSetup_AutoSend(Me)
        frmSMSSetup_AutoSend.ShowDialog()
        frmSMSSetup_AutoSend.Dispose()
    End Sub

    ''' <summary>
    ''' Shows the message picker modally and, once it closes, reads its aMessage before disposing
    ''' it.
    ''' </summary>
    Private Sub btnSMSMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMSMessage.Click
        frmSMSMessage = New frmSMSMessage
        With frmSMSMessage
            .ShowDialog()

            ' The chosen text is copied only when an SMS send page exists; otherwise it is
            ' discarded.
            If frmSMSSend IsNot Nothing Then frmSMSSend.txtMessage.Text = .aMessage
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Opens the SMS send page in pnlSMS and turns Excel back on, since the KakaoBiz and no-send
    ''' pages switch it off.
    ''' </summary>
    Private Sub BtnSMSsend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSMSsend.Click
        btnExcel.Enabled = True
        FormClear(pnlSMS)
        ButtonText = BtnSMSsend.Text

        frmSMSSend = New frmSMSSend(Me)
        FormSetting(frmSMSSend, pnlSMS)
        frmSMSSend.Show()
    End Sub

    ''' <summary>
    ''' Shows the SMS charge page: a ChromiumWebBrowser pointed at the URL built with Gubun "1",
    ''' hosted in frmSMSsendResultNew and docked into pnlSMS.
    ''' </summary>
    Private Sub BtnSMSCharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSMSCharge.Click
        FormClear(pnlSMS)
        ButtonText = BtnSMSResult.Text

        Dim Http As String = ""
        Call SMSResultWebAccess(Http, "1")

        CsChromiumWebBrowser.FileDownload()

        frmSMSsendResultNew = New frmSMSsendResultNew(Me, "")
        ' The URL goes straight to the browser whatever SMSResultWebAccess returned; on its False
        ' paths Http stays the empty string it started as.
        Dim browser As New CefSharp.WinForms.ChromiumWebBrowser(Http, Nothing)
        browser.BrowserSettings.AcceptLanguageList = "ko-KR"

        frmSMSsendResultNew.Controls.Add(browser)
        browser.Dock = System.Windows.Forms.DockStyle.Fill

        FormSetting(frmSMSsendResultNew, pnlSMS)
        frmSMSsendResultNew.Show()
    End Sub

    Private Sub BtnSMSResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSMSResult.Click
        FormClear(pnlSMS)
        ButtonText = BtnSMSResult.Text

        Dim Http As String = ""
        Call SMSResultWebAccess(Http, "2")

        CsChromiumWebBrowser.FileDownload()

        frmSMSsendResultNew = New frmSMSsendResultNew(Me, "")

        Dim browser As New CefSharp.WinForms.ChromiumWebBrowser(Http, Nothing)
        browser.BrowserSettings.AcceptLanguageList = "ko-KR"

        frmSMSsendResultNew.Controls.Add(browser)
        browser.Dock = System.Windows.Forms.DockStyle.Fill

        FormSetting(frmSMSsendResultNew, pnlSMS)
        frmSMSsendResultNew.Show()
    End Sub

    ''' <summary>
    ''' Builds, through ByRef http, a login URL for the SMS site: the host comes from Setup223, the
    ''' site number from Setup219, and the id and password from the web service lookup keyed by that
    ''' number.
    ''' </summary>
    Private Function SMSResultWebAccess(ByRef http As String, ByVal Gubun As String) As Boolean
        Dim ws As New kr.co.itsms.www.WebService
        Dim msg As String = ""

        Dim itint_sms_site_url As String = ""
        Dim itint_sms_site_num As String = ""
        Dim id_txt As String = ""
        Dim password_txt As String = ""
        Dim strBuff() As String

        ' Only the first comma-separated field of Setup223 is used, as the host; when it is blank
        ' the user is told to check the setup and the function returns False with http untouched.
        strBuff = Split(WSREC.Setup223, ",")
        If UBound(strBuff) < 0 OrElse Trim(strBuff(0)) = "" Then
            MsgBox("환경설정(서버 162번 'ITI&T SMS URL')을 확인하세요.!!", MsgBoxStyle.Information, "샘플상사 (주)")
            Return False
        Else
            itint_sms_site_url = strBuff(0)
        End If

        ' Setup219 needs at least three comma-separated fields; the third is the site number, and
        ' with fewer fields the function returns False without calling the web service.
        strBuff = Split(WSREC.Setup219, ",")

        If UBound(strBuff) < 2 Then
            ws = Nothing
            Return False
        Else
            itint_sms_site_num = strBuff(2)

            ' The service reply is expected as "id,password".
            msg = ws.ItintSMS(itint_sms_site_num)

            ' Splits at the first comma: a reply of "abc,xyz" gives id "abc" and password "xyz"; a
            ' reply of three characters or fewer, or one with no comma, leaves both empty, and the
            ' URL is still built.
            If Len(msg) > 3 AndAlso InStr(1, msg, ",") > 0 Then
                id_txt = Mid(msg, 1, InStr(1, msg, ",") - 1)
                password_txt = Mid(msg, InStr(1, msg, ",") + 1)
            End If

            ' Gubun picks the page query value, "1" for SMSMoney and "2" for SMSTSend; any other
            ' value leaves http unchanged, yet the function still returns True.
            If Gubun = "1" Then
                http = "https://" & itint_sms_site_url & "/Login00.aspx?id=" & id_txt & "&pw=" & password_txt & "&pages=" & "SMSMoney"
            ElseIf Gubun = "2" Then
                http = "https://" & itint_sms_site_url & "/Login00.aspx?id=" & id_txt & "&pw=" & password_txt & "&pages=" & "SMSTSend"
            End If

            Return True

        End If

    End Function

    ''' <summary>
    ''' True when the DM registration page is still at its defaults: today's date, every combo at
    ''' index 0, the name-kind text empty and every filter checkbox clear; callers then ask for
    ''' confirmation before running P_New unfiltered. frmDMreference must already exist.
    ''' </summary>
    Public Function chkFirst()
        Dim chk As Integer = 0
        With frmDMreference
            If CDate(.dt_ymd.Value) = CDate(Format(Date.Now, "yyyy-MM-dd")) And
            .com_Saup.SelectedIndex = 0 And .chk_chart.Checked = False And
            .CmbsYuhyung.SelectedIndex = 0 And .cmbHoching.SelectedIndex = 0 And
            .tabDM.SelectedTabIndex = 0 And
            .com_Namegubun.Text = "" And
            .chkBirth.Checked = False And .chk_Local.Checked = False And .chk_LYmd.Checked = False And .chk_TeYmd.Checked = False Then
                chk = 1
            End If
        End With

        If chk = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Dispatches New to the current page; for DM pages an unfiltered run is confirmed first, and
    ''' declining shows a cancel notice and stops.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click


        Select Case ButtonText
            Case "DM등록"
                ' Only a page left at its defaults triggers the prompt; any filter set skips it.
                If chkFirst() = True Then
                    If Msg("모든 환자가 자료이동 됩니다. 실행하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
                        Msg("취소하였습니다.", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If
                End If

                SearchCancel = False
                frmDMreference.P_New()
            Case "SMS전송"
                frmSMSSend.P_New()
            Case Else
                If chkFirst() = True Then
                    If Msg("모든 환자가 자료이동 됩니다. 실행하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
                        Msg("취소하였습니다.", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If
                End If

                If frmDMreference.stabMain.SelectedTabIndex = 0 Then '기본정보탭
                    SearchCancel = False
                    frmDMreference.P_New()
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Dispatches Search by ButtonText; "전송결과" is listed but does nothing, and unmatched captions
    ''' fall through to the DM reference page.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Select Case ButtonText
            Case "DM등록"
                If chkFirst() = True Then
                    If Msg("모든 환자가 자료이동 됩니다. 실행하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
                        Msg("취소하였습니다.", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If
                End If

                SearchCancel = False
                ' On the DM registration page, Search runs the same P_New as New, with the same
                ' default-state confirmation.
                frmDMreference.P_New()
            Case "DM명단출력"
                frmDMorder.DmQuery()
            Case "SMS전송"
                ' With no search condition chosen, the user can load the list from an Excel file
                ' instead; declining asks for a condition and focuses the combo.
                If frmSMSSend.cmbJogun.Text = "" Then
                    If Msg("엑셀파일로 조회리스트를 입력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                        frmSMSSend.searchbyExcel()
                    Else
                        Msg("검색조건을 넣어주세요", MessageBoxButtons.OK, 1, "")
                        frmSMSSend.cmbJogun.Focus()
                    End If
                Else
                    ' The previous results are cleared and the stop flag reset before searching,
                    ' and the button stays disabled while Search runs, so a click can't start a
                    ' second search on top of it.
                    frmSMSSend.spr_Search.Sheets(0).RowCount = 0

                    SearchCancel = False
                    btnSearch.Enabled = False
                    frmSMSSend.Search()
                    btnSearch.Enabled = True
                End If
            Case "카카오비즈메시지"
                FrmKakaoBiz.Search()
            Case "미전송리스트(예약)"
                ' SpreadGubun selects which list is reloaded: 0 reloads list 0, and any other
                ' value reloads list 1.
                If NoSendList.SpreadGubun = 0 Then
                    NoSendList.ListLoad(0)
                Else
                    NoSendList.ListLoad(1)
                End If
            Case "전송결과"
            Case Else
                If chkFirst() = True Then
                    If Msg("모든 환자가 자료이동 됩니다. 실행하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
                        Msg("취소하였습니다.", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If
                End If

                If frmDMreference.stabMain.SelectedTabIndex = 0 Then '기본정보탭
                    SearchCancel = False
                    frmDMreference.P_New()

                End If

        End Select
    End Sub

    ''' <summary>
    ''' Only tab 0 is handled here, routing by ButtonText to the DM pages; on tab 1 the button shows
    ''' sub-items instead, set in tabCRM_SelectedTabChanged.
    ''' </summary>
    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Select Case tabCRM.SelectedTabIndex
            Case 0
                Select Case ButtonText
                    Case "DM등록"
                        frmDMreference.ExcelPrint()
                    Case "DM명단출력"
                        frmDMorder.ExcelSave()
                End Select

        End Select
    End Sub

    ''' <summary>
    ''' Dispatches Save; on the DM page only the line-add tab (index 1) saves, and the basic-info
    ''' tab (index 0) deliberately does nothing.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Select Case ButtonText
            Case "DM등록"
                Select Case frmDMreference.stabMain.SelectedTabIndex
                    Case 0 '기본정보
                    Case 1 '라인추가
                        ' A code in TxtCode means a single line is added; with it empty, the whole
                        ' spreadsheet is saved instead.
                        If frmDMreference.TxtCode.Text <> "" Then
                            frmDMreference.btnl_LineAdd()
                        Else
                            frmDMreference.SpreadSave()
                        End If
                End Select
            Case "SMS전송"
                ' Tab 0 of the SMS page saves the searched member list to Excel, refusing when it
                ' has no rows; any other tab saves the final send list.
                If frmSMSSend.stcSMSlist.SelectedTabIndex = 0 Then
                    If frmSMSSend.spr_Search.Sheets(0).RowCount = 0 Then
                        Msg("저장할 회원 리스트가 없습니다. 리스트 작성 후 저장을 눌러주세요!!", MessageBoxButtons.OK, 1, "")
                    Else
                        '자동등록리스트 등록
                        frmSMSSend.savetoExcel()
                    End If
                Else
                    '최종 전송리스트 등록
                    frmSMSSend.Save()
                End If

            Case "카카오비즈메시지"
            Case "전송결과"
            Case Else


                If frmDMreference.stabMain.SelectedTabIndex = 1 Then '라인추가탭

                    If frmDMreference.TxtCode.Text <> "" Then
                        frmDMreference.btnl_LineAdd()
                    Else
                        frmDMreference.SpreadSave()

                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Dispatches Cancel: clears the current page's list or form state, and for most pages raises
    ''' SearchCancel.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Select Case ButtonText
            Case "DM등록"
                frmDMreference.Cancel()
                SearchCancel = True
            Case "DM명단출력"
                frmDMorder.spr_Search.Sheets(0).RowCount = 0
                frmDMorder.DMclear()
            Case "SMS전송"
                If frmSMSSend.stcSMSlist.SelectedTabIndex = 0 Then
                    With frmSMSSend.spr_Search.Sheets(0)
                        ' The loop bound is fixed when the loop starts, so each removal is paired
                        ' with RowCount += 1 to keep that many rows, and i is stepped back so the
                        ' row that slid into position i is checked too.
                        For i As Integer = 0 To .RowCount - 1
                            If .Cells(i, 0).Value = True Then
                                .Rows(i).Remove()
                                .RowCount += 1
                                i = i - 1
                            End If
                        Next
                        ' Trims the padding rows added above: RowCount becomes the last data row +
                        ' 1, e.g. a last data row at index 6 gives 7.
                        .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                    End With
                ElseIf frmSMSSend.stcSMSlist.SelectedTabIndex = 1 Then
                    frmSMSSend.sprWaitList.Sheets(0).RowCount = 0

                End If
                ' Whichever tab is active, the search sheet ends up with no rows and the count
                ' label reads 0.
                If frmSMSSend.spr_Search.Sheets(0).RowCount > 0 Then
                    frmSMSSend.spr_Search.Sheets(0).RowCount = 0
                End If
                frmSMSSend.lblGunsu.Text = "0"

                SearchCancel = True

            Case "카카오비즈메시지"
                FrmKakaoBiz.sprList.Sheets(0).RowCount = 0
                FrmKakaoBiz.Init()

                SearchCancel = True
            Case "미전송리스트(예약)"
                ' Here Cancel only unticks the column "C" checkbox in each row of the list; rows
                ' are kept.
                Dim noSendSheet As FarPoint.Win.Spread.SheetView = NoSendList.sprList.Sheets(0)
                For Rows As Integer = 0 To noSendSheet.RowCount - 1
                    CellX(noSendSheet, Rows, "C").Value = False
                Next
                noSendSheet = Nothing
            Case "전송결과"
                SearchCancel = True
            Case Else

                SearchCancel = True
                frmDMreference.Cancel()
        End Select
    End Sub

    ''' <summary>
    ''' On tab 0 with the DM page's basic-info tab selected, the move-data report is printed first,
    ''' before and apart from the ButtonText dispatch.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If tabCRM.SelectedTabIndex = 0 Then
            If frmDMreference IsNot Nothing AndAlso frmDMreference.stabMain.SelectedTabIndex = 0 Then '기본정보탭
                frmDMreference.Print("자료이동")
            End If
        End If

        Select Case ButtonText
            Case "DM등록"
                ' printed above, on the 기본정보 tab
            Case "DM명단출력"
                ' When print mode index 1 is chosen without "all range", both bounds must be
                ' filled and lie within the rows; with 50 rows, start 1 and end 51 is rejected
                ' because 51 - 1 = 50 exceeds the last index 49.
                If frmDMorder.com_Printgubn.SelectedIndex = 1 Then
                    If frmDMorder.chkAllRange.Checked = False Then
                        If frmDMorder.TxtPrintStart.Text = "" Or frmDMorder.TxtPrintEnd.Text = "" Then
                            Msg("출력 범위를 지정해 주세요.", MessageBoxButtons.OK, 1, "")
                            frmDMorder.TxtPrintStart.Focus() : Exit Sub
                        Else
                            If CInt(frmDMorder.TxtPrintStart.Text) - 1 < 0 Or CInt(frmDMorder.TxtPrintEnd.Text) - 1 > frmDMorder.spr_Search.Sheets(0).RowCount - 1 Then
                                Msg("출력할 데이터의 범위를 벗어났습니다.", MessageBoxButtons.OK, 1, "") : Exit Sub
                            End If
                        End If

                    End If
                End If

                frmDMorder.mPrint()

                ' The DM list page is reset after each print.
                frmDMorder.formclear()
            Case "SMS전송"
                frmSMSSend.smsListPrint()
            Case "카카오비즈메시지"
                FrmKakaoBiz.ListPrint()
            Case "미전송리스트(예약)"

                If NoSendList.SpreadGubun = 0 Then
                    NoSendList.ListPrint(0)
                Else
                    NoSendList.ListPrint(1)
                End If

        End Select
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Switching tabs rebuilds the first page of the new tab: tab 0 behaves like a click on the DM
    ''' registration button, and tab 1 opens the SMS send page with every toolbar button enabled.
    ''' </summary>
    Private Sub tabCRM_SelectedTabChanged(ByVal sender As Object, ByVal e As SuperTabStripSelectedTabChangedEventArgs) Handles tabCRM.SelectedTabChanged
        Dim n As Integer = 0

        n = tabCRM.SelectedTabIndex
        Select Case n
            Case 0  'DM관리
                btnExcel.ShowSubItems = False
                FormClear(pnlBody)
                ButtonText = btnDMInput.Text

                frmDMreference = New frmDMreference(Me)
                FormSetting(frmDMreference, pnlBody)
                frmDMreference.Show()

                btnNew.Enabled = True '// Spread 레이아웃
                btnSearch.Enabled = True '코드리스트(조건에따른 서치)
                btnSave.Enabled = True
                btnCancel.Enabled = True

                If frmDMreference.stabMain.SelectedTabIndex = 0 Then '기본정보탭
                    btnPrint.Enabled = True
                    btnExcel.Enabled = True
                Else
                    btnPrint.Enabled = False
                End If
            Case 1  'SMS 관리
                ' On the SMS tab the Excel button opens its sub-items instead of firing the DM
                ' export in btnExcel_Click.
                btnExcel.ShowSubItems = True
                btnOn()
                FormClear(pnlSMS)
                ButtonText = BtnSMSsend.Text

                frmSMSSend = New frmSMSSend(Me)
                FormSetting(frmSMSSend, pnlSMS)
                ' Runs clsNewSMS.mycolorbtn on a new instance before the SMS page is shown.
                Dim cls As New clsNewSMS
                cls.mycolorbtn()
                frmSMSSend.Show()

                ' The KakaoBiz button is only ever made visible here, when the setup flag is on;
                ' it is never hidden again in this form.
                If WSREC.KakaoBizMsgUse Then
                    btnKaKaoBiz.Visible = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enables every toolbar action; called when the SMS tab opens.
    ''' </summary>
    Private Sub btnOn()
        btnSearch.Enabled = True '코드리스트(조건에따른 서치)
        btnNew.Enabled = True '// Spread 레이아웃
        btnSave.Enabled = True
        btnPrint.Enabled = True
        btnCancel.Enabled = True
        btnExcel.Enabled = True
    End Sub

    ''' <summary>
    ''' Exports the SMS wait list to an Excel file the user picks, with four labelled columns: name,
    ''' phone, ment01 and ment02.
    ''' </summary>
    Private Sub btnExcelSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcelSave.Click
        Const BasicXlsFile As String = "\smslist"
        Dim BasicFullPath As String = BasePath & BasicXlsFile
        Dim FileName As String = ""
        Dim Dates As String = ""

        Dates = Format(Date.Now, "yyyyMMddHHmm")

        ' Export works only off tab 0 of the SMS page; on tab 0 the user is told it is only
        ' available on the send-list tab.
        If frmSMSSend.stcSMSlist.SelectedTabIndex <> 0 Then
            If frmSMSSend.sprWaitList.Sheets(0).RowCount = 0 Then
                Msg("저장할 리스트가 없습니다.", MessageBoxButtons.OK, 1, "")

            Else
                ' Creates BasePath\smslist when no directory of that name exists, so the dialog
                ' opens in a folder that is there.
                If Len(Dir(BasicFullPath, FileAttribute.Directory)) = 0 Then MkDir(BasicFullPath)

                Dim savefilename As String = ""

                Dim dlg As New SaveFileDialog
                '기본 옵션 설정
                dlg.InitialDirectory = BasePath & BasicXlsFile & "\"
                dlg.Filter = "xlsx files (*.xlsx)|*.xlsx|xls files (*.xls)|*.xls|csv files(*.csv)|*.csv|All files (*.*)|*.*"
                ' Default file name is the trimmed business name from WKSREC(1), then "sms자료_",
                ' then a yyyyMMddHHmm stamp, then ".xlsx".
                dlg.FileName = Trim(WKSREC(1).SangHo) & "sms자료_" & Dates & ".xlsx"
                If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
                savefilename = dlg.FileName
                ' An off-screen spreadsheet is built as the export source; wait-list columns 2, 3,
                ' 5 and 6 become output columns 0 to 3.
                Dim fp As New FarPoint.Win.Spread.FpSpread
                Dim defaultSheet As New FarPoint.Win.Spread.SheetView
                fp.Sheets.Add(defaultSheet)
                With fp.Sheets(0)
                    .Columns(0 + 0).Label = "이름"
                    .Columns(1 + 0).Label = "전화번호"
                    .Columns(2 + 0).Label = "멘트01"
                    .Columns(3 + 0).Label = "멘트02"

                    ' Row count is the wait list's last data row + 1, so trailing blank rows
                    ' aren't exported.
                    .RowCount = frmSMSSend.sprWaitList.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                    For i As Integer = 0 To frmSMSSend.sprWaitList.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                        .Cells(i, 0).Value = frmSMSSend.sprWaitList.Sheets(0).Cells(i, 2).Value
                        .Cells(i, 1).Value = frmSMSSend.sprWaitList.Sheets(0).Cells(i, 3).Value
                        .Cells(i, 2).Value = frmSMSSend.sprWaitList.Sheets(0).Cells(i, 5).Value
                        .Cells(i, 3).Value = frmSMSSend.sprWaitList.Sheets(0).Cells(i, 6).Value

                    Next
                    .Columns(0).Width = frmSMSSend.sprWaitList.ActiveSheet.GetPreferredColumnWidth(2)
                    .Columns(1).Width = frmSMSSend.sprWaitList.ActiveSheet.GetPreferredColumnWidth(3)
                    .Columns(2).Width = frmSMSSend.sprWaitList.ActiveSheet.GetPreferredColumnWidth(4)
                    .Columns(3).Width = frmSMSSend.sprWaitList.ActiveSheet.GetPreferredColumnWidth(5)
                    .Protect = False
                End With

                fp.SaveExcel(savefilename, CType(156, FarPoint.Excel.ExcelSaveFlags))

                Msg("엑셀로 저장되었습니다.", MessageBoxButtons.OK, 1, "")
            End If
        Else
            Msg("엑셀 저장 및 불러오기는 전송리스트 탭에서만 가능합니다.", MessageBoxButtons.OK, 1, "")
        End If
    End Sub

    ''' <summary>
    ''' Imports a send list from a spreadsheet file into the SMS wait list: reads it off-screen,
    ''' removes duplicates with DuplicateChk, writes the rows by column key, then hides rows missing
    ''' a name or phone.
    ''' </summary>
    Private Sub btnExcelOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcelOpen.Click
        Dim prtLine() As String
        Dim spLine As New List(Of String)
        Dim tmpSpread As FarPoint.Win.Spread.SheetView
        Dim strName() As String
        Dim strMobile() As String
        Dim strMent01() As String
        Dim strMent02() As String
        ' Import works only off tab 0; on tab 0 the user gets the same notice as for export, and
        ' any error while reading or filling is shown in a message box.
        If frmSMSSend.stcSMSlist.SelectedTabIndex <> 0 Then 'tab 대기리스트일때만 적용되는 부분
            tmpSpread = frmSMSSend.sprWaitList.Sheets(0)
            Dim fName As String = ""
            Dim OpenFile As New OpenFileDialog
            OpenFile.Filter = "xlsx files (*.xlsx)|*.xlsx|xls files (*.xls)|*.xls|csv files(*.csv)|*.csv|All files (*.*)|*.*"

            If OpenFile.ShowDialog() <> DialogResult.OK Then Exit Sub
            Try
                Dim fp As New FarPoint.Win.Spread.FpSpread
                Dim defaultSheet As New FarPoint.Win.Spread.SheetView
                fp.Sheets.Add(defaultSheet)
                fp.OpenExcel(OpenFile.FileName, FarPoint.Excel.ExcelOpenFlags.NoFlagsSet)

                frmSMSSend.probStat.Value = 0
                frmSMSSend.probStat.Text = ""
                frmSMSSend.probStat.Visible = True

                ' Lets the form repaint so the progress bar shows before the long fill loop.
                Application.DoEvents()

                With fp.Sheets(0)
                    ' Trims the opened sheet to its last data row before it is read; row 0 is
                    ' treated as a header throughout.
                    .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                    ReDim Preserve strName(.RowCount)
                    ReDim Preserve strMobile(.RowCount)
                    ReDim Preserve strMent01(.RowCount)
                    ReDim Preserve strMent02(.RowCount)

                    For i As Integer = 1 To .RowCount - 1
                        strName(i) = CStr(.Cells(i, 0).Value)
                        strMobile(i) = CStr(.Cells(i, 1).Value)
                        strMent01(i) = CStr(.Cells(i, 2).Value)
                        strMent02(i) = CStr(.Cells(i, 3).Value)

                    Next
                End With

                ' Each returned entry is "name / phone / ment01 / ment02", already deduplicated on
                ' name plus phone.
                spLine = DuplicateChk(fp)

                With tmpSpread

                    ' The wait list is resized to exactly the deduplicated entry count, discarding
                    ' any rows it held before.
                    .RowCount = spLine.Count
                    frmSMSSend.probStat.Maximum = 100

                    For i As Integer = 0 To .RowCount - 1

                        ' Fields are recovered by splitting on " / ", the same separator
                        ' DuplicateChk used to join them.
                        prtLine = Split(spLine(i), " / ")
                        '중복제거 완료된 spLine에서 이름, 휴대폰, 멘트10, 멘트20 순서로 읽어와서 입력해준다.
                        .Cells(i, .Columns("name").Index).Value = prtLine(0) '이름
                        .Cells(i, .Columns("phone").Index).Value = prtLine(1) '전화번호
                        .Cells(i, .Columns("ment01").Index).Value = prtLine(2) '멘트
                        .Cells(i, .Columns("ment02").Index).Value = prtLine(3) '멘트10

                        ' Progress is the row's share of the last index: with 5 rows, i = 2 gives
                        ' 2 / 4 × 100 = 50; with a single row the divisor would be zero, so the
                        ' update is skipped.
                        If .RowCount - 1 > 0 Then frmSMSSend.probStat.Value = CInt(i / (.RowCount - 1) * 100)

                    Next

                    '##################################################################
                    '이름, 전화번호, 멘트, 멘트10 에 빈데이터인 열들은 포함되지않도록
                    '제외시킴
                    '##################################################################
                    Dim intRCnt As Integer = 0
                    Dim emptyRows As New List(Of Integer)
                    ' Collects the indexes of rows whose name or phone is blank; the exit test
                    ' only fires once intRCnt > 0, so row 0 is always checked first.
                    Do
                        If intRCnt > 0 Then
                            If intRCnt >= .RowCount Then
                                Exit Do
                            End If
                        End If
                        '#######################################################################
                        '연속된 숫자로있는 중간값에서 IF문으로 부터 만족하지못하면 지워지지않는 버그로
                        '인하여 조건 만족시 List에 추가.
                        'Do문 종료후 해당Row의 visible을 False로 변경하여 안보이게 함.
                        '########################################################################
                        If Trim(CStr(.Cells(intRCnt, .Columns("name").Index).Value)) = "" Or
                           Trim(CStr(.Cells(intRCnt, .Columns("phone").Index).Value)) = "" Then

                            emptyRows.Add(intRCnt)
                        End If

                        intRCnt += 1
                    Loop
                    ' Blank rows are hidden rather than removed, so the collected indexes stay
                    ' valid while the list is walked.
                    For i As Integer = 0 To emptyRows.Count - 1
                        .Rows(emptyRows(i)).Visible = False
                    Next
                    ' RowCount is trimmed to the last data row + 1, and that figure is shown as
                    ' the list count.
                    .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                    frmSMSSend.lblGunsu.Text = CStr(.RowCount)
                End With

                fp = Nothing
                frmSMSSend.probStat.Visible = False

            Catch ex As Exception
                Msg(ex.Message, MessageBoxButtons.OK, 1, "")
            End Try
            tmpSpread = Nothing
        Else
            Msg("엑셀 저장 및 불러오기는 전송리스트 탭에서만 가능합니다.", MessageBoxButtons.OK, 1, "")
        End If

    End Sub
    ''' <summary>
    ''' Returns one "name / phone / ment01 / ment02" string per distinct name-and-phone pair in
    ''' sheet 0, skipping the header row; the first occurrence of a pair wins, along with its ment
    ''' values.
    ''' </summary>
    Private Function DuplicateChk(ByVal tmpSpread As FarPoint.Win.Spread.FpSpread) As List(Of String)
        Dim i As Integer = 0
        Dim Hphone As String = ""
        Dim spread As FarPoint.Win.Spread.SheetView = tmpSpread.Sheets(0)
        Dim haNum As HashSet(Of String) = New HashSet(Of String)() '중복피하기 핵심 <--
        Dim ListNumber As New List(Of String)
        Dim ListPrtLine As New List(Of String)

        For i = 1 To spread.RowCount - 1 '첫번째줄은 스킵
            Hphone = CellX(spread, i, 1).Value
            ' The phone passes through RemoveNonNumericChar before it becomes part of the
            ' duplicate key.
            If Hphone <> "" Then Hphone = RemoveNonNumericChar(Hphone)
            ListNumber.Add(CellX(spread, i, 0).Value & " / " & Hphone)
        Next

        Dim cnt As Integer = 0
        ' HashSet.Add returns False for an entry already present, so a repeat of the same name and
        ' phone is skipped.
        For Each item As String In ListNumber
            'https://stackoverflow.com/questions/12863424/how-to-identify-duplicate-and-triplicate-elements-in-the-list 참조
            If haNum.Add(item) Then '없으면 우선적으로 1개는 Add 된다./ 아이템이 중복이아니면 추가되서 True 출력 ,
                ' cnt counts every key, kept or skipped, so cnt + 1 is the sheet row that key came
                ' from (one past it because of the skipped header), and the ment columns are read
                ' from that same row.
                ListPrtLine.Add(item & " / " & CellX(spread, cnt + 1, 2).Value & " / " & CellX(spread, cnt + 1, 3).Value)
            End If

            cnt += 1
        Next
        Return ListPrtLine
    End Function

    ''' <summary>
    ''' Opens the KakaoBiz page in pnlSMS; Print is enabled and Excel disabled for it.
    ''' </summary>
    Private Sub btnKaKaoBiz_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnKaKaoBiz.Click
        btnPrint.Enabled = True
        btnExcel.Enabled = False
        FormClear(pnlSMS)
        ButtonText = btnKaKaoBiz.Text

        FrmKakaoBiz = New FrmKakaoBiz(Me)
        FormSetting(FrmKakaoBiz, pnlSMS)
        FrmKakaoBiz.Show()

    End Sub

    ''' <summary>
    ''' Opens the unsent reserved-message list in pnlSMS, with Excel and Save disabled and Print
    ''' enabled.
    ''' </summary>
    Private Sub btnNoSendList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNoSendList.Click

        btnPrint.Enabled = True
        btnExcel.Enabled = False
        btnSave.Enabled = False

        FormClear(pnlSMS)
        ButtonText = btnNoSendList.Text

        Dim Control As NoSendListController = New NoSendListController()
        NoSendList = New FrmNoSendList(Control, Me)
        ' SpreadGubun starts at 0, so Search and Print act on list 0 until the page changes it.
        NoSendList.SpreadGubun = 0

        FormSetting(NoSendList, pnlSMS)
        NoSendList.Show()

    End Sub
    ''' <summary>
    ''' Handles item panel clicks: "전송결과" disables Excel, "SMS전송" and "카카오비즈메시지" enable it, and any
    ''' other item, or a sender that is not a ButtonItem, leaves it as it was.
    ''' </summary>
    Private Sub ItemPanelClickEventHandler(ByVal sender As Object, ByVal e As EventArgs)
        Dim m_button = TryCast(sender, ButtonItem)
        If m_button Is Nothing Then Return

        Select Case m_button.Text
            Case "전송결과"
                btnExcel.Enabled = False
            Case "SMS전송", "카카오비즈메시지"
                btnExcel.Enabled = True
            Case Else

        End Select

    End Sub

End Class
