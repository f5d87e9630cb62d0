Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup
Imports pelnodexModComSpread.modComSpread

Partial Public Class frmSMSSend
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Set by SMSSendData when it starts and read by Save afterwards to pick the final message.
    ''' Only a failed Server2Con connection sets it to True.
    ''' </summary>
    Private smsSendFailed As Boolean

    ''' <summary>
    ''' Copies columns 2 and 3 of each spr_Search row, up to its last row with data, into columns 0
    ''' and 1 of a new off-screen spreadsheet. It then writes that sheet as an .xls file to the path
    ''' chosen in the dialog.
    ''' </summary>
    Public Sub savetoExcel()
        Dim SectionPath As String
        Dim saveFilename As String
        Dim savePath As String

        SectionPath = BasePath & "\smslist"

        ' The default name has minute resolution, so a save at 14:05 gives a name ending in
        ' "1405". Two saves in the same minute propose the same name.
        saveFilename = Format(Date.Now, "yyyyMMddHHmm")
        Dim sfd As New SaveFileDialog

        ' The smslist folder is created before the question is asked, so it exists even when the
        ' user answers No.
        If Len(Dir(SectionPath, vbDirectory)) = 0 Then
            MkDir(SectionPath)
        End If

        If modCommon.Msg("회원리스트를 엑셀파일로 저장하시겠습니까?",
                         MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        sfd = New SaveFileDialog
        sfd.InitialDirectory = BasePath & "\smslist\"
        sfd.Filter = "xls files (*.xls)|*.xls|All files (*.*)|*.*"
        sfd.FileName = saveFilename & ".xls"

        savePath = BasePath & "\smslist\" & saveFilename & ".xls"

        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim FileName As String
            Dim sv As FarPoint.Win.Spread.FpSpread
            Dim svSheet As FarPoint.Win.Spread.SheetView

            sv = New FarPoint.Win.Spread.FpSpread
            svSheet = New FarPoint.Win.Spread.SheetView

            sv.Sheets.Add(svSheet)

            With sv.Sheets(0)
                ' The last data row index plus one is the row count. For example, if the last data
                ' is in row 4, the sheet gets 5 rows and the loop copies indices 0 to 4.
                .RowCount = spr_Search.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                For ii As Integer = 0 To spr_Search.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                    .Cells(ii, 0).Value = spr_Search.Sheets(0).Cells(ii, 2).Value
                    .Cells(ii, 1).Value = spr_Search.Sheets(0).Cells(ii, 3).Value
                Next
            End With
            FileName = sfd.FileName
            sv.SaveExcel(FileName)
            sv = Nothing
            modCommon.Msg("회원리스트가 엑셀로 저장되었습니다.", MessageBoxButtons.OK, 1, "")
        End If
    End Sub

    ''' <summary>
    ''' Checks the input, asks for confirmation, and splits grid rows by phone validity. It can drop
    ''' duplicate numbers, inserts one brsmslist row per sendable grid row, and then hands the
    ''' collected values to SMSSendData. Returns False on an empty grid, a blank sender number,
    ''' Cancel, or a stop from the wrong-number dialog. Otherwise it returns True, even when sending
    ''' failed.
    ''' </summary>
    Public Function Save() As Boolean

        Dim sql As String

        Dim txt As String = ""
        Dim sendName As String = ""
        Dim reserveYmdTime As String = ""
        Dim reserveymd As Date
        Dim chk_Count As Integer

        ' pName and pPhone hold rejected rows. The other lists are parallel: entry n of
        ' ValidPhone, ChartNo, sName, ment01, ment02, reservymd and reserveHour all come from the
        ' same grid row. The duplicate pass depends on that alignment.
        Dim pName As New List(Of String)
        Dim pPhone As New List(Of String)
        Dim InvalidNums As New List(Of String)
        Dim ChartNo As New List(Of String)
        Dim sName As New List(Of String)
        Dim ment01 As New List(Of String)
        Dim ment02 As New List(Of String)
        Dim reservymd As New List(Of String)
        Dim reserveHour As New List(Of String)
        Dim ValidPhone As New List(Of String)
        Dim ValidChartNo As New List(Of String)
        Dim Validsname As New List(Of String)
        Dim UniquePhone As New List(Of String)
        Dim ValidReserveHour As New List(Of String)
        Dim ValidReserveDays As New List(Of String)
        Dim Validment01 As New List(Of String)
        Dim Validment02 As New List(Of String)

        Dim smsAut As String = ""

        Dim upd As New List(Of Integer)


        If sprWaitList_Sheet1.RowCount = 0 Then
            modCommon.Msg("저장할 데이터가 없습니다.", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        If Trim(txtSendNo.Text) = "" Then
            modCommon.Msg("송신자번호가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        Dim sv As FarPoint.Win.Spread.SheetView

        Dim phoneX As String


        If sprWaitList_Sheet1.RowCount > 0 Then
            If MsgBox("저장 및 발송 하시겠습니까?" & vbCrLf & vbCrLf &
                      "(전송시 금액이 발생하오니 전송번호 등에 오타가 없는지 꼭 확인 후 전송하세요!!)",
                      vbOKCancel, "예 시 회 사 (주)") = vbCancel Then
                Return False
            End If
            For sno As Integer = 0 To sprWaitList_Sheet1.RowCount - 1
                sv = sprWaitList.Sheets(0)
                ' Dashes are removed first, so "010-1234-5678" becomes "01012345678". A blank
                ' result skips the further cleaning and counts as invalid below.
                phoneX = Replace(CellX(sv, sno, "phone").Value, "-", "")
                If Trim(phoneX) <> "" Then
                    phoneX = RemoveNonNumericChar(phoneX)
                End If

                ' A row whose cleaned phone is blank or fails IsNumeric is only listed for the
                ' user. Every other row adds one entry to each parallel list.
                If IsNumeric(phoneX) = False Or Trim(phoneX) = "" Then
                    pName.Add(CellX(sv, sno, "name").Value)
                    pPhone.Add(phoneX)
                Else
                    ValidPhone.Add(phoneX)
                    ChartNo.Add(CellX(sv, sno, "차트번호").Value)
                    sName.Add(CellX(sv, sno, "name").Value)
                    ment01.Add(CellX(sv, sno, "ment01").Value)
                    ment02.Add(CellX(sv, sno, "ment02").Value)
                    reservymd.Add(CellX(sv, sno, "예약날짜").Value)
                    reserveHour.Add(CellX(sv, sno, "예약시간").Value)
                End If
                sv = Nothing
            Next

            'Invalid phone List
            If pName.Count > 0 Then
                ' The dialog shows the rejected names and numbers. If it reports SendStop, Save
                ' returns before anything is inserted.
                Dim frm As New frmSMSWrongNumList With {.Names = pName, .Phone = pPhone}
                frm.ShowDialog()

                If frm.SendStop = True Then
                    Return False
                End If
            End If

            Dim xh As HashSet(Of String)
            Dim sChk As Integer = 0

            'remove duplicates
            xh = New HashSet(Of String)

            ' HashSet.Add returns False for a number already seen, so only the first occurrence
            ' keeps its row data. sChk advances on every entry to stay aligned with the parallel
            ' lists. For example, A, B, A gives UniquePhone A, B with the data of rows 0 and 1,
            ' and the second A goes to InvalidNums.
            For Each i As String In ValidPhone
                If xh.Add(i) Then
                    UniquePhone.Add(i)
                    ValidChartNo.Add(ChartNo(sChk))
                    Validsname.Add(sName(sChk))
                    Validment01.Add(ment01(sChk))
                    Validment02.Add(ment02(sChk))
                    ValidReserveDays.Add(reservymd(sChk))
                    ValidReserveHour.Add(reserveHour(sChk))
                Else
                    InvalidNums.Add(i)
                End If
                sChk += 1
            Next

            Dim tcp As New FarPoint.Win.Spread.CellType.TextCellType
            With tcp
                .ReadOnly = True
            End With

            'display to spread
            If chkNotDuplicate.Checked = True Then
                ' With the duplicate check on, the grid is rebuilt from the unique lists, which
                ' also drops rows with rejected phones. Otherwise every row stays, and the send
                ' loop below cleans and filters each phone again by itself.
                chk_Count = UniquePhone.Count - 1
                With sprWaitList.Sheets(0)
                    ' Setting RowCount to 0 first discards every old cell before the grid is
                    ' resized to the unique count.
                    .RowCount = 0
                    .RowCount = chk_Count + 1
                    For ii As Integer = 0 To chk_Count
                        CellX(sprWaitList.Sheets(0), ii, "name").Value = Validsname(ii)
                        CellX(sprWaitList.Sheets(0), ii, "phone").Value = UniquePhone(ii)
                        CellX(sprWaitList.Sheets(0), ii, "ment01").Value = Validment01(ii)
                        CellX(sprWaitList.Sheets(0), ii, "ment02").Value = Validment02(ii)
                        CellX(sprWaitList.Sheets(0), ii, "예약날짜").Value = ValidReserveDays(ii)
                        CellX(sprWaitList.Sheets(0), ii, "예약시간").Value = ValidReserveHour(ii)
                        CellX(sprWaitList.Sheets(0), ii, "차트번호").Value = ValidChartNo(ii)

                        CellX(sprWaitList.Sheets(0), ii, "전송여부").CellType = tcp
                    Next
                End With
            Else
                chk_Count = sprWaitList.Sheets(0).RowCount - 1
            End If

            ' Lets the form repaint the rebuilt grid before the long insert loop starts.
            Windows.Forms.Application.DoEvents()

            probStat.Visible = True
            probStat.Value = 0
            probStat.Maximum = 100

            ' smsAut is one more than FindMaxNum's result for the reserve date or for today, so
            ' "7" becomes "8". Every row in this batch shares that value in sms_num. If neither
            ' option is checked, smsAut stays "".
            If Me.optReserve.Checked = True Then
                reserveymd = dtpReserveYmd.Value
                smsAut = Val(FindMaxNum(reserveymd.ToString("yyyyMMdd"))) + 1
            ElseIf Me.optnow.Checked = True Then
                reserveymd = Date.Now
                smsAut = Val(FindMaxNum(reserveymd.ToString("yyyyMMdd"))) + 1
            End If

            Dim sheet As FarPoint.Win.Spread.SheetView
            sheet = sprWaitList.Sheets(0)

            Dim SMSnum As Integer
            ' A row is skipped if its phone is blank, non-numeric or shorter than 10 digits. A
            ' skipped row gets no insert, no 전송여부 mark and no entry in upd. "0101234567" passes,
            ' while "123456789" is skipped.
            For ii As Integer = 0 To chk_Count
                SMSnum = 0
                phoneX = Replace(CellX(sheet, ii, "phone").Value, "-", "")

                If Trim(phoneX) <> "" Then
                    phoneX = RemoveNonNumericChar(phoneX)
                End If

                If (phoneX = "" Or Not IsNumeric(Trim(phoneX))) OrElse Len(phoneX) < 10 Then
                    Continue For
                End If

                ' The date and time strings are joined and then sliced by position. Characters
                ' 1-4, 5-6 and 7-8 become year, month and day, and 9-10 and 11-12 become hour and
                ' minute. This only works for an eight-digit date and a four-digit time with no
                ' separators; a time of "0930" renders as "09시 30분".
                reserveYmdTime = CellX(sheet, ii, "예약날짜").Value & CellX(sheet, ii, "예약시간").Value

                ' Each placeholder is replaced per row. [NAME], [멘트1] and [멘트2] come from the row,
                ' [송신자] from the sender field, and [광고] and [무료수신거부] become fixed text. A
                ' placeholder missing from the message leaves the text unchanged.
                txt = Replace(txtMessage.Text, "[NAME]", sheet.Cells(ii, sheet.Columns("name").Index).Value)
                txt = Replace(txt, "[송신자]", txtSendName.Text)
                txt = Replace(txt, "[멘트1]", sheet.Cells(ii, sheet.Columns("ment01").Index).Value)
                txt = Replace(txt, "[멘트2]", sheet.Cells(ii, sheet.Columns("ment02").Index).Value)
                txt = Replace(txt, "[광고]", "(광고)")
                txt = Replace(txt, "[무료수신거부]", "무료수신거부 : 0800000000")
                txt = Replace(txt, "[예약날짜]", Strings.Left(reserveYmdTime, 4) & "년 " & Mid(reserveYmdTime, 5, 2) & "월 " & Mid(reserveYmdTime, 7, 2) & "일")

                txt = Replace(txt, "[예약시간]", Mid(reserveYmdTime, 9, 2) & "시 " & Mid(reserveYmdTime, 11, 2) & "분")

                sendName = txtSendName.Text

                txt = GetStr(txt, 0)

                ' The first two characters of CmbSaup, with "01" as the fallback. "02사업자" gives
                ' "02", and an empty combo gives "01".
                Dim saupNo As String = Mid(CmbSaup.Text, 1, 2)
                If IsNumeric(saupNo) = False Then
                    saupNo = "01"
                End If

                ' The statement is built in pieces whose values must follow the column order
                ' listed. The order is business, batch number, the two condition codes, send time
                ' and send kind, chart, name, phone, row index, message, registration time,
                ' sender, sender number, and then the two status flags.
                sql = String.Format(" INSERT INTO brsmslist
                   (sms_auto, sms_saup, sms_num, sms_jogun, sms_jogun1, sms_sendymd, sms_reserve,
                    sms_chart, sms_name, sms_hptel, sms_dup, sms_msg, sms_regymd, sms_sender, sms_sendtel, sms_click, sms_center) VALUES (
                   '', '{0}', '{1}', '{2}', '{3}', ", saupNo, smsAut,
                                     MySql.Data.MySqlClient.MySqlHelper.EscapeString(Mid(cmbJogun.Text, 1, 2)),
                                     MySql.Data.MySqlClient.MySqlHelper.EscapeString(Mid(cmbJogun1.Text, 1, 2)))

                ' An immediate send stores the current time and '1'. A reserved send stores the
                ' picked date without dashes, the time without its colon and "00", and '2', so
                ' "09:30" becomes "093000".
                If optnow.Checked = True Then
                    sql = sql & String.Format(" '{0}', '1', ", Format(Now, "yyyyMMddHHmmss"))

                ElseIf optReserve.Checked = True Then
                    sql = sql & String.Format(" '{0}', '2', ", Replace(dtpReserveYmd.Text, "-", "") &
                                                 Replace(txtReserveTime.Text, ":", "") & "00")
                End If

                ' sms_dup receives the loop index ii, which is the row's position in the grid.
                sql = sql & String.Format(" '{0}',
                    '{1}', 
                    '{2}', 
                    '{3}', 
                    '{4}',
                    '{5}',
                    '{6}', '{7}', ", MySql.Data.MySqlClient.MySqlHelper.EscapeString(CellX(sheet, ii, "차트번호").Value & ""),
                                     MySql.Data.MySqlClient.MySqlHelper.EscapeString(CellX(sheet, ii, "name").Value & ""),
                                     Trim(phoneX),
                                     ii,
                                     txt,
                                     Format(Now, "yyyyMMddHHmmss"),
                                     MySql.Data.MySqlClient.MySqlHelper.EscapeString(sendName & ""),
                                     MySql.Data.MySqlClient.MySqlHelper.EscapeString(txtSendNo.Text & ""))

                ' Both status columns start as 'T' for immediate or 'R' for reserved. SMSSendData
                ' picks up only rows in these states and moves them to 'Y' or 'E'. The form's Load
                ' turns any row still marked 'T' into 'E'.
                If optnow.Checked = True Then
                    sql = sql & " 'T', 'T' "
                ElseIf optReserve.Checked = True Then
                    sql = sql & " 'R', 'R'"
                End If

                sql = sql & ")"
                ' SMSnum is reset to 0 for each row. Whatever it holds after this call is added to
                ' upd, and SMSSendData later matches it against sms_auto.
                modCommon.My_EXECUTE(myCon, sql, WSREC.DBDir, SMSnum)
                upd.Add(SMSnum)

                ' The mark is set after the insert, before any delivery is attempted.
                CellX(sheet, ii, "전송여부").Value = "Y"

                ' The guard skips the single-row case where chk_Count is 0. With rows 0 to 4, row
                ' 2 sets the bar to 50.
                If chk_Count > 0 Then
                    probStat.Value = (ii / chk_Count) * 100
                End If

            Next
            sheet = Nothing
        End If
        ' Delivery starts only after every row is inserted. If every row was skipped, upd is empty
        ' and no rows are read, but the connections are still opened.
        SMSSendData(upd)
        ' A failure on an individual row is recorded as 'E' in brsmslist and is not reported here.
        If smsSendFailed Then
            Call modCommon.Msg("SMS 서버에 연결할 수 없어 메세지를 전송하지 못했습니다.", MessageBoxButtons.OK, 1, "")
        Else
            Call modCommon.Msg("메세지 전송이 완료되었습니다.!!", MessageBoxButtons.OK, 1, "")
        End If
        probStat.Visible = False

        Return True
    End Function

    ''' <summary>
    ''' For each value, reads the matching brsmslist row that is still 'T' or 'R' and copies it to
    ''' smslist with SMSSend_Click. Only if that succeeds is sms_click set to 'Y' and SMSSend_Center
    ''' tried, which sets sms_center to 'Y'. Either failure sets both columns to 'E' through
    ''' SMSSendFail.
    ''' </summary>
    Private Sub SMSSendData(brsmsList As List(Of Integer))

        Dim svsmsCon As New MySql.Data.MySqlClient.MySqlConnection
        Dim scCon As New SqlClient.SqlConnection
        Dim smsSAuto As Double
        Dim sql As String
        Dim sql2 As String
        Dim dT As DataTable

        Dim chkAry() As String
        smsSendFailed = False

        ' Server2 접속 생성
        chkAry = Split(WSREC.Setup222, ",")
        ' Setup222 must hold at least "host,port". With fewer than two comma-separated parts, the
        ' setup message is shown and nothing is sent.
        If UBound(chkAry) < 1 Then
            Call modCommon.Msg("SMS관련 설정(ServerSetup 159번)을 확인하세요",
                               MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Dim scIp As String = chkAry(0)      ' 서버주소
        Dim scPort As String = chkAry(1)       ' 사용포트

        ' Server2와 연결한다 -------
        If Server2Con(svsmsCon) = False Then
            ' Rows inserted by Save keep their 'T' or 'R' state when this connection fails.
            smsSendFailed = True
            svsmsCon = Nothing
            Exit Sub
        End If

        ' The second connection uses Setup220, the trimmed Setup221 and the host and port from
        ' Setup222. On failure the first connection is closed and the rows stay unsent, but
        ' smsSendFailed is not set.
        If MSSQLConnection2(scCon, WSREC.Setup220, Trim(WSREC.Setup221), scIp, scPort) = False Then
            scCon = Nothing
            If svsmsCon.State = ConnectionState.Open Then svsmsCon.Close()
            svsmsCon = Nothing
            Exit Sub
        End If

        Call TableExist(myCon, "", WSREC.DBDir, "brsmslist", True)

        For ii As Integer = 0 To brsmsList.Count - 1
            ' The condition reduces to either column being 'T' or 'R'. A row already marked 'Y' or
            ' 'E' in both columns is not sent again.
            sql = String.Format(" SELECT * FROM brsmslist WHERE sms_auto = {0} 
              AND ((sms_click = 'T' OR sms_center = 'T') OR (sms_click = 'R' OR sms_center = 'R')) ", brsmsList(ii))
            dT = My_SELECT(myCon, sql, "")
            If dT.Rows.Count > 0 Then
                For Each dR As DataRow In dT.Rows
                    smsSAuto = dR("sms_auto")
                    If SMSSend_Click(dR, svsmsCon) = True Then
                        sql2 = "UPDATE brsmslist SET "

                        sql2 = sql2 & vbCrLf & " sms_click ='Y' "

                        sql2 = sql2 & vbCrLf & " WHERE sms_auto = " & smsSAuto & " "
                        My_EXECUTE(myCon, sql2, "")

                        If SMSSend_Center(dR, scCon) = True Then
                            sql2 = "UPDATE brsmslist SET "

                            sql2 = sql2 & vbCrLf & " sms_center ='Y' "

                            sql2 = sql2 & vbCrLf & " WHERE sms_auto = " & smsSAuto & " "
                            My_EXECUTE(myCon, sql2, "")
                        Else
                            Call SMSSendFail(smsSAuto)
                            Continue For
                        End If
                    Else
                        Call SMSSendFail(smsSAuto)
                        Continue For
                    End If
                Next

            End If
            dT = Nothing
        Next

        If scCon.State = ConnectionState.Open Then scCon.Close()
        scCon = Nothing

        'svCon 비우기 -------
        If svsmsCon.State = ConnectionState.Open Then svsmsCon.Close()
        svsmsCon = Nothing

    End Sub

    ''' <summary>
    ''' Marks both status columns 'E' for one row. This is the same end state the form's Load gives
    ''' to rows left at 'T'.
    ''' </summary>
    Private Sub SMSSendFail(smsAuto As Long)
        Dim sql As String = String.Format(" UPDATE brsmslist SET sms_click = 'E', sms_center = 'E'
             WHERE sms_auto = {0} ", smsAuto)
        My_EXECUTE(myCon, sql, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Builds a connection string from the fixed port 3108 and the user, password and server held
    ''' in application settings, then opens the connection passed in. Any exception, including a
    ''' failed Open, returns False. ALLOW USER VARIABLES lets statements on this connection use
    ''' @-variables.
    ''' </summary>
    Private Function Server2Con(ByRef sCon As MySql.Data.MySqlClient.MySqlConnection) As Boolean
        Dim ConPort As String
        Dim ConID As String
        Dim ConPWD As String
        Dim ConIP As String

        Dim ConInf As String     ' DB 접속문자열

        ConPort = "3108"
        ConID = My.Settings.SmsCenterUser
        ConPWD = My.Settings.SmsCenterPassword
        ConIP = My.Settings.SmsCenterServer

        Try
            ' 접속 시작
            ConInf = "SERVER=" & ConIP & ";"    ' 웹서버 주소
            ConInf = ConInf & "PORT=" & ConPort & ";"  ' DB 포트번호
            ConInf = ConInf & "UID=" & ConID & ";"     ' ID
            ConInf = ConInf & "PWD=" & ConPWD & ";"    ' 패스워드
            ConInf = ConInf & "ALLOW USER VARIABLES=TRUE;"

            sCon.ConnectionString = ConInf
            sCon.Open()

        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Copies one brsmslist row into smslist, with business details taken from the WKSREC entry for
    ''' the row's sms_saup. REPLACE INTO overwrites a row with the same unique key instead of
    ''' failing. sms_regymd takes the server's current time. Any exception returns False, which
    ''' makes SMSSendData mark the row 'E'.
    ''' </summary>
    Private Function SMSSend_Click(dR As DataRow, svCon As MySql.Data.MySqlClient.MySqlConnection) As Boolean
        Dim saupNo As String
        Dim K As KwaSuRec

        Dim sql As String
        Try
            ' Mid from position 5 drops the first four characters, so "abcd1234" gives "1234". The
            ' result is stored as sms_branchno.
            Dim Dbdir As String = Mid(WSREC.Setup219, 5)
            saupNo = dR("sms_saup")

            If IsNumeric(saupNo) = False Then
                saupNo = "01"
            End If
            ' Val turns "01" into 1, and a non-numeric sms_saup falls back to "01" first, so the
            ' index is never 0 from that path.
            K = WKSREC(Val(saupNo))

            sql = String.Format(" REPLACE INTO smslist ( sms_saupno, sms_daepyo, sms_sangho, sms_yoyangno, sms_branchno,
                    sms_sendymd, sms_reserve, sms_chart, sms_name, sms_hptel, sms_dup, sms_msg, 
                    sms_regymd, sms_sender, sms_sendtel )
                    VALUES( '{0}' ,'{1}' ,'{2}' ,
                    '{3}' , '{4}' , '{5}'  , '{6}' ,
                    '{7}' , '{8}' , '{9}', {10}, '{11}' ,
                    DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '{12}' , '{13}') ", K.SaupNo, K.Daepyo, K.SangHo, K.Yoyangno, Dbdir,
                        GetStr(dR("sms_sendymd") & "", 0), GetStr(dR("sms_reserve") & "", 0), MySql.Data.MySqlClient.MySqlHelper.EscapeString(Trim(dR("sms_chart") & "")),
                        GetStr(dR("sms_name") & "", 0), GetStr(dR("sms_hptel") & "", 0), dR("sms_dup"), GetStr(dR("sms_msg") & "", 0),
                        GetStr(dR("sms_sender") & "", 0), GetStr(dR("sms_sendtel") & "", 0))

            My_EXECUTE(svCon, sql, "cpm")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


End Class
