' Sends a templated message to every checked patient row of the sheet SV and prints that patient
' list. SendMsgSave reads the chosen template through _KakaoBizController and fills the shared
' _KakaoBizModel field from each checked row's cells plus a send time and send code. It converts
' up to five template links into button JSON strings and hands the model, the template and the
' caller's connection to SendMsg. sprList_CellClick keeps the "C" check column in step with mouse
' clicks. ListPrint configures SV's print settings and then prints sprList.
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Web
Imports Newtonsoft.Json.Linq
Imports System.Data.SqlClient
Imports cspModCommon
Imports cspModComSpread

Partial Class FrmKakaoBiz
    Inherits System.Windows.Forms.Form

#Region "Form PROCEDURE..."
    ''' <summary>
    ''' The caller supplies and owns msCon, which is passed unchanged to SendMsg for every checked
    ''' row.
    ''' </summary>
    Private Sub SendMsgSave(ByVal msCon As SqlConnection)
        If SV.RowCount = 0 Then
            modCommon.Msg("전송할 환자가 없습니다!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If chkTempList.Items.Count = 0 Then
            modCommon.Msg("템플릿을 설정해주세요!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' The template is identified by the Tag of the selected entry in chkTempList.
        Dim mnTempIdx = chkTempList.SelectedIndex

        Dim mrstTime As String
        Dim mrstHour As String
        Dim mrstSendTime As String
        Dim mrstSendCode As String

        ' Both branches produce a 14-character send time: immediate sending uses the current
        ' yyyyMMddHHmmss with code "0", while a scheduled time "14:30" from txtYeyakTime becomes
        ' yyyyMMdd plus "1430" plus "00" seconds with code "1".
        If chkNowSend.Checked = True Then
            mrstTime = DateTime.Now.ToString("yyyyMMdd")
            mrstHour = DateTime.Now.ToString("HHmmss")
            mrstSendTime = mrstTime + mrstHour
            mrstSendCode = "0"
        Else
            mrstTime = dtpYeyakYmd.Value.ToString("yyyyMMdd")
            mrstHour = Replace(txtYeyakTime.Text, ":", "")
            mrstSendTime = mrstTime + mrstHour + "00"
            mrstSendCode = "1"
        End If

        With SV
            For i = 0 To .RowCount - 1
                ' Only rows whose "C" cell is True are sent, and the rows are processed in sheet
                ' order.
                If CellX(SV, i, "C").Value = True Then
                    Dim mclsTemp = New KakaoBizTempManagerModel
                    ' The template is fetched again for each row, so the content replacement below
                    ' starts from what TempData returns rather than from the previous row's
                    ' substituted text.
                    mclsTemp = _KakaoBizController.TempData(CType(chkTempList.Items(mnTempIdx).Tag, String))

                    ' A new model is created for each row, so values from an earlier row are not
                    ' carried into this one.
                    _KakaoBizModel = New KakaoBizModel
                    ' Only the first two characters of the selected site item are stored.
                    _KakaoBizModel.Saup = Strings.Left(cmbSaup.SelectedItem, 2)
                    _KakaoBizModel.Chart = CellX(SV, i, "차트번호").Value
                    _KakaoBizModel.SuName = CellX(SV, i, "이름").Value
                    _KakaoBizModel.HpPhone = CellX(SV, i, "연락처").Value
                    _KakaoBizModel.Age = CellX(SV, i, "나이").Value
                    _KakaoBizModel.Sex = CellX(SV, i, "성별").Value
                    _KakaoBizModel.ykYmd = CellX(SV, i, "예약날짜").Value
                    ' The reservation-time cell is parsed with CDate and reformatted, so "9:05"
                    ' becomes "09:05". A value that cannot be parsed throws an exception, and any
                    ' rows before it have already been sent.
                    Dim mdtTime As Date = CDate(CellX(SV, i, "예약시간").Value)
                    _KakaoBizModel.ykTime = mdtTime.ToString("HH:mm")

                    '최종 카카오톡Content정리.. 
                    mclsTemp.Content = _KakaoBizController.ContentReplace(_KakaoBizModel, mclsTemp.Content)
                    _KakaoBizModel.SendTime = mrstSendTime
                    _KakaoBizModel.ykSendYN = mrstSendCode

                    Dim jsonObject As JObject

                    ' Each button is a JSON object with keys name, type and url_mobile. An empty
                    ' link title produces an empty string, and that link's type and path are then
                    ' ignored.
                    jsonObject = New JObject()
                    With jsonObject
                        If Not mclsTemp.Link1Title = "" Then
                            .Add("name", mclsTemp.Link1Title)
                            .Add("type", mclsTemp.Link1Type)
                            .Add("url_mobile", mclsTemp.Link1Path)

                            _KakaoBizModel.Button1 = jsonObject.ToString()
                        Else
                            _KakaoBizModel.Button1 = ""
                        End If
                    End With

                    jsonObject = New JObject()
                    With jsonObject
                        If Not mclsTemp.Link2Title = "" Then
                            .Add("name", mclsTemp.Link2Title)
                            .Add("type", mclsTemp.Link2Type)
                            .Add("url_mobile", mclsTemp.Link2Path)

                            _KakaoBizModel.Button2 = jsonObject.ToString()
                        Else
                            _KakaoBizModel.Button2 = ""
                        End If
                    End With

                    jsonObject = New JObject()
                    With jsonObject
                        If Not mclsTemp.Link3Title = "" Then
                            .Add("name", mclsTemp.Link3Title)
                            .Add("type", mclsTemp.Link3Type)
                            .Add("url_mobile", mclsTemp.Link3Path)

                            _KakaoBizModel.Button3 = jsonObject.ToString()
                        Else
                            _KakaoBizModel.Button3 = ""
                        End If
                    End With

                    jsonObject = New JObject()
                    With jsonObject
                        If Not mclsTemp.Link4Title = "" Then
                            .Add("name", mclsTemp.Link4Title)
                            .Add("type", mclsTemp.Link4Type)
                            .Add("url_mobile", mclsTemp.Link4Path)

                            _KakaoBizModel.Button4 = jsonObject.ToString()
                        Else
                            _KakaoBizModel.Button4 = ""
                        End If
                    End With

                    jsonObject = New JObject()
                    With jsonObject
                        If Not mclsTemp.Link5Title = "" Then
                            .Add("name", mclsTemp.Link5Title)
                            .Add("type", mclsTemp.Link5Type)
                            .Add("url_mobile", mclsTemp.Link5Path)

                            _KakaoBizModel.Button5 = jsonObject.ToString()
                        Else
                            _KakaoBizModel.Button5 = ""
                        End If
                    End With

                    _KakaoBizController.SendMsg(_KakaoBizModel, mclsTemp, msCon)
                End If
            Next
            ' This message appears after the loop whenever the method gets this far, even when no
            ' row was checked.
            modCommon.Msg("전송이 완료되었습니다." & vbCrLf & vbCrLf & "전송결과는 발송타입을 카카오알림톡(KAKAO)을 " & vbCrLf & " 선택하시면 조회할 수 있습니다.", MessageBoxButtons.OK, 1, "")
        End With
    End Sub

    ''' <summary>
    ''' A left click on the column header toggles all rows. A left click on a body cell between the
    ''' chart-number and sex columns toggles that row's check.
    ''' </summary>
    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick
        Dim intChk As Integer
        Dim tTem As New TextCellType
        tTem.ReadOnly = True

        With SV

            '전체선택...
            If e.Button = MouseButtons.Left And e.ColumnHeader = True Then
                ' intChk counts the unchecked rows.
                For i = 0 To .RowCount - 1
                    If CellX(SV, i, "C").Value = False Then
                        intChk = intChk + 1
                    End If
                Next

                ' With 5 rows, 2 unchecked (intChk 2) checks every row, 0 unchecked clears every
                ' row, and 5 unchecked checks every row. An empty sheet gives intChk 0, and that
                ' loop then runs zero times.
                If intChk > 0 And intChk <> .RowCount Then
                    For i = 0 To .RowCount - 1
                        If CellX(SV, i, "C").Value = False Then
                            CellX(SV, i, "C").Value = True
                        End If
                    Next
                ElseIf intChk = 0 Then
                    For i = 0 To .RowCount - 1
                        CellX(SV, i, "C").Value = False
                    Next
                ElseIf intChk = .RowCount Then
                    For i = 0 To .RowCount - 1
                        CellX(SV, i, "C").Value = True
                    Next
                End If

            ElseIf e.Button = MouseButtons.Left And e.ColumnHeader = False Then
                ' The column range is taken from the column indexes, so it depends on the order of
                ' the columns between 차트번호 and 성별.
                If e.Column >= .Columns("차트번호").Index And e.Column <= .Columns("성별").Index Then
                    ' Every clicked cell in the range except the contact column is switched to a
                    ' read-only text cell before its row's check is flipped.
                    If e.Column <> .Columns("연락처").Index Then
                        CellX(SV, e.Row, e.Column).CellType = tTem
                    End If
                    If CellX(SV, e.Row, "C").Value = False Then
                        CellX(SV, e.Row, "C").Value = True
                    Else
                        CellX(SV, e.Row, "C").Value = False
                    End If
                End If
            End If
        End With
    End Sub
#End Region
#Region "Control Function..."
    ''' <summary>
    ''' The print header, margins and smart-print scaling are set on SV's PrintInfo before printing.
    ''' </summary>
    Public Sub ListPrint()
        Dim oPrintInfo As PrintInfo
        Dim oPrintMargin As PrintMargin
        Dim Header As String = ""
        Dim Footer As String = ""
        Dim DateFont As String = ""
        Dim HeaderFont As String = ""
        Dim mDate As String = ""

        If SV.RowCount = 0 Then
            modCommon.Msg("출력할 환자리스트가 없습니다!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        With SV
            oPrintInfo = New PrintInfo
            oPrintMargin = New PrintMargin

            If SV.RowCount = 0 Then
                modCommon.Msg("인쇄할 데이터가 존재하지 않습니다.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            ' The date is cut from CStr(Now) at positions 1–4, 6–7 and 9–10. The result is
            ' year-month-day only if the current culture renders a four-digit year with two-digit
            ' month and day at those positions.
            mDate = Mid(CStr(DateTime.Now), 1, 4) & "-" & Mid(CStr(DateTime.Now), 6, 2) & "-" & Mid(CStr(DateTime.Now), 9, 2)

            ' These are Spread header codes that set the font name and size with bold on and
            ' italic, underline and strikeout off.
            HeaderFont = "/fn""돋움""/fz""18""/fb1/fi0/fu0/fk0"
            DateFont = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0"

            ' The title is centred and followed by two line breaks. The left-aligned print date is
            ' appended after it, so both appear in the header.
            Header = "/c" & HeaderFont & " <     카카오톡비즈메시지 전송자 명단     > /n /n"
            Footer = "/l" & DateFont & "출력일자 : " & mDate & ""

            With .PrintInfo
                .Header = Header & Footer       '프린트 Header
                .Margin.Left = 10               '프린트 좌측 여백
                .Margin.Right = 10              '프린트 우측 여백
                .Margin.Top = 20               '프린트 상단 여백
                .Margin.Bottom = 20             '프린트 하단 여백
                .Orientation = PrintOrientation.Portrait                    '프린트 방향(가로:PrintOrientation.Landscape || 세로:PrintOrientation.Portrait)
                .ShowColor = False                 '프린트 색깔 적용 (True :적용 ||False : 미적용 )
                .PrintType = PrintType.All       '프린트 가능한 행열 모두 프린트
                .Centering = Centering.Horizontal  '페이지 가운데 정렬
                .Preview = True                    '인쇄전 미리보기
                Dim smartPrintRules As New FarPoint.Win.Spread.SmartPrintRulesCollection()

                ' The scale rule tries scales from 1.0 down to 0.6 in 0.01 steps to fit the width
                ' limit below.
                smartPrintRules.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.Current, 1.0F, 0.6F, 0.01F))
                .SmartPrintRules = smartPrintRules
                ' The printout is limited to one page wide and allowed up to 1000 pages tall, so
                ' only the width drives the scaling.
                .SmartPrintPagesWide = 1
                .SmartPrintPagesTall = 1000
                .UseSmartPrint = True
            End With

            ' The sheet index passed here is 0.
            sprList.SafePrint(sprList, 0)

        End With

    End Sub
#End Region

End Class
