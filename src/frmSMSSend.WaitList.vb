' Manages the SMS form's customer-search grid (spr_Search) and its send wait list (sprWaitList).
' It filters keystrokes, handles header clicks for select-all and sorting, copies checked search
' rows into the wait list, deletes rows, counts SMS and LMS messages, and prints the wait list.
' Data flows from the checked rows of spr_Search through WaitListAdd into sprWaitList, and the
' wait list's row count is mirrored into lblGunsu and txtMyungSu after adds and deletes. MsgCounts
' reads sprWaitList together with the template in txtMessage and passes each row through MsgSlice.
' The Search and Print buttons on _frmCrmMain are toggled as the user moves between the search
' step and the wait-list step, and they are put back when an add fails.
Imports cspModCommon.modCommon
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports cspModComSpread.modComSpread
Imports System.Drawing.Printing

Partial Public Class frmSMSSend
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Holds the template-picker dialog most recently opened by btn_Message_call_Click; each click
    ''' replaces it with a new instance.
    ''' </summary>
    Private WithEvents frmSMSMessage As frmSMSMessage

    ''환자 차트번호 숫자만 입력되도록
    Private Sub txtHpPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHpPhone.KeyPress, txt_agee_YY.KeyPress, txt_ages_YY.KeyPress
        ' Accepts Backspace and the characters strictly between '/' and ':', which are '0' through
        ' '9'; any other key is swallowed by marking the event handled.
        If Not (e.KeyChar = Convert.ToChar(Keys.Back) Or e.KeyChar > "/"c And e.KeyChar < ":"c) Then
            e.Handled = True
        End If
    End Sub

    Private Sub spr_Search_CellClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr_Search.CellClick
        Dim aTag As String
        '--> 좌측 클릭시 전체 선택/해지 또는 정렬
        If e.Button = System.Windows.Forms.MouseButtons.Left And e.ColumnHeader Then
            Dim sh As FarPoint.Win.Spread.SheetView
            sh = spr_Search.ActiveSheet

            ' The header Tag selects the action: "0" marks the check column, "" means the next
            ' click sorts descending, and any other value means it sorts ascending.
            aTag = sh.ColumnHeader.Columns(e.Column).Tag

            If aTag = "0" Then  '    전체 선택 또는 해지
                Dim nRow1 As Integer
                ' Row 0's check state decides the direction: if the first row is checked, every
                ' row is unchecked, otherwise every row is checked.
                If sh.Cells(0, 0).Value = True Then
                    For nRow1 = 0 To spr_Search_Sheet1.RowCount - 1
                        sh.Cells(nRow1, 0).Value = False
                    Next
                Else
                    For nRow1 = 0 To spr_Search_Sheet1.RowCount - 1
                        sh.Cells(nRow1, 0).Value = True
                    Next
                End If
            ElseIf aTag = "" Then '    정렬 내림차순
                ' After a descending sort the Tag becomes "1", so the next click on the same
                ' header sorts ascending and resets the Tag to "", and clicks keep alternating.
                sh.SortRows(e.Column, False, False)
                aTag = "1"
            Else                                '    정렬 오름차순
                sh.SortRows(e.Column, True, False)
                aTag = ""
            End If

            ' The updated Tag is written back to the header so the sort direction is remembered
            ' between clicks.
            sh.ColumnHeader.Columns(e.Column).Tag = aTag
            sh = Nothing
        ElseIf e.ColumnHeader And e.Button = System.Windows.Forms.MouseButtons.Right Then
            Dim sh As FarPoint.Win.Spread.SheetView
            sh = spr_Search.Sheets(0)
            ' A right-click on a header passes that column's header text to SprSearchShow.
            SprSearchShow(spr_Search, 0, e.Column, sh.ColumnHeader.Cells(0, e.Column).Text)
            sh = Nothing

        End If
    End Sub

    Private Sub btnListDelivery_Click(sender As Object, e As EventArgs) Handles btnListDelivery.Click
        ' Entering the send step disables Search and enables Print on the main form; the
        ' empty-grid branch below and the failure paths in WaitListAdd restore both buttons.
        _frmCrmMain.btnSearch.Enabled = False
        _frmCrmMain.btnPrint.Enabled = True

        Dim sh As FarPoint.Win.Spread.SheetView
        Dim nRowCnt As Integer
        Dim nRow As Integer
        Dim nChk As Boolean
        sh = spr_Search.ActiveSheet
        nRowCnt = sh.RowCount
        If sh.RowCount = 0 Then
            Msg("전송할 고객이 없습니다.", MessageBoxButtons.OK, 1, "")
            _frmCrmMain.btnSearch.Enabled = True
            _frmCrmMain.btnPrint.Enabled = False
            Exit Sub

        End If
        nChk = True
        nRow = 0
        ' WaitListAdd scans the whole grid itself, and its loop overwrites the row and checkbox
        ' arguments, so the values passed here only start the call.
        WaitListAdd(nRowCnt, nChk)
    End Sub

    ''대기자 리스트에 더블클릭한 행의  내용을 추가
    Private Sub WaitListAdd(ByVal Row As Integer, ByVal chkbox As Boolean, Optional ByVal MsgDisp As Boolean = True)
        Dim chk As Boolean
        Dim custName As String = ""
        Dim txtPhone As String = ""
        Dim txtChart As String = ""
        Dim reservdate As String
        Dim reservTime As String

        Dim aSh As FarPoint.Win.Spread.SheetView
        Dim sh As FarPoint.Win.Spread.SheetView



        ' The wait list is emptied first, so each call rebuilds it from the checked rows instead
        ' of appending to earlier contents.
        sprWaitList.Sheets(0).RowCount = 0
        Dim newTextCell As New FarPoint.Win.Spread.CellType.TextCellType
        newTextCell.ReadOnly = True

        sh = spr_Search.Sheets(0)

        ' This extra row is scanned with the rest and trimmed back by the GetLastNonEmptyRow
        ' resets below. The no-phone exits trim it before returning.
        sh.RowCount += 1                                '예약고객때문에 행추가한것... 행삭제 가능... 아래 For문 행수..
        For Row = 0 To sh.RowCount - 1

            ' Only the check value in column 0 decides whether a row is copied; chart, name and
            ' phone come from columns 1 to 3.
            chkbox = CellX(sh, Row, 0).Value
            txtChart = sh.Cells(Row, 1).Value
            custName = sh.Cells(Row, 2).Value
            txtPhone = sh.Cells(Row, 3).Value
            ' The reservation columns are located by their key names, so they may sit at any index
            ' in both grids.
            reservdate = sh.Cells(Row, sh.Columns("예약날짜").Index).Value
            reservTime = sh.Cells(Row, sh.Columns("예약시간").Index).Value
            ''체크가 된 경우만 대기자 리스트에 추가
            If chkbox = True Then
                chk = True
                If Trim(txtPhone) = "" Then
                    _frmCrmMain.btnSearch.Enabled = True
                    _frmCrmMain.btnPrint.Enabled = False
                    ' Before leaving on a missing phone number, the temporary extra row is trimmed
                    ' from the search grid. Rows already copied into the wait list stay there.
                    sh.RowCount = sh.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                    ' With MsgDisp False the warning is skipped and control jumps to Exit0, so the
                    ' tab switch and the count updates below do not happen.
                    If MsgDisp = True Then
                        MsgBox("휴대폰번호가 없습니다.!!", MsgBoxStyle.Information, "한 빛 메 디 (주)")
                        Exit Sub
                    Else
                        GoTo Exit0 ''20101105
                    End If

                End If

                aSh = sprWaitList.Sheets(0)
                aSh.RowCount += 1
                CellX(aSh, aSh.RowCount - 1, "차트번호").Value = txtChart
                CellX(aSh, aSh.RowCount - 1, "name").Value = custName
                CellX(aSh, aSh.RowCount - 1, "phone").Value = txtPhone
                aSh.Cells(aSh.RowCount - 1, aSh.Columns("예약날짜").Index).Value = reservdate
                aSh.Cells(aSh.RowCount - 1, aSh.Columns("예약시간").Index).Value = reservTime
                CellX(aSh, aSh.RowCount - 1, "차트번호").Value = txtChart
                ' The send-status cell is made a read-only text cell so the user cannot edit it in
                ' the wait list.
                CellX(aSh, aSh.RowCount - 1, "전송여부").CellType = newTextCell
                ' Trimming to the last row holding data drops the new row again if every copied
                ' value was empty.
                aSh.RowCount = aSh.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                aSh = Nothing
            End If
        Next

        ' chk stays False only when no row was checked; the buttons are restored and the extra
        ' search row is trimmed before exiting.
        If chk = False Then
            Msg("전송할 고객을 체크해 주세요.!!", MessageBoxButtons.OK, 1, "")
            _frmCrmMain.btnSearch.Enabled = True
            _frmCrmMain.btnPrint.Enabled = False
            sh.RowCount = sh.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            Exit Sub
        End If
        sh.RowCount = sh.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        sh = Nothing


        lblGunsu.Text = sprWaitList.Sheets(0).RowCount



        ' Switches the tab strip to index 1, the tab whose visibility handler refreshes lblGunsu.
        stcSMSlist.SelectedTabIndex = 1

        txtMyungSu.Text = sprWaitList.ActiveSheet.RowCount
        btnListDelivery.Visible = False
        cmdSendAdd.Visible = True

        Dim mySmsSend As New clsNewSMS
        mySmsSend.mycolorbtn()

        Exit Sub
