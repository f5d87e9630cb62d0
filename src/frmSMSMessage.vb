' Lets the user maintain and pick SMS message templates stored in the smsmsg table, each with a
' code, a name, the message text and a default flag. On load the grid is filled by MSGRead.
' Double-clicking a grid row copies it into the edit fields. Save and Delete write to the table,
' then clear the fields and reload the grid. Label clicks and grid double-clicks insert fixed
' phrases at the caret. Send puts the chosen text in aMessage and closes the form, so the caller
' reads aMessage after the form has closed.
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread

Public Class frmSMSMessage

    ''' <summary>
    ''' Set only by MsgInput, just before the form closes. If the form is closed through Exit or the
    ''' window close, the field keeps its earlier value, which is Nothing for a new instance.
    ''' </summary>
    Public aMessage As String

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        FormClear()
    End Sub

    ''' <summary>
    ''' Cancel uses this to empty the fields; after a save or delete it runs before MSGRead reloads
    ''' the grid.
    ''' </summary>
    Private Sub FormClear()

        txtMsgCode.Text = ""
        txtMsgMyung.Text = ""
        txtMessage.Text = ""

        chkKibon.Checked = False

    End Sub

    Private Sub btn_Send_Click(sender As Object, e As EventArgs) Handles cmdSend.Click

        MsgInput()

    End Sub

    Private Sub MsgInput()

        ' The name field is read here but not checked, so only the code and the message text
        ' decide whether sending goes ahead.
        Dim MsgCode As String = Trim(txtMsgCode.Text)
        Dim MsgMyung As String = Trim(txtMsgMyung.Text)
        Dim Message As String = txtMessage.Text

        If Trim(MsgCode) = "" Then
            MsgBox("메세지를 선택하세요.!!", MsgBoxStyle.Information, "한 빛 정 보 (주)")
            Exit Sub
        End If

        ' The blank check trims the text, but aMessage gets the untrimmed text, so leading and
        ' trailing spaces reach the caller.
        If Trim(Message) = "" Then
            MsgBox("메세지를 선택하세요.!!", MsgBoxStyle.Information, "한 빛 정 보 (주)")
            Exit Sub
        End If

        aMessage = Message

        Me.Close()

    End Sub

    Private Sub btn_Save_Click(sender As Object, e As EventArgs) Handles btn_Save.Click

        ' Or evaluates both sides. A blank code fails IsNumeric, so MsgSave's own empty-code guard
        ' is not reached from this button.
        If IsNumeric(txtMsgCode.Text) = False Or HLen(txtMsgCode.Text) > 5 Then
            MsgBox("코드는 영문자 5자리, 숫자 5자리, 한글 2자리만 입력 가능합니다.", MsgBoxStyle.Information, "한 빛 정 보 (주)")
            txtMsgCode.Focus()
            Exit Sub
        End If

        MsgSave()

    End Sub


    Private Sub MsgSave()

        Dim msg_code As String = Trim(txtMsgCode.Text)
        Dim msg_myung As String = Trim(txtMsgMyung.Text)
        Dim msg_message As String = Trim(txtMessage.Text)

        ' The flag is always "1" or "0", so it goes into the SQL without escaping.
        Dim DefaultFlag As String = If(chkKibon.Checked = True, "1", "0")

        If Trim(msg_code) = "" Then Exit Sub

        ' Other rows lose their default before this row is written with "1", so saving through
        ' this path leaves this code as the only default row.
        If DefaultFlag = "1" Then  '기본문구 체크
            KibonValueUpdate(msg_code)
        End If
        ' REPLACE inserts the row, or replaces any existing row with the same unique key value, so
        ' saving an existing code overwrites it.
        Dim REPLACEQuery = String.Format(" " & vbCrLf &
                "REPLACE INTO smsmsg(msg_code, msg_myung, msg_message, msg_default) VALUES ( " & vbCrLf &
                "'{0}', '{1}', '{2}', '{3}' ) ", SqlText(msg_code), SqlText(msg_myung), SqlText(msg_message), DefaultFlag)
        My_EXECUTE(myCon, REPLACEQuery, WSREC.DBDir)

        '화면값 클리어
        FormClear()

        '리스트 다시 뿌려준다
        MSGRead()
    End Sub

    ''' <summary>
    ''' Sets msg_default to '0' on every row except the given code. That row's own flag is written
    ''' afterwards by the REPLACE in MsgSave.
    ''' </summary>
    Private Sub KibonValueUpdate(Code As String)

        '기본 문구 업데이트
        Dim UpdateQuery = String.Format(vbCrLf +
            "update smsmsg SET msg_default = '0' WHERE msg_code <> '{0}' ", SqlText(Code))
        My_EXECUTE(myCon, UpdateQuery, WSREC.DBDir)

    End Sub

    ''' <summary>
    ''' MySqlHelper.EscapeString escapes quotes and backslashes, so the value can sit inside the
    ''' single-quoted literals of the hand-built SQL.
    ''' </summary>
    Private Function SqlText(Value As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Value)
    End Function

    Private Sub MSGRead()
        Dim dt As DataTable
        Dim MSGSql As String

        Dim lngCnt As Int64
        With sprSMSMsg.Sheets(0)

            MSGSql = " " & vbCrLf &
                 "SELECT msg_code, msg_myung, msg_message, msg_default FROM smsmsg ORDER BY msg_code ASC "

            dt = My_SELECT(myCon, MSGSql, WSREC.DBDir)

            ' The grid is emptied before the row count is checked, so an empty table leaves an
            ' empty grid rather than stale rows.
            .RowCount = 0
            If dt.Rows.Count = 0 Then
                dt.Dispose()
                Exit Sub
            End If

            For Each dr As DataRow In dt.Rows

                ' Lets the UI repaint while rows are added one by one.
                Application.DoEvents()

                .RowCount += 1
                ' Concatenating with "" turns a DBNull column into an empty string before Trim.
                ' The default cell is only set when the flag is "1" and is otherwise left as the
                ' grid's default.
                If Trim(dr("msg_default") & "") = "1" Then
                    .Cells(lngCnt, .Columns("기본").Index).Value = True
                End If
                ' Columns are found by these name strings, so they must match the column names set
                ' on the grid.
                .Cells(lngCnt, .Columns("코드").Index).Value = Trim(dr("msg_code") & "")
                .Cells(lngCnt, .Columns("명칭").Index).Value = Trim(dr("msg_myung") & "")
                .Cells(lngCnt, .Columns("메세지").Index).Value = Trim(dr("msg_message") & "")
                lngCnt += 1
            Next
            ' Drops trailing rows without data; for example, if the last filled row has index 2,
            ' RowCount becomes 3.
            .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

            dt = Nothing
        End With
    End Sub

    Private Sub sprSMSMsg_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSMSMsg.CellDoubleClick

        Dim msg_default As Boolean
        Dim msg_code As String
        Dim msg_myung As String
        Dim msg_message As String

        Dim Row As Integer

        With sprSMSMsg.Sheets(0)

            ' Reads the active row rather than e.Row, so it relies on the double-click having made
            ' that row active.
            Row = .ActiveRowIndex

            ' An empty default cell gives Nothing, which VB converts to False.
            msg_default = .Cells(Row, .Columns("기본").Index).Value
            msg_code = .Cells(Row, .Columns("코드").Index).Value
            msg_myung = .Cells(Row, .Columns("명칭").Index).Value
            msg_message = .Cells(Row, .Columns("메세지").Index).Value


        End With

        txtMsgCode.Text = msg_code
        txtMsgMyung.Text = msg_myung
        txtMessage.Text = msg_message
        chkKibon.Checked = msg_default

    End Sub


    Private Sub sprSMSMsg_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSMSMsg.CellClick
        SprSort(sender, e)
    End Sub

    ''' <summary>
    ''' SelectionStart counts the characters before the caret, and Mid is 1-based, so Mid(s, 1, pos)
    ''' is the text before the caret and Mid(s, pos + 1) is the rest. For example, "ABCD" with the
    ''' caret at 2 and label text "xy" gives "ABxyCD". Selected text is kept, not replaced. The
    ''' caret then goes to the end of the whole text, not just after the insert. The seven handlers
    ''' below repeat this with their own label.
    ''' </summary>
    Private Sub lab_SMS_Ment1_Click(sender As Object, e As EventArgs) Handles lab_SMS_Ment1.Click

        Dim returnValue As String = ""
        Dim lngVar2 As Integer

        lngVar2 = txtMessage.SelectionStart
        returnValue = txtMessage.Text
        txtMessage.Text = Mid(returnValue, 1, lngVar2) & lab_SMS_Ment1.Text & Mid(returnValue, lngVar2 + 1)
        txtMessage.SelectionStart = Len(txtMessage.Text)


    End Sub

    Private Sub lab_SMS_Ment2_Click(sender As Object, e As EventArgs) Handles lab_SMS_Ment2.Click
        Dim returnValue As String = ""
        Dim lngVar2 As Integer

        lngVar2 = txtMessage.SelectionStart
        returnValue = txtMessage.Text
        txtMessage.Text = Mid(returnValue, 1, lngVar2) & lab_SMS_Ment2.Text & Mid(returnValue, lngVar2 + 1)
        txtMessage.SelectionStart = Len(txtMessage.Text)

    End Sub

    Private Sub lab_SMS_Ment3_Click(sender As Object, e As EventArgs) Handles lab_SMS_Ment3.Click
        Dim returnValue As String = ""
        Dim lngVar2 As Integer

        lngVar2 = txtMessage.SelectionStart
        returnValue = txtMessage.Text
        txtMessage.Text = Mid(returnValue, 1, lngVar2) & lab_SMS_Ment3.Text & Mid(returnValue, lngVar2 + 1)
        txtMessage.SelectionStart = Len(txtMessage.Text)

    End Sub

    Private Sub lab_SMS_Ment4_Click(sender As Object, e As EventArgs) Handles lab_SMS_Ment4.Click
        Dim returnValue As String = ""
        Dim lngVar2 As Integer

        lngVar2 = txtMessage.SelectionStart
        returnValue = txtMessage.Text
        txtMessage.Text = Mid(returnValue, 1, lngVar2) & lab_SMS_Ment4.Text & Mid(returnValue, lngVar2 + 1)
        txtMessage.SelectionStart = Len(txtMessage.Text)
    End Sub

    Private Sub lab_SMS_Ment5_Click(sender As Object, e As EventArgs) Handles lab_SMS_Ment5.Click
        Dim returnValue As String = ""
        Dim lngVar2 As Integer

        lngVar2 = txtMessage.SelectionStart
        returnValue = txtMessage.Text
        txtMessage.Text = Mid(returnValue, 1, lngVar2) & lab_SMS_Ment5.Text & Mid(returnValue, lngVar2 + 1)
        txtMessage.SelectionStart = Len(txtMessage.Text)
    End Sub

    Private Sub lab_SMS_Ment6_Click(sender As Object, e As EventArgs) Handles lab_SMS_Ment6.Click
        Dim returnValue As String = ""
        Dim lngVar2 As Integer

        lngVar2 = txtMessage.SelectionStart
        returnValue = txtMessage.Text
        txtMessage.Text = Mid(returnValue, 1, lngVar2) & lab_SMS_Ment6.Text & Mid(returnValue, lngVar2 + 1)
        txtMessage.SelectionStart = Len(txtMessage.Text)
    End Sub

    Private Sub lab_SMS_Ment7_Click(sender As Object, e As EventArgs) Handles lab_SMS_Ment7.Click
        Dim returnValue As String = ""
        Dim lngVar2 As Integer

        lngVar2 = txtMessage.SelectionStart
        returnValue = txtMessage.Text
        txtMessage.Text = Mid(returnValue, 1, lngVar2) & lab_SMS_Ment7.Text & Mid(returnValue, lngVar2 + 1)
        txtMessage.SelectionStart = Len(txtMessage.Text)
    End Sub

    Private Sub lab_SMS_Ment8_Click(sender As Object, e As EventArgs) Handles lab_SMS_Ment8.Click
        Dim returnValue As String = ""
        Dim lngVar2 As Integer

        lngVar2 = txtMessage.SelectionStart
        returnValue = txtMessage.Text
        txtMessage.Text = Mid(returnValue, 1, lngVar2) & lab_SMS_Ment8.Text & Mid(returnValue, lngVar2 + 1)
        txtMessage.SelectionStart = Len(txtMessage.Text)
    End Sub

    Private Sub FpS_Message_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles FpS_Message.CellDoubleClick

        Dim returnValue As String = ""
        Dim lngVar2 As Integer
        Dim lngVar3 As String = ""

        lngVar2 = txtMessage.SelectionStart
        returnValue = txtMessage.Text
        ' Uses the clicked cell from e, unlike the template grid's handler; an empty cell adds
        ' nothing to the text.
        lngVar3 = FpS_Message.ActiveSheet.Cells(e.Row, e.Column).Value
        txtMessage.Text = Mid(returnValue, 1, lngVar2) & lngVar3 & Mid(returnValue, lngVar2 + 1)
        txtMessage.SelectionStart = Len(txtMessage.Text)

    End Sub

    Private Sub btn_Delete_Click(sender As Object, e As EventArgs) Handles btn_Delete.Click

        Dim MsgCode As String = Trim(txtMsgCode.Text)
        ' The code comes from the edit field, which a double-click on the template grid fills.
        If Trim(MsgCode) = "" Then
            Msg("삭제할 메시지를 더블클릭 해 주세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Msg(MsgCode & "를(을) 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.Yes Then
            Dim sql As String = " DELETE FROM smsmsg "
            ' The code is escaped the same way as in MsgSave. Deleting a code that is not in the
            ' table removes nothing but still clears and reloads.
            sql += " WHERE msg_code = '" & SqlText(MsgCode) & "' "

            My_EXECUTE(myCon, sql, WSREC.DBDir)

            '화면값 클리어
            FormClear()

            '리스트 다시 뿌려준다
            MSGRead()
        End If


    End Sub

    Private Sub frmSMSMessage_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim obj As clsNewSMS
        obj = New clsNewSMS()

        ' Button colors and the grid cursor are set before MSGRead fills the grid.
        obj.mycolorbtn()
        '공통 창설정
        SpreadSetCursor(Me)
        MSGRead()
    End Sub

    Private Sub btn_Exit_Click(sender As Object, e As EventArgs) Handles btn_Exit.Click
        Me.Close()
    End Sub

End Class
