' Maintains the smsautosend table of automatic SMS rules. On load it fills the business combo from
' distinct doctor_saup values and the condition combo, then lists the stored rules in sprList
' through ListLoad. Double-clicking a grid row looks up the matching stored row, copies its values
' into the edit controls and puts its sas_auto key into Aacode. cmdAdd then updates that row when
' Aacode holds a positive number, or writes a new one otherwise. cmdDelete removes the row keyed
' by Aacode, and both handlers clear the inputs and reload the list.
Imports cspModCommon.modCommon
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports cspModComSpread.modComSpread

Public Class frmSMSSetup_AutoSend
    Inherits OfficeForm
    ''' <summary>
    ''' Created again on each message-picker click, shown modally, read for aMessage, then disposed.
    ''' </summary>
    Private Property frmSMSMessage As frmSMSMessage
    Private _frmCrmMain As frmCrmMain

    Public Sub New(ByVal frmCrmMain As frmCrmMain)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        _frmCrmMain = frmCrmMain
    End Sub

    ''' <summary>
    ''' If the doctor query returns no rows, the business combo is disabled and the method returns
    ''' at once, leaving the condition combo empty and the grid unloaded.
    ''' </summary>
    Private Sub frmSMSSetup_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim dt As New DataTable
        Dim tSql As String
        Dim Saup As String
        Dim SpreadTypeText As New FarPoint.Win.Spread.CellType.TextCellType() With {
                .ReadOnly = True
                }

        SpreadSetCursor(Me)

        cmbSaup.Items.Clear()

        tSql = "SELECT DISTINCT doctor_saup FROM doctor ORDER BY doctor_saup ASC"
        dt = My_SELECT(myCon, tSql, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            cmbSaup.Enabled = False
            Exit Sub
        Else
            For Each tRow As DataRow In dt.Rows
                ' Each item starts with the business code, and later code takes the first two
                ' characters of the item as that code.
                cmbSaup.Items.Add(tRow.Item("doctor_saup") & " 사업자")
            Next

            dt = Nothing
            ' Setting the index raises SelectedValueChanged, which loads sender values from setup;
            ' SenderSetting below then replaces them with the WKSREC values.
            cmbSaup.SelectedIndex = 0

            ' With a single business there is nothing to choose, so the combo is locked.
            If cmbSaup.Items.Count < 2 Then
                cmbSaup.Enabled = False
            End If
            Saup = Strings.Left(cmbSaup.Text, 2)
            '발신자번호, 발신자명 설정
            SenderSetting(Saup)

        End If

        ' Each item starts with a two-digit condition code that is read back with Left(...,2); the
        ' double-click handler selects by position, so the items must stay in this order.
        With cmbJogun
            .Items.Add("01. 신 환  환 자")
            .Items.Add("02. 당일내원환자")
            .Items.Add("06. 예 약  환 자")
            .Items.Add("08. 퇴 원  환 자")
        End With
        ListLoad()

        ' Columns 0 to 7 become read-only text, so rules are changed only through the edit
        ' controls and never in the grid.
        sprList.ActiveSheet.Columns(0, 1).CellType = SpreadTypeText
        sprList.ActiveSheet.Columns(2, 3).CellType = SpreadTypeText
        sprList.ActiveSheet.Columns(4, 5).CellType = SpreadTypeText
        sprList.ActiveSheet.Columns(6, 7).CellType = SpreadTypeText
    End Sub

    ''' <summary>
    ''' Fills the sender name and phone from the WKSREC entry for the given two-character business
    ''' code.
    ''' </summary>
    Private Sub SenderSetting(Saup As String)
        txtSender.Text = WKSREC(Saup).SangHo
        txtSendTel.Text = WKSREC(Saup).TelNo
    End Sub
    ''' <summary>
    ''' Appends one grid row for each smsautosend record in sas_auto order, numbering them from 1 in
    ''' column 0; an empty table leaves the grid untouched.
    ''' </summary>
    Private Sub ListLoad()
        Dim rtn As Integer
        Dim dt As DataTable
        Dim tSql As String
        Dim RowCnt As Integer
        Dim saup, JoGun, JoGun1, gubun As String
        Dim Term_day As Integer
        Dim Term_hour As Integer
        Dim AutoNo As Double
        Dim Name As String
        Dim Msg As String
        Dim sendtime As String

        '자동전송설정 테이블 없을 때  추가
        rtn = TableExist(myCon, "", WSREC.DBDir, "smsautosend", True)

        tSql = " SELECT * FROM smsautosend "
        tSql += " ORDER BY sas_auto ASC "
        dt = My_SELECT(myCon, tSql, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        RowCnt = 0

        With sprList.Sheets(0)
            For Each tRow As DataRow In dt.Rows
                AutoNo = CDbl(tRow.Item("sas_auto"))
                saup = Trim(tRow!sas_saup & "")
                JoGun = Trim(tRow.Item("sas_jogun") & "")
                JoGun1 = Trim(tRow.Item("sas_jogun1") & "")
                gubun = Trim(tRow.Item("sas_type") & "")
                Term_day = tRow.Item("sas_termday")
                Term_hour = tRow.Item("sas_termhour")
                Name = Trim(tRow.Item("sas_name") & "")
                Msg = Trim(tRow.Item("sas_msg") & "")
                sendtime = Trim(tRow.Item("sas_sendtime") & "")

                .RowCount += 1
                .Cells(RowCnt, 0).Value = RowCnt + 1
                .Cells(RowCnt, 1).Value = saup
                ' Column 2 shows the row's stored sas_sender. A double-click copies this text
                ' back into txtSender.
                .Cells(RowCnt, 2).Value = Trim(tRow.Item("sas_sender") & "")
                ' Column 3 shows a name looked up from the condition code, not the code itself;
                ' column 4 is filled only for reservation rules (code 06), from the sub-condition
                ' code.
                .Cells(RowCnt, 3).Value = JogunNameSeek(JoGun)
                If Trim(JoGun) = "06" Then
                    .Cells(RowCnt, 4).Value = YeyakNameSeek(JoGun1)
                Else
                    .Cells(RowCnt, 4).Value = ""
                End If

                .Cells(RowCnt, 5).Value = Term_day
                ' sendtime is stored without a colon, and Val followed by Format "00:00" restores
                ' it, so "930" shows as "09:30" and an empty value shows as "00:00".
                .Cells(RowCnt, 6).Value = Format(Val(sendtime), "00:00")
                .Cells(RowCnt, 7).Value = Msg

                ' Each row's height is refit to its content, so multi-line messages in column 7
                ' show in full.
                For nowLow = 0 To .RowCount - 1
                    .Rows(nowLow).Height = .Rows(nowLow).GetPreferredHeight
                Next nowLow

                RowCnt += 1
                ' RowCount is trimmed to the last row holding data plus one, so trailing empty
                ' rows are dropped.
                .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            Next
        End With

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Takes sender name and phone from setup entries 003 and 008 for the selected business code;
    ''' if neither entry exists, both fields keep their previous text.
    ''' </summary>
    Private Sub Cmb_licenseecode_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbSaup.SelectedValueChanged
        Dim dt As New DataTable
        Dim ssql As String

        ssql = ""
        ssql += " SELECT su_no, su_value "
        ssql += " FROM setup"
        ssql += " WHERE su_kwamok = '" & SqlText(Mid(cmbSaup.Text, 1, 2)) & "'"
        ssql += "  and su_no in ('003','008')"
        dt = My_SELECT(myCon, ssql, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            For i As Integer = 0 To dt.Rows.Count - 1
                If dt.Rows(i).Item("su_no") = "003" Then
                    txtSender.Text = dt.Rows(i).Item("su_value")
                ElseIf dt.Rows(i).Item("su_no") = "008" Then
                    txtSendTel.Text = dt.Rows(i).Item("su_value")
                End If
            Next
        End If

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Only reservation (06) enables the sub-condition combo, refilling its eight categories and
    ''' selecting 00; codes 01, 02 and 08 blank it and disable it, and any other text leaves it
    ''' unchanged.
    ''' </summary>
    Private Sub Cmb_Searchcode_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbJogun.SelectedValueChanged
        Dim Jogun As String = Trim(Strings.Left(cmbJogun.Text, 2))
        '01: 신환  02: 당일내원환자  06: 예약   08 : 퇴원
        '00 :전체 01: 수술  02:예방접종 03: 검사  04: 물리치료  05: 방사선  06: 내시경 07: 일반진료
        If Jogun = "01" OrElse Jogun = "02" OrElse Jogun = "08" Then
            cmbJogun1.Text = ""
            cmbJogun1.Enabled = False
        ElseIf Jogun = "06" Then
            cmbJogun1.Enabled = True
            With cmbJogun1
                .Items.Clear()
                .Items.Add("00. 전        체")
                .Items.Add("01. 수        술")
                .Items.Add("02. 예 방  접 종")
                .Items.Add("03. 검        사")
                .Items.Add("04. 물 리  치 료")
                .Items.Add("05. 방   사   선")
                .Items.Add("06. 내   시   경")
                .Items.Add("07. 일 반  진 료")
            End With
            cmbJogun1.SelectedIndex = 0
        End If
    End Sub
    Private Sub FpSpread1_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick
    End Sub

    ''' <summary>
    ''' Checks the inputs in order, stopping at the first failure and focusing the control at fault,
    ''' then asks for confirmation before writing. The shown code sets Aacode only in the
    ''' double-click handler, so a positive AutoNo edits that rule with UPDATE, and otherwise a
    ''' REPLACE with key 0 adds a row.
    ''' </summary>
    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        Dim tsql As String
        Dim saup As String
        Dim SendName As String
        Dim tel As String
        Dim Jogun As String
        Dim Jogun1 As String
        Dim gubun As String
        Dim Term_day As Integer
        Dim Term_hour As Integer
        Dim AutoNo As Integer
        Dim SendMsg As String
        Dim Name As String
        Dim sendtime As String

        ' The business code is the first two characters of the combo item; non-numeric text means
        ' no business is chosen.
        saup = Strings.Left(cmbSaup.Text, 2)
        If IsNumeric(saup) = False Then
            Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        SendName = Trim(txtSender.Text)
        If Trim(SendName) = "" Then
            MsgBox("송신자를 입력하세요.!!", vbInformation, "샘 플 상 사 (주)")
            txtSender.Focus()
            Exit Sub
        End If
        tel = Trim(txtSendTel.Text)
        If Trim(tel) = "" Then
            MsgBox("송신자 전화번호를 입력하세요.!!", vbInformation, "샘 플 상 사 (주)")
            txtSendTel.Focus()
            Exit Sub
        End If
        Jogun = Strings.Left(cmbJogun.Text, 2)
        Jogun1 = Strings.Left(cmbJogun1.Text, 2)
        If Trim(Jogun) = "" Then
            Msg("조건을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            cmbJogun.Focus()
            Exit Sub
        End If
        ' chkAtype0 maps to type "1" and chkAtype1 maps to "0".
        If chkAtype0.Checked = True Then
            gubun = "1"
        ElseIf chkAtype1.Checked = True Then
            gubun = "0"
        End If

        Term_day = 0
        ' Text that is not numeric, such as "abc" or an empty field, is refused by the check
        ' below.
        If IsNumeric(txtTermDay.Text) Then
            Term_day = txtTermDay.Text
        End If

        If Not IsNumeric(txtTermDay.Text) Then
            Msg("일수를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            txtTermDay.Focus()
            Exit Sub
        End If

        ' The hour offset is always saved as 0.
        Term_hour = 0

        AutoNo = 0
        If IsNumeric(Aacode.Text) Then
            AutoNo = CDbl(Aacode.Text)
        End If

        SendMsg = RTrim(TxtMessage.Text)
        If Trim(SendMsg) = "" Then
            Msg("메세지를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            TxtMessage.Focus()
            Exit Sub
        End If
        ' Name is the condition label after its "NN. " prefix, with the sub-condition label added
        ' after "["; "06. 예 약  환 자" with "01. 수        술" gives "예 약  환 자[수        술".
        Name = Trim(Mid(cmbJogun.Text, 4))

        If Trim(Jogun1) <> "" Then
            Name = Name & "[" & Trim(Mid(cmbJogun1.Text, 4))
        End If

        ' Only the hours (first two characters) and the minutes (from the fourth character on) are
        ' range-checked. "25:00" and "10:75" are refused, "09:30" passes and is stored as "0930",
        ' and an empty field passes and is stored empty.
        If (Val(Strings.Left(TxtSendTime.Text, 2)) >= 24) Or (Val(Mid(TxtSendTime.Text, 4)) > 59) Then
            Msg("시간 입력을 잘못하셨습니다. 다시 입력해주세요.", MessageBoxButtons.OK, 1, "")
            TxtSendTime.Focus()
            Exit Sub
        End If
        sendtime = (Replace(TxtSendTime.Text, ":", ""))

        If MsgBox("자동전송 설정을 추가하시겠습니까?", vbYesNo, "샘 플 상 사 (주)") = MsgBoxResult.No Then
            Exit Sub
        End If

        If AutoNo > 0 Then
            tsql = " UPDATE smsautosend SET "
            tsql += " sas_saup = '" & SqlText(saup) & "', "
            tsql += " sas_sender = '" & SqlText(SendName) & "', "
            tsql += " sas_sendtel = '" & SqlText(tel) & "', "
            tsql += " sas_jogun = '" & SqlText(Jogun) & "', "
            tsql += " sas_jogun1 = '" & SqlText(Jogun1) & "', "
            tsql += " sas_type = '" & SqlText(gubun) & "', "
            tsql += " sas_termday = " & Term_day & ", "
            tsql += " sas_termhour = " & Term_hour & ", "
            tsql += " sas_sendtime = '" & SqlText(sendtime) & "', "
            tsql += " sas_name = '" & SqlText(Name) & "', "
            tsql += " sas_msg = '" & SqlText(SendMsg) & "' "
            tsql += " WHERE sas_auto = " & AutoNo & " "
            My_EXECUTE(myCon, tsql, WSREC.DBDir)
        Else
            ' No column names are given, so this VALUES list must follow the smsautosend column
            ' order; the last five columns each get a single space.
            tsql = " REPLACE INTO smsautosend VALUES ( "
            tsql += " " & AutoNo & ", '" & SqlText(saup) & "', '" & SqlText(Jogun) & "', '" & SqlText(Jogun1) & "', '" & SqlText(gubun) & "', " & Term_day & ", " & Term_hour & ", '" & SqlText(sendtime) & "', "
            tsql += " '" & SqlText(Name) & "', '" & SqlText(SendMsg) & "', '" & SqlText(SendName) & "', '" & SqlText(tel) & "', ' ', ' ', ' ', ' ', ' ' ) "
            My_EXECUTE(myCon, tsql, WSREC.DBDir)
        End If

        ' Clear leaves the business and sender fields in place, so several rules for one business
        ' can be entered one after another.
        Clear()
        ListLoad()
    End Sub

    ''' <summary>
    ''' Passing NotAll as True keeps the condition combo; business and sender fields are never
    ''' cleared here.
    ''' </summary>
    Private Sub Clear(Optional ByVal NotAll As Boolean = False)
        If NotAll = False Then
            cmbJogun.Text = ""
        End If
        cmbJogun1.Text = ""
        txtTermDay.Text = ""
        TxtMessage.Text = ""
        TxtSendTime.Text = ""

        Aacode.Text = ""
    End Sub

    ''' <summary>
    ''' Appending "" turns Nothing into an empty string before quotes and backslashes are escaped
    ''' for a MySQL string literal.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        Return MySqlHelper.EscapeString(Value & "")
    End Function

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Dim tSql As String
        tSql = ""

        ' Empty text or "0" in Aacode means no rule has been picked by double-click.
        If Aacode.Text = "0" Or Aacode.Text = "" Then
            Msg("삭제할 자동전송 설정 셀을 더블클릭 해 주세요!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Msg("선택한 자동전송 설정을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.Yes Then
            tSql += "DELETE FROM smsautosend WHERE sas_auto = '" & SqlText(Trim(Aacode.Text)) & "' "
            My_EXECUTE(myCon, tSql, WSREC.DBDir)
            ' The sheet is emptied and reloaded so the list matches the stored rows.
            sprList.Sheets(0).RowCount = 0
            ListLoad()
            clearSAS()
        Else
            clearSAS()
        End If
    End Sub

    ''' <summary>
    ''' Resets the same fields as Clear called with its default argument.
    ''' </summary>
    Public Sub clearSAS()
        cmbJogun.Text = ""
        cmbJogun1.Text = ""
        txtTermDay.Text = ""
        TxtMessage.Text = ""
        TxtSendTime.Text = ""
        Aacode.Text = ""
    End Sub

    ''' <summary>
    ''' Reads the business, sender, condition name, day term, time and message from the active grid
    ''' row, then queries smsautosend on those values to get the phone, codes and sas_auto, which
    ''' the grid doesn't show. If several rows match, the last one's values win; if none match, tel
    ''' stays empty and Seq stays 0.
    ''' </summary>
    Private Sub sprList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellDoubleClick
        Dim dt As DataTable
        Dim tSql As String
        Dim gubun As String = ""
        Dim Jogun As String = ""
        Dim Jogun1 As String = ""
        Dim Term_day As String = ""
        Dim Time As String = ""
        Dim Msg As String = ""
        Dim name2 As String = ""
        Dim tel As String = ""
        Dim Seq As Integer

        With sprList.Sheets(0)
            gubun = .Cells(.ActiveRowIndex, 1).Value
            name2 = .Cells(.ActiveRowIndex, 2).Value
            Jogun = .Cells(.ActiveRowIndex, 3).Value
            Jogun1 = .Cells(.ActiveRowIndex, 4).Value
            Term_day = .Cells(.ActiveRowIndex, 5).Value
            ' The grid shows "00:00" for an empty stored time, so it is turned back into empty
            ' text to match sas_sendtime in the query.
            If .Cells(.ActiveRowIndex, 6).Value = "00:00" Then
                Time = ""
            Else
                Time = .Cells(.ActiveRowIndex, 6).Value
            End If

            Msg = .Cells(.ActiveRowIndex, 7).Value
        End With

        tSql = "select * from smsautosend"
        tSql += " where sas_saup = '" & SqlText(gubun) & "'"
        ' The condition is matched by comparing the first eight characters of sas_name with the
        ' first eight of the grid's condition name.
        tSql += " And left(sas_name, 8) = '" & SqlText(Strings.Left(Jogun, 8)) & "'"
        tSql += " And sas_termday = '" & SqlText(Term_day) & "'"
        tSql += " And sas_sendtime = '" & SqlText(Replace(Time, ":", "")) & "'"
        tSql += " And sas_msg = '" & SqlText(Msg) & "' "

        dt = My_SELECT(myCon, tSql, WSREC.DBDir)
        For Each tRow As DataRow In dt.Rows
            tel = Trim(tRow.Item("sas_sendtel") & "")
            Jogun = Trim(tRow.Item("sas_jogun") & "")
            Seq = Trim(tRow.Item("sas_auto") & "")
            Msg = tRow.Item("sas_msg")
            Jogun1 = Trim(tRow.Item("sas_jogun1") & "")
        Next

        ' Codes are mapped to combo positions, which relies on businesses being sorted ascending
        ' on load and on conditions being added as 01, 02, 06 and 08.
        Select Case gubun
            Case "01"
                cmbSaup.SelectedIndex = 0
            Case "02"
                cmbSaup.SelectedIndex = 1
            Case "03"
                cmbSaup.SelectedIndex = 2
            Case "04"
                cmbSaup.SelectedIndex = 3
        End Select
        ' Set after the business index, so the stored sender replaces any setup value loaded by
        ' the business change handler.
        txtSender.Text = name2
        txtSendTel.Text = tel

        ' Selecting the condition raises its change handler, which fills cmbJogun1 for code 06
        ' before its index is set below.
        Select Case Jogun
            Case "01"
                cmbJogun.SelectedIndex = 0
            Case "02"
                cmbJogun.SelectedIndex = 1
            Case "06"
                cmbJogun.SelectedIndex = 2
            Case "08"
                cmbJogun.SelectedIndex = 3
        End Select

        If Jogun = "06" Then
            Select Case Jogun1
                Case "00"
                    cmbJogun1.SelectedIndex = 0
                Case "01"
                    cmbJogun1.SelectedIndex = 1
                Case "02"
                    cmbJogun1.SelectedIndex = 2
                Case "03"
                    cmbJogun1.SelectedIndex = 3
                Case "04"
                    cmbJogun1.SelectedIndex = 4
                Case "05"
                    cmbJogun1.SelectedIndex = 5
                Case "06"
                    cmbJogun1.SelectedIndex = 6
                Case "07"
                    cmbJogun1.SelectedIndex = 7
            End Select
        End If

        txtTermDay.Text = Term_day
        TxtSendTime.Text = Time
        TxtMessage.Text = Msg
        ' Putting sas_auto into Aacode switches cmdAdd to UPDATE and gives cmdDelete its key.
        Aacode.Text = Seq

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the message picker modally, copies its aMessage into the message box once it closes,
    ''' then disposes the picker.
    ''' </summary>
    Private Sub Btn_Message_Search_Click(sender As Object, e As EventArgs) Handles Btn_Message_Search.Click
        frmSMSMessage = New frmSMSMessage
        With frmSMSMessage
            .ShowDialog()
            TxtMessage.Text = .aMessage
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Does the same as the message search button.
    ''' </summary>
    Private Sub cmdMsgSeek_Click(sender As Object, e As EventArgs) Handles cmdMsgSeek.Click
        frmSMSMessage = New frmSMSMessage
        With frmSMSMessage
            .ShowDialog()
            TxtMessage.Text = .aMessage
            .Dispose()
        End With
    End Sub
End Class
