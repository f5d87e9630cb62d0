Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup
Imports MySql.Data.MySqlClient

''' <summary>
''' Presenter for the send-SMS view: it fills the view from the constructor arguments, handles the
''' view's send, cancel and search events, and sends a message by saving a brsmslist row and then
''' forwarding that row to two outside gateways.
''' </summary>
Public Class NewSendSmsPresenter
    Private _view As INewSendSms
    Private ReadOnly _saup As String
    Private ReadOnly _chart As String

    ''' <summary>
    ''' Fills the template placeholders in order; ment placeholders left at their defaults are
    ''' replaced with empty text, and a Nothing message comes back as Nothing through the ?.
    ''' operator rather than throwing.
    ''' </summary>
    Private Function MsgSlice(ByVal message As String, ByVal suName As String, ByVal Sender As String, Optional ByVal Ment1 As String = "", Optional ByVal Ment2 As String = "") As String
        Return message?.
            Replace("[NAME]", suName).
            Replace("[멘트1]", Ment1).
            Replace("[멘트2]", Ment2).
            Replace("[송신자]", Sender).
            Replace("[광고]", "(광고)").
            Replace("[무료수신거부]", "무료수신거부: 0800000000")

    End Function
    Sub New(ByVal view As INewSendSms, hp As String, ByVal saup As String, ByVal chart As String, ByVal suName As String, ByVal ykYmd As String, ByVal ykTime As String, ByVal ment As String, Optional ByVal JupsuSend As Boolean = False)

        _view = view
        _saup = saup
        _chart = chart
        ' Blank reservation date or time defaults to the current moment, so the date check below
        ' sees today and the view starts in immediate-send mode.
        If ykYmd = "" Then
            ykYmd = DateTime.Now.ToString("yyyyMMdd")
        End If
        If ykTime = "" Then
            ykTime = DateTime.Now.ToString("HHmmss")
        End If
        Dim YkDate As DateTime = getDate(ykYmd, DateTime.MinValue)
        ' Date and time are joined into one yyyyMMddHHmmss string; if getDate cannot parse either
        ' one, it returns DateTime.MinValue.
        Dim ykTime1 As DateTime = getDate(ykYmd + ykTime, DateTime.MinValue)
        view.Receiver = suName
        view.Sender = WKSREC(Val(saup)).SangHo
        view.SenderNo = WKSREC(Val(saup)).TelNo
        ' A reservation date of today means send now. Any other date turns on reserve mode and
        ' sets the send date to the day before that date.
        If YkDate.ToString("yyyyMMdd") = DateTime.Now.ToString("yyyyMMdd") Then
            view.ReserveDate = DateTime.Now
            view.ReserveTime = DateTime.Now
        Else
            view.IsReserve = True
            view.ReserveDate = If(view.IsReserve, YkDate.AddDays(-1), DateTime.Now.AddDays(1))
        End If
        ' ReserveTime is set again here, so the Now values assigned in the today branch only last
        ' while reserve mode is off.
        view.ReserveTime = If(view.IsReserve, ykTime1, DateTime.Now)
        view.CellPhoneNumber = hp
        ' The save-number box starts checked when hp is not recognised as a cell phone number.
        view.SavePhoneNumChecked = Not IsCellPhoneNumber(hp)

        ' In reserve mode the message starts as a reservation notice when the date parsed, and as
        ' the supplied ment when it did not; otherwise reserve mode is cleared and the message
        ' starts blank.
        If view.IsReserve Then
            If YkDate <> DateTime.MinValue Then
                view.Message = $"예약날짜 : {YkDate:yy}년 {YkDate:MM}월 {YkDate:dd}일{vbCrLf}예약시간 : {ykTime1:HH}시 {ykTime1:mm}분"
            Else
                view.Message = ment
            End If
        Else
            view.IsReserve = False
            view.Message = ""
        End If

        ' The handlers are attached only after the view is filled, so the assignments above do not
        ' trigger them.
        AddHandler view.MessageSendClicked, AddressOf MessageSendClicked
        AddHandler view.MessageCancelClicked, AddressOf MessageCancelClicked
        AddHandler view.MessageSearchClicked, AddressOf MessageSearchClicked
    End Sub


    ''' <summary>
    ''' Checks run in order: an empty number stops the send, a reserved date and time that fails
    ''' YmdCheck stops it, and only then is the number written to the chart record if the box is
    ''' checked.
    ''' </summary>
    Private Sub MessageSendClicked(ByVal sender As Object, ByVal e As EventArgs)
        If _view.CellPhoneNumber = "" Then
            Msg("전화번호를 확인하세요.!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If _view.IsReserve Then
            If YmdCheck(_view.ReserveDate.ToString("yyyyMMdd"), _view.ReserveTime.ToString("HHmm")) = False Then Exit Sub
        End If
        If _view.SavePhoneNumChecked Then
            WjRepository.UpdateHpTel(_chart, _view.CellPhoneNumber)
        End If
        SendSms()
    End Sub

    Private Sub MessageCancelClicked(ByVal sender As Object, ByVal e As EventArgs)
        _view.Message = ""
    End Sub

    ''' <summary>
    ''' The dialog is modal, so f.aMessage holds the chosen text once ShowDialog returns. When
    ''' IsOriginTxt is on and the message is not empty, the chosen text is added after a blank line;
    ''' otherwise it replaces the message.
    ''' </summary>
    Private Sub MessageSearchClicked(ByVal sender As Object, ByVal e As EventArgs)
        Using f As New frmSMSMessage()
            f.ShowDialog()
            If _view.IsOriginTxt Then
                If _view.Message <> "" Then
                    _view.Message = _view.Message + vbCrLf + vbCrLf + f.aMessage
                Else
                    _view.Message = f.aMessage
                End If
            Else
                _view.Message = f.aMessage
            End If
        End Using
    End Sub

    Private Sub SendSms()
        Dim blnSend As Boolean
        Dim sendMsg As String
        sendMsg = MsgSlice(_view.Message, _view.Receiver, _view.Sender, "", "")
        ' Sendymd is always 14 digits: reserved sends use the view's date plus HHmm and a fixed 00
        ' for seconds, and immediate sends use the current timestamp. The T and R flags set here
        ' are what SMSSendNow filters on when it reloads the row.
        Dim sms = New BrsmslistModel() With {
                            .Saup = _saup,
                            .Sendymd = If(_view.IsReserve, $"{_view.ReserveDate:yyyyMMdd}{_view.ReserveTime:HHmm00}", Format(Now, "yyyyMMddHHmmss")),
                            .Reserve = If(_view.IsReserve, "2", "1"),
                            .Chart = _chart,
                            .Name = _view.Receiver,
                            .Hptel = _view.CellPhoneNumber,
                            .Msg = sendMsg,
                            .Regymd = Format(Now, "yyyyMMddHHmmss"),
                            .Sender = _view.Sender,
                            .Sendtel = _view.SenderNo,
                            .Click = If(_view.IsReserve, "R", "T"),
                            .Center = If(_view.IsReserve, "R", "T")
                            }
        Dim blnClick As Boolean
        Dim blnCenter As Boolean
        ' SMSSendNow reloads the row by sms.Auto, so after Save that field must hold the saved
        ' row's key.
        BrsmslistRepository.Save(sms, sms.Auto)
        ' Blocks the calling thread for two seconds before the gateways are contacted.
        System.Threading.Thread.Sleep(2000)
        If SMSSendNow(sms, blnClick, blnCenter) Then
            blnSend = True
        Else
            blnSend = False
        End If
        ' A reservation counts as done as soon as the first gateway accepts it, even if the second
        ' fails; only the non-reserved failure path marks the row as failed.
        If sms.Reserve = "2" And blnClick Then
            Msg("메시지 예약이 완료되었습니다.", MessageBoxButtons.OK, 1, "")
            _view.Message = ""
        Else
            If blnSend = True Then
                If MsgBox("메세지 전송이 완료되었습니다.!!", MsgBoxStyle.Information, "예시상사 (주)") = MsgBoxResult.Ok Then
                    _view.Message = ""
                End If
            Else
                Msg("메세지 전송을 실패하였습니다. 다시 전송해주세요!!" & vbCrLf & vbCrLf &
                    "메시지 전송이 계속 실패할 경우 방화벽 등의 문제일 수 있습니다. 관리자에게 문의해주세요." & vbCrLf & vbCrLf &
                    "Click : " & CStr(blnClick) & vbCrLf &
                    "Center : " & CStr(blnCenter), MessageBoxButtons.OK, 1, "")
                SMSSendFail(sms.Auto)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Setting both flags to E takes the row out of the T and R filter used by SMSSendNow, so a
    ''' later send does not pick it up again.
    ''' </summary>
    Private Sub SMSSendFail(ByVal smsAuto As Long)
        Dim U As String
        U = $" UPDATE brsmslist SET sms_click = 'E', sms_center = 'E'
             WHERE sms_auto = {smsAuto} "
        My_EXECUTE(myCon, U, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Returns True only when the row exists and its trimmed sms_center is Y, the mark SMSSendNow
    ''' writes after the second gateway accepts the row.
    ''' </summary>
    Public Shared Function SMSSendCheck(ByVal smsAuto As Long) As Boolean
        Dim S As String
        Dim smsdB As DataTable
        SMSSendCheck = False
        S = $"
SELECT * FROM brsmslist WHERE sms_auto = {smsAuto} "
        smsdB = My_SELECT(myCon, S, WSREC.DBDir)
        If smsdB.Rows.Count <> 0 Then
            If Trim(smsdB.Rows(0)("sms_center") & "") = "Y" Then
                SMSSendCheck = True
            End If
        End If
        smsdB.Dispose()
    End Function

    ''' <summary>
    ''' Builds a MySQL connection from the SMS center settings and opens it. ALLOW USER VARIABLES
    ''' lets statements use @ variables. Any exception returns False and leaves sCon unopened.
    ''' </summary>
    Public Shared Function Server2Con(ByRef sCon As MySqlConnection) As Boolean

        Dim strCon As String

        Dim strport As String
        Dim strUid As String
        Dim strPwd As String
        Dim strIp As String
        strport = "3108" '서버다름
        strUid = My.Settings.SmsCenterUser '권한 
        strPwd = My.Settings.SmsCenterPassword '암호
        strIp = My.Settings.SmsCenterServer
        Try
            strCon = "SERVER=" & strIp & ";"
            strCon += "PORT=" & strport & ";"
            strCon += "UID=" & strUid & ";"
            strCon += "PWD=" & strPwd & ";"
            strCon += "ALLOW USER VARIABLES=TRUE;"
            sCon.ConnectionString = strCon
            sCon.Open()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Click and Center report how far the send got: the row goes to the MySQL gateway first, then
    ''' to the SQL Server gateway, and each step's Y flag is written to the local row only after
    ''' that step succeeds.
    ''' </summary>
    Public Shared Function SMSSendNow(ByVal sms As BrsmslistModel, ByRef Click As Boolean, ByRef Center As Boolean) As Boolean
        Dim oCon As New MySqlConnection
        Dim msCon As New SqlClient.SqlConnection
        Dim SQL, S1 As String
        Dim DataID As Double
        ' Setup222 must split on commas into at least two parts, an address followed by a port.
        Dim gatewayParts As String() = Split(WSREC.Setup222, ",")
        If UBound(gatewayParts) < 1 Then
            Msg("SMS관련 설정(ServerSetup 159번)을 확인하세요", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        Dim scIp As String = gatewayParts(0)
        Dim scPort As String = gatewayParts(1)
        If Server2Con(oCon) = False Then
            oCon = Nothing
            Return False
        End If
        ' If the second connection fails, the MySQL connection already opened is closed before
        ' returning.
        If MSSQLConnection2(msCon, WSREC.Setup220, Trim(WSREC.Setup221), scIp, scPort) = False Then
            msCon = Nothing
            If oCon.State = ConnectionState.Open Then oCon.Close()
            Return False
        End If

        SQL = $" SELECT * FROM brsmslist 
                WHERE ((sms_click = 'T' OR sms_center = 'T') OR (sms_click = 'R' OR sms_center = 'R'))
                AND sms_auto = {sms.Auto} "
        ' Only rows still flagged T or R are sent; rows already marked E are skipped.
        Dim DT As DataTable = My_SELECT(myCon, SQL, "")

        ' When no row matches, nothing is sent and True is returned, and Click and Center keep
        ' whatever values the caller passed in.
        If DT.Rows.Count <> 0 Then
            For Each DR As DataRow In DT.Rows
                DataID = DR("sms_auto")

                If SMSSend_Click(DR, oCon) = True Then
                    S1 = "UPDATE brsmslist SET "
                    S1 += vbCrLf & " sms_click ='Y' "
                    S1 += vbCrLf & " WHERE sms_auto = " & DataID & " "
                    My_EXECUTE(myCon, S1, "")
                    Click = True
                    If SMSSend_Center(DR, msCon) = True Then
                        S1 = "UPDATE brsmslist SET "
                        S1 += vbCrLf & " sms_center ='Y' "
                        S1 += vbCrLf & " WHERE sms_auto = " & DataID & " "
                        My_EXECUTE(myCon, S1, "")
                        Center = True
                    Else
                        Center = False
                        Return False
                    End If
                Else
                    Click = False
                    Return False
                End If
            Next
        End If
        If (msCon.State = ConnectionState.Open) Then
            msCon.Close()
        End If

        msCon = Nothing
        If (oCon.State = ConnectionState.Open) Then
            oCon.Close()
        End If

        oCon = Nothing
        Return True
    End Function

    ''' <summary>
    ''' Copies one local row into the MySQL smslist table, together with business details looked up
    ''' by the row's sms_saup. Any exception, including a failed statement, returns False.
    ''' </summary>
    Public Shared Function SMSSend_Click(ByVal dR As DataRow, ByVal svCon As MySqlConnection) As Boolean
        Dim U As String
        Dim saupDB As pelnodexVarSetup.clsVarSetup.KwaSuRec
        Try
            ' Takes Setup219 from its fifth character onward.
            Dim branchNo = Mid(WSREC.Setup219, 5)
            Dim saup As String
            saup = dR("sms_saup")
            ' A non-numeric sms_saup falls back to 01 so the WKSREC lookup still gets an index.
            If IsNumeric(saup) = False Then saup = "01"
            saupDB = WKSREC(Val(saup))
            ' REPLACE INTO overwrites any existing smslist row that has the same unique key
            ' instead of failing. sms_dup is inserted unquoted, as a raw value.
            U = $" REPLACE INTO smslist ( sms_saupno, sms_daepyo, sms_sangho, sms_yoyangno, sms_branchno,
                    sms_sendymd, sms_reserve, sms_chart, sms_name, sms_hptel, sms_dup, sms_msg, 
                    sms_regymd, sms_sender, sms_sendtel )
                    VALUES( '{saupDB.SaupNo}' ,'{saupDB.Daepyo}' ,'{saupDB.SangHo}' ,
                    '{saupDB.Yoyangno}' , '{branchNo}' , '{GetStr(dR("sms_sendymd") & "", 0)}'  , '{GetStr(dR("sms_reserve") & "", 0)}' ,
                    '{Trim(dR("sms_chart") & "")}' , '{GetStr(dR("sms_name") & "", 0)}' , '{GetStr(dR("sms_hptel") & "", 0)}', {dR("sms_dup")}, '{GetStr(dR("sms_msg") & "", 0)}' ,
                    DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '{GetStr(dR("sms_sender") & "", 0)}' , '{GetStr(dR("sms_sendtel") & "", 0)}') "
            My_EXECUTE(svCon, U, "cpm")
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Writes one row to the SQL Server gateway, using the MMS table for long messages and SC_TRAN
    ''' for the rest; any exception returns False.
    ''' </summary>
    Public Shared Function SMSSend_Center(ByVal dR As DataRow, ByVal msCon As SqlClient.SqlConnection) As Boolean
        Dim U As String
        Dim reserved As String = ""
        Dim sdDate As String
        sdDate = Trim(dR("sms_sendymd") & "")
        Try
            ' Reserve code 1 maps to N and 2 maps to Y; any other code leaves the flag empty.
            If dR("sms_reserve") = "1" Then
                reserved = "N"
            ElseIf dR("sms_reserve") = "2" Then 'sms_reserve Y일경우 sms_sendymd 값 읽어서 sms 예약전송훈다.
                reserved = "Y"
            End If
            Dim siteParts = Split(WSREC.Setup219, ",")
            ' Setup219 needs at least three comma-separated parts, and the third is used as the
            ' id.
            If UBound(siteParts) < 2 Then
                Return False
            End If
            Dim branchNo As String = siteParts(2) '단축번호
            ' An 8-digit date is padded to noon, giving 14 digits. Any length other than 8 or 14
            ' rejects the row.
            If sdDate.Length = 8 Then
                sdDate += "120000"   '정시
            ElseIf sdDate.Length <> 14 And sdDate.Length <> 8 Then 'sms상대
                Return False
            End If
            ' Messages whose trimmed HLen is over 90 go to MMS_MSG, with the first 20 characters
            ' as the subject.
            If HLen(RTrim(dR("sms_msg") & "")) > 90 Then
                U = " INSERT INTO MMS_MSG (SUBJECT,PHONE,CALLBACK,STATUS,REQDATE,MSG,FILE_CNT,FILE_PATH1, EXPIRETIME, id, etc1, etc2) "
                U += $" VALUES ('{Left(GetStr(RTrim(dR("sms_msg") & ""), 0), 20)}',  '{GetStr(Replace(dR("sms_hptel") & "", "-", ""), 0)}', "
                U += " '" & GetStr(Replace(dR("sms_sendtel") & "", "-", ""), 0) & "', "
                U += " '0', "
                ' Immediate sends use the SQL Server clock. Reserved sends convert the stored
                ' digits: Format puts Val of the 14 digits into 0000-00-00 00:00:00, so the
                ' pattern yyyyMMddHHmmss becomes yyyy-MM-dd HH:mm:ss for CONVERT style 21.
                If Trim(dR("sms_reserve") & "") = "1" Then
                    U += "  GetDate(), "
                Else
                    U += " CONVERT(datetime, '" & Format(Val(Trim(sdDate)), "0000-00-00 00:00:00") & "', 21), "
                End If
                U += " '" & GetStr(RTrim(dR("sms_msg") & ""), 0) & "', "
                U += " 0, "    'MMS파일1개, jpg파일만가능
                U += " " & "null" & ", "    'MMS파일1개, jpg파일만가능
                U += " " & "'43200'" & ", "    '전송만료시간(12시간)
                U += " '" & branchNo & "', " 'id = 단축번호
                U += " '" & reserved & "', " 'etc1 = 예약여부
                U += " '" & GetStr(dR("sms_name") & "", 0) & "' ); " 'etc2 = 수신자이름

                MSSQL_EXECUTE(msCon, U, "")
            Else
                ' SC_TRAN always gets the stored send date, even for immediate sends, in the same
                ' dashed format.
                U = "INSERT INTO SC_TRAN (TR_SENDDATE, TR_ID, TR_SENDSTAT, TR_MSGTYPE,"
                U += "TR_PHONE, TR_CALLBACK ,TR_MSG, TR_ETC1, TR_ETC2) VALUES "
                U += "('" & Format(Val(sdDate), "0000-00-00 00:00:00") & "', "
                U += " '" & branchNo & "',"
                U += " '0',"
                U += " '0',"
                U += " '" & GetStr(Replace(dR("sms_hptel") & "", "-", ""), 0) & "',"
                U += " '" & GetStr(Replace(dR("sms_sendtel") & "", "-", ""), 0) & "',"
                U += " '" & GetStr(RTrim(dR("sms_msg") & ""), 0) & "', " 'msg
                U += " '" & GetStr(reserved, 0) & "', " '예약여부
                U += " '" & GetStr(dR("sms_name") & "", 0) & "' );" '수신자이름

                MSSQL_EXECUTE(msCon, U, "")
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
