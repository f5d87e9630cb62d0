' Queues a single outgoing text message into one of two database tables, runs the form's toolbar
' actions, and reshapes the search-condition panel when the condition combo changes.
' SMSSend_Center needs a DataRow with sms_* fields and an already open connection. It uses
' WSREC.Setup219 for the sender id, and the message length decides the target table. The cmbJogun
' handler is the hub of the condition UI: it calls BtnClear for cases 0 to 13, then refills
' cmbJogun1 through SusulLabCodeSet or YeyakSeekSet, cmbJupjong through JupjongAdd, or the region
' combos through SiDoAdd.
Imports cspModCommon.modCommon
Imports System.Data.SqlClient

Partial Public Class frmSMSSend
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Returns True only after one INSERT runs. It returns False when Setup219 has fewer than three
    ''' comma-separated parts, when sms_sendymd is neither 8 nor 14 characters long, or when any
    ''' exception is thrown. The connection is never opened or closed here, so the caller must pass
    ''' one that is already open.
    ''' </summary>
    Private Function SMSSend_Center(dR As DataRow, msCon As SqlClient.SqlConnection) As Boolean

        Dim strSQL As String
        Dim sms_reserve As String = ""
        Dim sms_reply As String
        Dim sms_sendymd As String = Trim(dR("sms_sendymd") & "") ' 발송일자

        Try

            ' Reserve code "1" stores "N" and "2" stores "Y" in the etc1 column. Any other value
            ' leaves an empty string, and that row still takes the reserved-date path below.
            If dR("sms_reserve") = "1" Then
                sms_reserve = "N" ' 즉시 발송
            ElseIf dR("sms_reserve") = "2" Then
                sms_reserve = "Y" '예약 발송
            End If

            ' Only the third comma-separated item is used, as the id column: "a,b,c" gives UBound
            ' 2 and sms_reply "c".
            Dim strArray As String() = Split(WSREC.Setup219, ",")

            If UBound(strArray) < 2 Then
                Return False
            End If

            ' Checks happen in order, so both failure exits return before any SQL is built or
            ' sent.
            sms_reply = strArray(2)

            ' 예약 발송(180101120000|180101)
            If sms_sendymd.Length = 8 Then
                ' An 8-digit date such as 20180101 becomes 20180101120000, which sets the send
                ' time to 12:00:00. A 14-digit value passes through unchanged.
                sms_sendymd = sms_sendymd & "120000"
            ElseIf Not (sms_sendymd.Length = 14) And Not (sms_sendymd.Length = 8) Then
                ' Any other length, including an empty field, rejects the row.
                Return False
            End If

            ' 90 Byte이 넘으면 lms로....장문(수정)
            If HLen(RTrim(dR("sms_msg") & "")) > 90 Then
                ' The subject is the first 20 characters of the message, and status is '0'. The
                ' file count is 0 and the file path is null.
                strSQL = " INSERT INTO MMS_MSG (SUBJECT,PHONE,CALLBACK,STATUS,REQDATE,MSG,FILE_CNT,FILE_PATH1, EXPIRETIME, id, etc1, etc2) "
                strSQL = strSQL & " VALUES (@subject,  @phone, "
                strSQL = strSQL & " @callback, "
                strSQL = strSQL & " '0', "
                ' An immediate send uses the server's GetDate(). Any other reserve value converts
                ' @reqdate with style 21, the yyyy-mm-dd hh:mi:ss layout built below.
                If Trim(dR("sms_reserve") & "") = "1" Then
                    strSQL = strSQL & "  GetDate(), " ' 즉시 
                Else
                    strSQL = strSQL & " CONVERT(datetime, @reqdate, 21), " ' 예약 
                End If
                strSQL = strSQL & " @msg, "
                strSQL = strSQL & " 0, "
                strSQL = strSQL & " null, "
                strSQL = strSQL & " '43200', "
                strSQL = strSQL & " @id, "
                strSQL = strSQL & " @etc1, "
                strSQL = strSQL & " @etc2 ); "
                Using cmd As New SqlCommand(strSQL, msCon)
                    cmd.Parameters.AddWithValue("@subject", Strings.Left(RTrim(dR("sms_msg") & ""), 20))
                    ' Hyphens are stripped from both numbers, so "010-1234-5678" is stored as
                    ' "01012345678".
                    cmd.Parameters.AddWithValue("@phone", Replace(dR("sms_hptel") & "", "-", ""))
                    cmd.Parameters.AddWithValue("@callback", Replace(dR("sms_sendtel") & "", "-", ""))
                    ' This condition matches the one at the SQL text, so @reqdate is added only
                    ' when its placeholder exists.
                    If Trim(dR("sms_reserve") & "") <> "1" Then
                        ' Val turns the 14 digits into a number, and the mask inserts separators:
                        ' 20180101120000 gives "2018-01-01 12:00:00".
                        cmd.Parameters.AddWithValue("@reqdate", Format(Val(sms_sendymd), "0000-00-00 00:00:00"))
                    End If
                    cmd.Parameters.AddWithValue("@msg", RTrim(dR("sms_msg") & ""))
                    cmd.Parameters.AddWithValue("@id", sms_reply)
                    cmd.Parameters.AddWithValue("@etc1", sms_reserve)
                    cmd.Parameters.AddWithValue("@etc2", dR("sms_name") & "")
                    cmd.ExecuteNonQuery()
                End Using

            Else

                ' The short table has no GetDate() branch, so even immediate rows store the
                ' formatted date from sms_sendymd.
                strSQL = "INSERT INTO SC_TRAN (TR_SENDDATE, TR_ID, TR_SENDSTAT, TR_MSGTYPE,TR_PHONE, TR_CALLBACK ,TR_MSG, TR_ETC1, TR_ETC2) VALUES "

                strSQL = strSQL & "(@senddate, "
                strSQL = strSQL & " @id,"
                strSQL = strSQL & " '0',"
                strSQL = strSQL & " '0',"
                strSQL = strSQL & " @phone,"
                strSQL = strSQL & " @callback,"
                strSQL = strSQL & " @msg, " '메세지
                strSQL = strSQL & " @etc1, "
                strSQL = strSQL & " @etc2 );"
                Using cmd As New SqlCommand(strSQL, msCon)
                    cmd.Parameters.AddWithValue("@senddate", Format(Val(sms_sendymd), "0000-00-00 00:00:00"))
                    cmd.Parameters.AddWithValue("@id", sms_reply)
                    cmd.Parameters.AddWithValue("@phone", Replace(dR("sms_hptel") & "", "-", ""))
                    cmd.Parameters.AddWithValue("@callback", Replace(dR("sms_sendtel") & "", "-", ""))
                    cmd.Parameters.AddWithValue("@msg", RTrim(dR("sms_msg") & ""))
                    cmd.Parameters.AddWithValue("@etc1", sms_reserve)
                    cmd.Parameters.AddWithValue("@etc2", dR("sms_name") & "")
                    cmd.ExecuteNonQuery()
                End Using
            End If

            SMSSend_Center = True
        Catch ex As Exception
            SMSSend_Center = False
        End Try

    End Function

    Public Sub Delete()
        MsgBox("삭제하시겠습니까?", MsgBoxStyle.OkCancel, "다 온 시 스 템 (주)")
    End Sub

    Public Sub Cancel()
        P_New()
    End Sub
    Public Sub Print(ByVal flag As Integer)

    End Sub

    ''' <summary>
    ''' Cancelling the dialog writes nothing. On OK, spr_Search is written to the chosen .xls path
    ''' and then opened with Process.Start.
    ''' </summary>
    Public Sub ExcelSave()
        Dim str As New SaveFileDialog
        str.Filter = "*.xls|*.xls"
        If str.ShowDialog() = Windows.Forms.DialogResult.OK Then
            spr_Search.SaveExcel(str.FileName)
            Process.Start(str.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Only the text of the six birth-date range combos is cleared. Their Enabled state is set
    ''' separately by the condition handler.
    ''' </summary>
    Public Sub BtnClear()

        '생년월일 초기화
        cmb_ages_YY.Text = ""
        cmb_ages_MM.Text = ""
        cmb_ages_DD.Text = ""

        cmb_agee_YY.Text = ""
        cmb_agee_MM.Text = ""
        cmb_agee_DD.Text = ""
    End Sub

    ''' <summary>
    ''' Independent If blocks run before the Select, and later steps can override earlier ones.
    ''' Index 1 skips the first block, so the receive-date pickers and year boxes keep their
    ''' previous state. For index 11, the year text boxes are first hidden and then shown again.
    ''' </summary>
    Private Sub cmbJogun_SelectedValueChanged_1(sender As Object, e As EventArgs) Handles cmbJogun.SelectedValueChanged

        '신환이 아닐때
        If cmbJogun.SelectedIndex <> 1 Then
            '진료일기간 설정
            dt_Receive_startday.Enabled = True
            dt_Receive_Endday.Enabled = True
            ' These two year boxes are shown again further down, but only for condition 11.
            txt_ages_YY.Visible = False
            txt_agee_YY.Visible = False

        End If

        '예방접종선택시 접종목록 콤보박스 활성화
        If cmbJogun.SelectedIndex = 4 Then
            cmbJupjong.Enabled = True
            LblJupJong.FontBold = True
        Else
            cmbJupjong.Text = ""
            cmbJupjong.Enabled = False
            LblJupJong.FontBold = False
        End If
        '기타선택시 생년월일설정
        If cmbJogun.SelectedIndex = 11 Then '기타사항 선택시
            ' The birth-date combos, the even/odd options and the sex options are all enabled
            ' together here. In the Else branch they are all disabled together.
            PanelEx11.Visible = True '생년월일 표시

            cmb_ages_YY.Enabled = True
            cmb_ages_MM.Enabled = True
            cmb_ages_DD.Enabled = True

            cmb_agee_YY.Enabled = True
            cmb_agee_MM.Enabled = True
            cmb_agee_DD.Enabled = True
            txt_ages_YY.Visible = True
            txt_agee_YY.Visible = True

            optall.Enabled = True
            opteven.Enabled = True
            optodd.Enabled = True
            optSexall.Enabled = True
            optMan.Enabled = True
            optWoman.Enabled = True

        Else

            PanelEx11.Visible = False

            cmb_ages_YY.Enabled = False
            cmb_ages_MM.Enabled = False
            cmb_ages_DD.Enabled = False

            cmb_agee_YY.Enabled = False
            cmb_agee_MM.Enabled = False
            cmb_agee_DD.Enabled = False

            optall.Enabled = False
            opteven.Enabled = False
            optodd.Enabled = False
            optSexall.Enabled = False
            optMan.Enabled = False
            optWoman.Enabled = False

        End If

        '지역선택시 지역PANEL
        If cmbJogun.SelectedIndex = 12 Then '가주소 선택시
            PnJiyeok.Visible = True '지역 표시
        Else
            PnJiyeok.Visible = False
        End If

        ' Cases 0 to 13 call BtnClear first, so the birth-date text always resets on those
        ' condition changes.
        Select Case cmbJogun.SelectedIndex
            Case 0 '전체
                BtnClear()
                PanelEx5.Visible = True
                OptWeib.Enabled = False
                OPtIb.Enabled = False
                OptWE.Enabled = False
                LbJogun1.Visible = False
                cmbJogun1.Visible = False

                chkChartall.Enabled = True

            Case 1 '신환
                BtnClear()
                PanelEx5.Visible = True
                OptWeib.Enabled = True
                OPtIb.Enabled = True
                OptWE.Enabled = True
                LbJogun1.Visible = False
                cmbJogun1.Visible = False
                chkChartall.Enabled = True

            Case 2 '수술
                BtnClear()
                PanelEx5.Visible = True
                OptWeib.Enabled = True
                OPtIb.Enabled = True
                OptWE.Enabled = True

                LbJogun1.Visible = True
                LbJogun1.Text = "수술명"
                cmbJogun1.Visible = True
                cmbJogun1.Enabled = True
                chkChartall.Enabled = True

                ' "08" and "09" are the sms_hcode values that SusulLabCodeSet uses to fill
                ' cmbJogun1 for surgery and test names.
                SusulLabCodeSet("08")

            Case 3 '검사
                BtnClear()
                PanelEx5.Visible = True
                OptWeib.Enabled = True
                OPtIb.Enabled = True
                OptWE.Enabled = True
                LbJogun1.Visible = True
                LbJogun1.Text = "검사명"
                cmbJogun1.Visible = True
                cmbJogun1.Enabled = True
                chkChartall.Enabled = True

                SusulLabCodeSet("09")

            Case 4 '예방접종
                BtnClear()
                PanelEx5.Visible = True
                OptWeib.Enabled = False
                OPtIb.Enabled = False
                OptWE.Enabled = False
                LbJogun1.Visible = False
                cmbJogun1.Visible = False
                ' cmbJupjong was already enabled by the earlier index-4 check. This case also
                ' refills its list.
                cmbJupjong.Enabled = True

                chkChartall.Enabled = True

                LbJogun1.Text = "접종코드"

                '접종 List Add
                JupjongAdd(cmbJupjong)

            Case 5 '예약
                BtnClear()
                PanelEx5.Visible = True
                OptWeib.Enabled = False
                OPtIb.Enabled = False
                OptWE.Enabled = False
                LbJogun1.Visible = True
                LbJogun1.Text = "예약"
                cmbJogun1.Visible = True
                cmbJogun1.Enabled = True
                chkChartall.Enabled = True

                YeyakSeekSet()

            Case 6 '전화번호
                BtnClear()
                PanelEx5.Visible = True
                OptWeib.Enabled = False
                OPtIb.Enabled = False
                OptWE.Enabled = False
                LbJogun1.Visible = False
                cmbJogun1.Visible = False
                chkChartall.Enabled = False

            Case 7 '복합번호
                BtnClear()
                PanelEx5.Visible = True
                OptWeib.Enabled = False
                OPtIb.Enabled = False
                OptWE.Enabled = False
                LbJogun1.Visible = False
                cmbJogun1.Visible = False
                chkChartall.Enabled = False

            Case 8 '미수금
                BtnClear()
                PanelEx5.Visible = True
                OptWeib.Enabled = True
                OPtIb.Enabled = True
                OptWE.Enabled = True
                LbJogun1.Visible = False
                cmbJogun1.Visible = False
                chkChartall.Enabled = True
                ' The net result for case 8 is that the three options end up disabled.
                OptWeib.Enabled = False
                OPtIb.Enabled = False
                OptWE.Enabled = False

            Case 9 '발송리스트
                BtnClear()
                PanelEx5.Visible = False
                ' The send-list and specific-list conditions hide PanelEx5 and empty SprCode's
                ' first sheet.
                SprCode.Sheets(0).RowCount = 0
                OptWeib.Enabled = True
                OPtIb.Enabled = True
                OptWE.Enabled = True
                LbJogun1.Visible = False
                cmbJogun1.Visible = False
                chkChartall.Enabled = True

            Case 10 '특정리스트
                BtnClear()
                PanelEx5.Visible = False
                SprCode.Sheets(0).RowCount = 0
                OptWeib.Enabled = True
                OPtIb.Enabled = True
                OptWE.Enabled = True
                LbJogun1.Visible = False
                cmbJogun1.Visible = False
                chkChartall.Enabled = True
            Case 11 '기타사항
                BtnClear()
                PanelEx5.Visible = True
                optall.Enabled = True
                OptWeib.Enabled = True
                OPtIb.Enabled = True
                OptWE.Enabled = True

                LbJogun1.Visible = False
                cmbJogun1.Visible = False
                chkChartall.Enabled = False
                optSexall.Enabled = True
                optMan.Enabled = True
                optWoman.Enabled = True

                ' This runs after the first If enabled the receive-date range. With OptWeib
                ' checked, condition 11 turns that range back off.
                If OptWeib.Checked = True Then
                    dt_Receive_startday.Enabled = False
                    dt_Receive_Endday.Enabled = False
                End If

            Case 12 '지역별
                BtnClear()
                PanelEx5.Visible = True
                OptWeib.Enabled = False
                OPtIb.Enabled = False
                OptWE.Enabled = False
                LbJogun1.Visible = False
                cmbJogun1.Visible = False
                chkChartall.Enabled = True
                SiDoAdd(cmbSSiDo, cmbESiDo)

            Case 13 '리콜
                BtnClear()
                PanelEx5.Visible = True
                OptWeib.Enabled = True
                OPtIb.Enabled = True
                OptWE.Enabled = True
                LbJogun1.Visible = False
                cmbJogun1.Visible = False
                chkChartall.Enabled = True
            Case 14 '회원전환
                ' Unlike the other cases, case 14 does not call BtnClear. Checking chkChartall
                ' fires its handler, which disables the chart range boxes. Disabling the checkbox
                ' afterwards keeps it checked.
                chkChartall.Checked = True
                txtSChart.Text = ""
                txtEChart.Text = ""
                chkChartall.Enabled = False
                OptWE.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Fills cmbJogun1 with five fixed entries, each a two-digit code followed by a label. It does
    ''' not set SelectedIndex.
    ''' </summary>
    Private Sub YeyakSeekSet()

        cmbJogun1.Items.Clear()
        cmbJogun1.Items.Add("00  전          체")
        cmbJogun1.Items.Add("01  진          료")
        cmbJogun1.Items.Add("02  수          술")
        cmbJogun1.Items.Add("03  내시경/초음파")
        cmbJogun1.Items.Add("04  예 방   접 종")

    End Sub

    ''' <summary>
    ''' While checked, the start and end chart boxes are disabled and grayed. Unchecking re-enables
    ''' them with a white background.
    ''' </summary>
    Private Sub chkChartall_CheckedChanged(sender As Object, e As EventArgs) Handles chkChartall.CheckedChanged
        If chkChartall.Checked = True Then
            txtSChart.Enabled = False
            txtSChart.BackColor = Color.Gainsboro
            txtEChart.Enabled = False
            txtEChart.BackColor = Color.Gainsboro
        Else
            txtSChart.Enabled = True
            txtSChart.BackColor = Color.White
            txtEChart.Enabled = True
            txtEChart.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' The combo is passed in, so this parameter shadows the form field of the same name. The list
    ''' always starts with a "00" entry.
    ''' </summary>
    Public Sub JupjongAdd(ByVal cmbJupjong As System.Windows.Forms.ComboBox)


        Dim strSQL As String
        Dim dt As DataTable
        Dim rd As DataRow

        cmbJupjong.Items.Clear()
        cmbJupjong.Items.Add("00" & " " & "전" & "   " & "체")

        ' String comparison keeps codes strictly between '1300' and '1400'. MID takes characters 3
        ' and 4, so kt_code '1305' lists as "05" followed by kt_myung.
        strSQL = " Select MID(kt_code, 3, 2) As jupjong, kt_myung FROM kt "
        strSQL = strSQL & " WHERE kt_code > '1300' "
        strSQL = strSQL & " AND kt_code < '1400' "
        strSQL = strSQL & " ORDER BY kt_code ASC "

        dt = My_SELECT(myCon, strSQL, WSREC.DBDir)

        ' With no matching rows, a message is shown and the method exits. Only the "00" entry
        ' remains, and no item is selected.
        If dt.Rows.Count = 0 Then
            Msg("등록된 접종코드가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            dt = Nothing
            Exit Sub
        End If

        For Each rd In dt.Rows
            cmbJupjong.Items.Add(Trim(rd("jupjong") & "") & " " & Trim(rd("kt_myung") & ""))
        Next

        dt = Nothing

        ' Index 0 is the leading "00" entry added before the query.
        cmbJupjong.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Gubun is concatenated straight into the WHERE clause. The handler passes only the literals
    ''' "08" and "09".
    ''' </summary>
    Private Sub SusulLabCodeSet(ByVal Gubun As String)

        Dim strSQL As String
        Dim dt As DataTable

        Dim Myung As String
        Dim CJkind As Char()
        ReDim CJkind(10)

        cmbJogun1.Items.Clear()
        cmbJogun1.Items.Add("00" & "         전" & "        체")

        strSQL = " SELECT * FROM smsyj WHERE sms_hcode ='" & Gubun & "'"
        strSQL = strSQL & " ORDER BY sms_yscode "
        dt = My_SELECT(myCon, strSQL, WSREC.DBDir)
        If dt.Rows.Count <> 0 Then
            For Each rd As DataRow In dt.Rows
                Myung = rd("sms_myung")
                ' The sms_yscode string becomes a Char array, replacing the array from ReDim. New
                ' String rebuilds it, so the item is yscode immediately followed by sms_myung with
                ' no separator.
                CJkind = rd("sms_yscode")
                cmbJogun1.Items.Add(New String(CJkind) & Myung)
            Next
        End If
        dt = Nothing

        ' Unlike JupjongAdd, this always selects the leading "00" entry, even when the query
        ' returns no rows.
        cmbJogun1.SelectedIndex = 0

    End Sub


End Class