Exit0:
    End Sub

    Private Sub SuperTabItem2_Click(sender As Object, e As EventArgs) Handles SuperTabItem2.Click
        _frmCrmMain.btnSearch.Enabled = False
        _frmCrmMain.btnPrint.Enabled = True

        btnListDelivery.Visible = False
        cmdSendAdd.Visible = True

        Dim mySmsSend1 As New clsNewSMS
        mySmsSend1.mycolorbtn()
    End Sub

    Private Sub SuperTabItem1_Click(sender As Object, e As EventArgs) Handles SuperTabItem1.Click
        _frmCrmMain.btnSearch.Enabled = True
        _frmCrmMain.btnPrint.Enabled = False

        btnListDelivery.Visible = True
        cmdSendAdd.Visible = False
    End Sub

    ''대기명단 전송탭에서 출력
    Public Sub smsListPrint()
        Dim PrintDlg As New PrintDialog()
        PrintDlg.UseEXDialog = True                ''windows 보안관련 체크 안쓸때 추가

        Dim Add As Integer

        Add = sprWaitList.Sheets(0).RowCount - 1
        PrintDlg.PrinterSettings = PrintSetting          ''실행시 이전에 입력되거나 수정된 값 자동입력

        ' The dialog receives the saved PrintSetting, but printing itself is done by SLPShow with
        ' its preview argument set to True.
        SLPShow(True)
    End Sub

    Private Sub SLPShow(Optional ByVal preview As Boolean = False, Optional ByVal ShowPrtDialog As Boolean = False)

        Dim strheader1 As String = ""
        Dim strheader2 As String = ""
        Dim strheaderFont As String = ""
        Dim strheader2Font As String = ""
        Dim myPrintName As String = ""

        ' An empty wait list only shows a message, and no PrintInfo is changed.
        If sprWaitList.Sheets(0).RowCount = 0 Then
            Msg("인쇄할 데이터가 존재하지 않습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        '-- 오늘날짜
        myPrintName = Mid(DateTime.Now, 1, 4) & "-" & Mid(DateTime.Now, 6, 2) & "-" & Mid(DateTime.Now, 9, 2)
        ' myPrintName above is cut from the string form of DateTime.Now at characters 1–4, 6–7 and
        ' 9–10 and joined with dashes. These header strings use Spread header codes: /fn font
        ' name, /fz size, /fb bold, /c centre, /l left and /n new line.
        strheaderFont = "/fn""돋움""/fz""18""/fb1/fi0/fu0/fk0"
        strheader2Font = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0"

        strheader1 = "/c" & strheaderFont & " <     SMS 전송자 명단     > /n" & " /n"
        strheader2 = "/l" & strheader2Font & "출력일자 : " & myPrintName & ""


        With sprWaitList.Sheets(0).PrintInfo
            .Header = strheader1 & strheader2

            .Margin.Left = 10
            .Margin.Right = 10
            .Margin.Top = 20
            .Margin.Bottom = 20
            .Orientation = PrintOrientation.Portrait
            .ShowColor = False
            .PrintType = PrintType.All
            .Centering = Centering.Horizontal
            .Preview = True
            Dim smartPrintRulesCollection As New SmartPrintRulesCollection
            ' The ScaleRule lets the print shrink from 100% down to 60% in 1% steps so the sheet
            ' fits one page wide; with 1000 pages tall, the height is effectively unlimited.
            smartPrintRulesCollection.Add(New ScaleRule(ResetOption.All, 1.0F, 0.6F, 0.01F))

            .SmartPrintRules = smartPrintRulesCollection
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000
            .UseSmartPrint = True

        End With
        Call sprWaitList.SafePrint(sprWaitList, 0)

    End Sub

    Private Sub optReserve_CheckedChanged(sender As Object, e As EventArgs) Handles optReserve.CheckedChanged
        If optReserve.Checked = True Then
            dtpReserveYmd.Enabled = True
            txtReserveTime.Enabled = True
        End If
    End Sub

    Private Sub optnow_CheckedChanged(sender As Object, e As EventArgs) Handles optnow.CheckedChanged
        If optnow.Checked = True Then
            dtpReserveYmd.Enabled = False
            txtReserveTime.Enabled = False
            ' Choosing immediate sending also blanks the reservation date and time, so stale
            ' values are not read later.
            dtpReserveYmd.Text = ""
            txtReserveTime.Text = ""
        End If
    End Sub

    Private Sub btn_Message_call_Click(sender As Object, e As EventArgs) Handles btn_Message_call.Click

        ' ShowDialog blocks until the picker closes. Its aMessage is copied into txtMessage only
        ' when it is non-empty, so cancelling keeps the current text, and the dialog is disposed
        ' afterwards.
        frmSMSMessage = New frmSMSMessage
        With frmSMSMessage
            .ShowDialog()

            If .aMessage <> "" Then
                txtMessage.Text = .aMessage
            End If

            .Dispose()
        End With
    End Sub

    Private Sub txtSChart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSChart.KeyDown
        Dim txt As String = ""

        Select Case e.KeyCode

            Case Keys.Enter
                If IsNumeric(txtSChart.Text) = True Then
                    txt = txtSChart.Text
                    ' Pads a numeric chart number to eight digits, for example "123" becomes
                    ' "00000123". Non-numeric text leaves txt empty, so focus stays in this box.
                    txtSChart.Text = Format(Val(txt), "00000000")
                End If

                If Trim(txt) <> "" Then
                    txtEChart.Focus()
                End If
        End Select
    End Sub

    Private Sub txtEChart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEChart.KeyDown
        Dim txt As String = ""

        Select Case e.KeyCode
            Case Keys.Enter
                If IsNumeric(txtEChart.Text) = True Then
                    txt = txtEChart.Text
                    ' Same eight-digit padding as the start chart box; pressing Enter here does
                    ' nothing further.
                    txtEChart.Text = Format(Val(txt), "00000000")
                End If

                If Trim(txt) <> "" Then

                End If
        End Select


    End Sub

    '-- 대기자 리스트 - 선책된 행 삭제
    Private Sub sprWaitList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles sprWaitList.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim sh As FarPoint.Win.Spread.SheetView
            sh = sprWaitList.Sheets(0)

            ' When the active cell is in column 0 no row is removed, but lblGunsu is still
            ' refreshed below.
            If sh.ActiveColumnIndex = 0 Then
            Else
                sh.Rows(sh.ActiveRowIndex).Remove()

                txtMyungSu.Text = sprWaitList.ActiveSheet.RowCount
            End If
            lblGunsu.Text = sh.RowCount
            sh = Nothing
        End If
    End Sub
    '-- 대기자 리스트 - 선제된 행 삭제
    Private Sub btn_uChoice_delete_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_uChoice_delete.Click
        Dim sh As FarPoint.Win.Spread.SheetView
        sh = sprWaitList.Sheets(0)

        If sh.ActiveColumnIndex = 0 Then
        Else
            sh.Rows(sh.ActiveRowIndex).Remove()

            txtMyungSu.Text = sprWaitList.ActiveSheet.RowCount
        End If

        lblGunsu.Text = sh.RowCount
        sh = Nothing

    End Sub

    Private Sub spr_Search_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles spr_Search.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim sh As FarPoint.Win.Spread.SheetView
            sh = spr_Search.Sheets(0)

            Dim i As Integer

            ' VB evaluates the For upper bound once. After each removal a blank row is appended to
            ' keep the count, and i is stepped back so the row that shifted up is checked next.
            ' For example, with rows A (checked) and B, A is removed, B moves to index 0 and is
            ' examined again.
            For i = 0 To sh.RowCount - 1
                If sh.Cells(i, 0).Value = True Then
                    sh.Rows(i).Remove()
                    sh.RowCount += 1
                    i = i - 1
                End If
            Next

            ' Drops the blank rows appended during the loop by cutting the grid back to its last
            ' row holding data.
            sh.RowCount = sh.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

            sh = Nothing
        End If
    End Sub

    Private Sub TxtName_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TxtName.MouseDoubleClick
        Dim s_name As String = "수진자명"
        Dim txt As String = ""
        ' The name-search dialog is opened through DllReflection, and the first eight characters
        ' of txt are then taken as the chart number.
        Call DllReflection("cspSeek.dll", "clsSeek").InjukSearch(WSREC, myCon, s_name, txt)

        Dim RetChart As String
        Dim SqlText As String
        Dim data As DataTable
        Dim retPhone As String
        Dim retName As String

        RetChart = Microsoft.VisualBasic.Left(txt, 8)

        ' The left join brings in a guardian phone only where bo_sms is '1', and the CASE prefers
        ' bo_tel in that case. The chart value is escaped with MySqlHelper.EscapeString before it
        ' is placed in the SQL text.
        SqlText = $" SELECT wj_suname, wj_hptel, (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel  FROM wj 
                 left join bohojalist on wj_chart = bo_chart and bo_sms = '1' WHERE wj_chart = '{MySql.Data.MySqlClient.MySqlHelper.EscapeString(RetChart)}' "

        data = My_SELECT(myCon, SqlText, WSREC.DBDir)
        If data.Rows.Count = 0 Then Exit Sub
        ' An empty tel falls back to the patient's own wj_hptel.
        If data.Rows(0)("tel").ToString() <> "" Then
            retPhone = data.Rows(0)("tel")
        Else
            retPhone = data.Rows(0)("wj_hptel").ToString()
        End If

        retName = data.Rows(0)("wj_suname")
        TxtName.Text = retName
        txtHpPhone.Text = retPhone

        ' WaitAdd runs only when a phone number was found; otherwise the user is sent to type one.
        If txtHpPhone.Text <> "" Then
            Call WaitAdd()
        Else
            Msg("핸드폰번호를 입력해주세요!!", MessageBoxButtons.OK, 1, "")
            txtHpPhone.Focus()
            Exit Sub
        End If

        Exit Sub
    End Sub

    Private Sub btnGunsuChk_Click(sender As System.Object, e As EventArgs) Handles btnGunsuChk.Click
        MsgCounts()
    End Sub
    '--------------------------
    Private Function MsgCounts() As Boolean
        Dim Rtn As Boolean
        Dim Rows As Integer
        Dim Message As String
        Dim SenderName As String
        Dim SendDate As String


        ' On any validation failure both send counts and txtMyungSu are reset to 0 before
        ' returning False.
        Rows = sprWaitList.Sheets(0).RowCount
        If Rows = 0 Then
            Msg("전송할 리스트가 없습니다!!", MessageBoxButtons.OK, 1, "")
            txtSendCount1.Text = 0
            txtSendCount2.Text = 0
            txtMyungSu.Text = 0
            TxtName.Focus()
            Return False

        Else
            Message = RTrim(txtMessage.Text)
            If Trim(Message) = "" Then
                Msg("전송할 메세지가 없습니다.!!", MessageBoxButtons.OK, 1, "")
                txtSendCount1.Text = 0
                txtSendCount2.Text = 0
                txtMyungSu.Text = 0
                txtMessage.Focus()

                Return False

            Else
                SenderName = Trim(txtSendName.Text)
                SendDate = Format(Date.Now, "yyyyMMdd")                ''예약메시지 날짜

                ' GunsuCheck fills the SMS and LMS count boxes; MsgCounts returns whatever it
                ' returns.
                Rtn = GunsuCheck(Rows, Message, SenderName)

                If Rtn = False Then
                    Return False
                Else
                    Return True
                End If
            End If
        End If
    End Function

    Private Function GunsuCheck(ByVal Rows As Integer,
                                ByVal Message As String,
                                ByVal SenderName As String) As Boolean

        Dim i As Integer
        Dim lvRslt As Integer
        Dim strName As String
        Dim strment01 As String
        Dim strment02 As String
        Dim cntsms As Integer
        Dim cntlms As Integer

        With sprWaitList.Sheets(0)
            For i = 0 To Rows - 1
                strName = .Cells(i, .Columns("name").Index).Value
                strment01 = .Cells(i, .Columns("ment01").Index).Value
                strment02 = .Cells(i, .Columns("ment02").Index).Value

                ' Each row's name, ment01 and ment02 are put into the template before measuring,
                ' so rows with the same template can fall into different classes.
                lvRslt = MsgSlice(0, Message, strName, SenderName, strment01, strment02)

                If lvRslt = 0 Then                             '--SMS가 1건
                    cntsms += 1
                ElseIf lvRslt = 1 Then                         '--LMS가 1건
                    cntlms += 1
                ElseIf lvRslt = 2 Then
                    cntlms += 2
                Else
                    ' Results of 3 or more are the number of 2000-length pieces, so the slice is
                    ' recomputed and that count is added to the LMS total.
                    cntlms += MsgSlice(0, Message, strName, SenderName, strment01, strment02)
                End If
            Next
        End With

        txtSendCount1.Text = cntsms
        txtSendCount2.Text = cntlms


        Return True
    End Function


    Public Function MsgSlice(ByRef tLen As Integer, ByVal aMessage As String, ByVal SuName As String, ByVal Sender As String, Optional ByVal Ment1 As String = "", Optional ByVal Ment2 As String = "") As Integer
        Dim lstr2 As String
        Dim nRtn As Integer
        ''예약문자 *** 예약문자 내용에 멘트1, 멘트2만 입력시
        lstr2 = Replace(aMessage, "[NAME]", SuName)
        lstr2 = Replace(lstr2, "[멘트1]", Ment1)
        lstr2 = Replace(lstr2, "[멘트2]", Ment2)
        lstr2 = Replace(lstr2, "[송신자]", Sender)
        lstr2 = Replace(lstr2, "[광고]", "(광고)")
        lstr2 = Replace(lstr2, "[무료수신거부]", "무료수신거부: 0801234567")
        tLen = HLen(lstr2)

        ' Up to 90 returns 0 (SMS), up to 2000 returns 1 (one LMS), and longer texts return the
        ' number of 2000-length pieces rounded up.
        If tLen <= 90 Then                           ''90 >>      SMS : 90  / LMS : __
            nRtn = 0
        ElseIf tLen <= 2000 Then
            nRtn = 1
        Else
            ' For example, a length of 4500 gives 4500 \ 2000 = 2 with a remainder, so 3; 4000
            ' divides exactly and gives 2; 2001 gives 2.
            If tLen Mod 2000 <> 0 Then
                nRtn = (tLen \ 2000) + 1
            Else
                nRtn = tLen \ 2000
            End If
        End If

        Return nRtn
    End Function

    '-- 2020-07-08 추가

    Public Sub OptSelect()
        ' OptWeib disables the receive date range, while OPtIb or OptWE enables it; all three
        ' option handlers route here.
        If OptWeib.Checked = True Then
            dt_Receive_startday.Enabled = False
            dt_Receive_Endday.Enabled = False
        End If
        If OPtIb.Checked = True Or OptWE.Checked = True Then
            dt_Receive_startday.Enabled = True
            dt_Receive_Endday.Enabled = True
        End If
    End Sub

    Private Sub OptWeib_CheckedChanged(sender As Object, e As EventArgs) Handles OptWeib.CheckedChanged
        OptSelect()
    End Sub

    Private Sub OPtIb_CheckedChanged(sender As Object, e As EventArgs) Handles OPtIb.CheckedChanged
        OptSelect()
    End Sub

    Private Sub OptWE_CheckedChanged(sender As Object, e As EventArgs) Handles OptWE.CheckedChanged
        OptSelect()
    End Sub

    ''' <summary>
    ''' Clicking an age box clears it, so a new year can be typed without deleting the old one
    ''' first.
    ''' </summary>
    Private Sub txt_ages_YY_Click(sender As Object, e As EventArgs) Handles txt_ages_YY.Click
        txt_ages_YY.Clear()
    End Sub

    Private Sub txt_agee_YY_Click(sender As Object, e As EventArgs) Handles txt_agee_YY.Click
        txt_agee_YY.Clear()
    End Sub

    '202010-06-09 
    Private Sub btnSendResultList_Click(sender As Object, e As EventArgs) Handles btnSendResultList.Click
        Dim newvalue = New FrmSendResultList
        newvalue.Show()
    End Sub

    Private Sub sprWaitList_VisibleChanged(sender As Object, e As EventArgs) Handles sprWaitList.VisibleChanged
        ' The count label is refreshed only while tab index 1 is selected.
        If stcSMSlist.SelectedTabIndex = 1 Then
            lblGunsu.Text = sprWaitList.Sheets(0).RowCount
        End If
    End Sub


    '-- 2020-10-06
    Private Sub TxtName_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtHpPhone.Select()
        End If
    End Sub


End Class
