' Event handlers for the SMS send form that fill its compose inputs. Choosing a business unit
' reloads the doctor list and the sender name and number from the database. Date-range combos are
' enabled one level at a time. Template cells and labels are spliced into the message at the
' caret. The code search dialog is opened with presets. Customer grid rows are passed to the wait
' list through WaitListAdd. Most handlers read and write only the form's own controls. The
' database handler and the apply button also depend on myCon, WSREC.DBDir and the _frmCrmMain
' buttons.
Imports DevComponents.Editors.DateTimeAdv
Imports FarPoint.Win.Spread
Imports pelnodexModCommon

Partial Public Class frmSMSSend
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Declared WithEvents so this class can handle the search dialog's events. A new instance
    ''' replaces it each time the search is opened, so only the latest dialog's events reach the
    ''' form.
    ''' </summary>
    Private WithEvents frmcode_saerch As frmSMSCode_Saerch

    ''' <summary>
    ''' Keyed by the first two characters of CmbSaup.Text, which both queries use as the unit code.
    ''' </summary>
    Private Sub Cmb_Receive_code_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs)

        Dim R_Dr As DataTable = New DataTable

        ' The doctor combo is emptied before querying, so a unit with no doctors leaves it blank
        ' rather than showing the previous unit's list.
        Me.cmbJinchal.Text = ""
        Me.cmbJinchal.Items.Clear()

        Dim SQL As String = ""
        SQL = SQL & " SELECT doctor_code, doctor_myung"
        SQL = SQL & " FROM doctor"
        ' EscapeString keeps a quote in the combo text from ending the SQL literal early.
        SQL = SQL & " WHERE doctor_saup = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Mid(Me.CmbSaup.Text, 1, 2)) & "'"
        SQL = SQL & " ORDER BY doctor_code ASC"

        R_Dr = My_SELECT(myCon, SQL, WSREC.DBDir)

        If R_Dr.Rows.Count > 0 Then
            For Each R_Row As DataRow In R_Dr.Rows
                ' Items are stored as code, two spaces, then name, for example "01  " followed by
                ' the name.
                Me.cmbJinchal.Items.Add(R_Row("doctor_code") & "  " & R_Row("doctor_myung"))
            Next
        End If
        R_Dr = Nothing

        SQL = ""
        SQL = SQL & " SELECT su_no, su_value "
        SQL = SQL & " FROM setup"
        SQL = SQL & " WHERE su_kwamok = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Mid(Me.CmbSaup.Text, 1, 2)) & "'"
        ' Only setup keys 003 (sender name) and 008 (sender number) are read. If either row is
        ' missing, its textbox keeps whatever value it already had.
        SQL = SQL & "   and su_no in ('003','008')"

        R_Dr = My_SELECT(myCon, SQL, WSREC.DBDir)

        If R_Dr.Rows.Count > 0 Then
            For i As Integer = 0 To R_Dr.Rows.Count - 1
                If R_Dr.Rows(i)("su_no") = "003" Then
                    Me.txtSendName.Text = R_Dr.Rows(i)("su_value")
                ElseIf R_Dr.Rows(i)("su_no") = "008" Then
                    Me.txtSendNo.Text = R_Dr.Rows(i)("su_value")
                End If
            Next
        End If
        R_Dr = Nothing

    End Sub

    ''' <summary>
    ''' Start-of-range year combo. Picking a year enables the month combo and hands it to
    ''' Birthday_MM along with the year. An empty year changes nothing.
    ''' </summary>
    Private Sub cmb_ages_YY_SelectedValueChanged(sender As Object, e As EventArgs)

        If Me.cmb_ages_YY.Text <> "" Then
            Me.cmb_ages_MM.Enabled = True
            Birthday_MM(Me.cmb_ages_YY.Text, Me.cmb_ages_MM)
        End If

    End Sub

    ''' <summary>
    ''' Picking a month enables the day combo and hands both year and month to Birthday_DD. The day
    ''' list therefore depends on the year being chosen first.
    ''' </summary>
    Private Sub cmb_ages_MM_SelectedValueChanged(sender As Object, e As EventArgs)

        If Me.cmb_ages_MM.Text <> "" Then
            Me.cmb_ages_DD.Enabled = True
            Birthday_DD(Me.cmb_ages_YY.Text, Me.cmb_ages_MM.Text, Me.cmb_ages_DD)
        End If

    End Sub

    ''' <summary>
    ''' Same cascade as the start-of-range year, applied to the end-of-range controls.
    ''' </summary>
    Private Sub cmb_agee_YY_SelectedValueChanged(sender As Object, e As EventArgs)

        If Me.cmb_agee_YY.Text <> "" Then
            Me.cmb_agee_MM.Enabled = True
            Birthday_MM(Me.cmb_agee_YY.Text, Me.cmb_agee_MM)
        End If

    End Sub

    ''' <summary>
    ''' End-of-range counterpart of the month handler. It reads the end year, not the start year.
    ''' </summary>
    Private Sub cmb_agee_MM_SelectedValueChanged(sender As Object, e As EventArgs)

        If Me.cmb_agee_MM.Text <> "" Then
            Me.cmb_agee_DD.Enabled = True
            Birthday_DD(Me.cmb_agee_YY.Text, Me.cmb_agee_MM.Text, Me.cmb_agee_DD)
        End If

    End Sub

    Private Sub spr_Message_CellDoubleClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr_Message.CellDoubleClick
        Dim TempMessage As String = ""                  '메세지저장
        Dim tmpSelectionStart As Integer                '마우스포인터 위치
        Dim tmpstr As String = ""                       '메세지 넣기 변수

        tmpSelectionStart = Me.txtMessage.SelectionStart
        TempMessage = Me.txtMessage.Text
        tmpstr = Me.spr_Message.ActiveSheet.Cells(e.Row, e.Column).Value

        ' Mid(text, 1, caret) keeps the part before the caret and Mid(text, caret + 1) keeps the
        ' rest. For example, "abcd" with the caret at 2 and cell "X" gives "abXcd". With the caret
        ' at 0, the first Mid returns "" and the text is prepended.
        Me.txtMessage.Text = Mid(TempMessage, 1, tmpSelectionStart) & tmpstr & Mid(TempMessage, tmpSelectionStart + 1)
        ' The caret moves to the end of the whole message, not to just after the inserted text. In
        ' the example above it lands at 5.
        Me.txtMessage.SelectionStart = Me.txtMessage.Text.Length
    End Sub

    ''' <summary>
    ''' Each of the eight label handlers below does the same caret splice as the grid double-click,
    ''' inserting the clicked label's own text.
    ''' </summary>
    Private Sub lab_SMS_Ment1_Click(sender As Object, e As EventArgs) Handles lab_SMS_Ment1.Click
        Dim TempMessage As String = ""                  '메세지저장
        Dim tmpSelectionStart As Integer                '마우스포인터 위치

        tmpSelectionStart = Me.txtMessage.SelectionStart
        TempMessage = Me.txtMessage.Text

        Me.txtMessage.Text = Mid(TempMessage, 1, tmpSelectionStart) & lab_SMS_Ment1.Text & Mid(TempMessage, tmpSelectionStart + 1)
        Me.txtMessage.SelectionStart = Me.txtMessage.Text.Length

    End Sub

    Private Sub lab_SMS_Ment2_Click(sender As Object, e As EventArgs) Handles lab_SMS_Ment2.Click
        Dim TempMessage As String = ""                  '메세지저장
        Dim tmpSelectionStart As Integer                '마우스포인터 위치

        tmpSelectionStart = Me.txtMessage.SelectionStart
        TempMessage = Me.txtMessage.Text

        Me.txtMessage.Text = Mid(TempMessage, 1, tmpSelectionStart) & lab_SMS_Ment2.Text & Mid(TempMessage, tmpSelectionStart + 1)
        Me.txtMessage.SelectionStart = Me.txtMessage.Text.Length

    End Sub

    Private Sub lab_SMS_Ment3_Click(sender As Object, e As EventArgs) Handles lab_SMS_Ment3.Click
        Dim TempMessage As String = ""                  '메세지저장
        Dim tmpSelectionStart As Integer                '마우스포인터 위치

        tmpSelectionStart = Me.txtMessage.SelectionStart
        TempMessage = Me.txtMessage.Text

        Me.txtMessage.Text = Mid(TempMessage, 1, tmpSelectionStart) & lab_SMS_Ment3.Text & Mid(TempMessage, tmpSelectionStart + 1)
        Me.txtMessage.SelectionStart = Me.txtMessage.Text.Length
    End Sub

    Private Sub lab_SMS_Ment4_Click(sender As Object, e As EventArgs) Handles lab_SMS_Ment4.Click
        Dim TempMessage As String = ""                  '메세지저장
        Dim tmpSelectionStart As Integer                '마우스포인터 위치

        tmpSelectionStart = Me.txtMessage.SelectionStart
        TempMessage = Me.txtMessage.Text

        Me.txtMessage.Text = Mid(TempMessage, 1, tmpSelectionStart) & lab_SMS_Ment4.Text & Mid(TempMessage, tmpSelectionStart + 1)
        Me.txtMessage.SelectionStart = Me.txtMessage.Text.Length
    End Sub

    Private Sub lab_SMS_Ment5_Click(sender As Object, e As EventArgs) Handles lab_SMS_Ment5.Click
        Dim TempMessage As String = ""                  '메세지저장
        Dim tmpSelectionStart As Integer                '마우스포인터 위치

        tmpSelectionStart = Me.txtMessage.SelectionStart
        TempMessage = Me.txtMessage.Text

        Me.txtMessage.Text = Mid(TempMessage, 1, tmpSelectionStart) & lab_SMS_Ment5.Text & Mid(TempMessage, tmpSelectionStart + 1)
        Me.txtMessage.SelectionStart = Me.txtMessage.Text.Length
    End Sub

    Private Sub lab_SMS_Ment6_Click(sender As Object, e As EventArgs) Handles lab_SMS_Ment6.Click
        Dim TempMessage As String = ""                  '메세지저장
        Dim tmpSelectionStart As Integer                '마우스포인터 위치

        tmpSelectionStart = Me.txtMessage.SelectionStart
        TempMessage = Me.txtMessage.Text

        Me.txtMessage.Text = Mid(TempMessage, 1, tmpSelectionStart) & lab_SMS_Ment6.Text & Mid(TempMessage, tmpSelectionStart + 1)
        Me.txtMessage.SelectionStart = Me.txtMessage.Text.Length
    End Sub

    Private Sub lab_SMS_Ment7_Click(sender As Object, e As EventArgs) Handles lab_SMS_Ment7.Click
        Dim TempMessage As String = ""                  '메세지저장
        Dim tmpSelectionStart As Integer                '마우스포인터 위치

        tmpSelectionStart = Me.txtMessage.SelectionStart
        TempMessage = Me.txtMessage.Text

        Me.txtMessage.Text = Mid(TempMessage, 1, tmpSelectionStart) & lab_SMS_Ment7.Text & Mid(TempMessage, tmpSelectionStart + 1)
        Me.txtMessage.SelectionStart = Me.txtMessage.Text.Length
    End Sub

    Private Sub lab_SMS_Ment8_Click(sender As Object, e As EventArgs) Handles lab_SMS_Ment8.Click
        Dim TempMessage As String = ""                  '메세지저장
        Dim tmpSelectionStart As Integer                '마우스포인터 위치

        tmpSelectionStart = Me.txtMessage.SelectionStart
        TempMessage = Me.txtMessage.Text

        Me.txtMessage.Text = Mid(TempMessage, 1, tmpSelectionStart) & lab_SMS_Ment8.Text & Mid(TempMessage, tmpSelectionStart + 1)
        Me.txtMessage.SelectionStart = Me.txtMessage.Text.Length
    End Sub

    ''' <summary>
    ''' Pressing Enter in the code box opens the search dialog. Null sender and args are passed
    ''' because the target ignores them.
    ''' </summary>
    Private Sub txt_code_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcode.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt_codename_ButtonCustomClick(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The first two characters of cmbJogun select a preset. "10" and "11" each set a search type,
    ''' sub-type "양방" and the typed code, and run Search before the dialog opens. Any other prefix
    ''' opens the dialog without running a search.
    ''' </summary>
    Private Sub txt_codename_ButtonCustomClick(sender As Object, e As EventArgs)
        Dim tmp_jogun As String = ""
        frmcode_saerch = New frmSMSCode_Saerch(Me)
        tmp_jogun = Mid(cmbJogun.Text, 1, 2)
        Select Case tmp_jogun
            Case "10"
                frmcode_saerch.cb_search_type.Text = "01.약수가 코드"
                frmcode_saerch.cb_search_typeSub.Text = "양방"
                Me.frmcode_saerch.txt_Code.Text = txtcode.Text
                frmcode_saerch.Search()
            Case "11"
                frmcode_saerch.cb_search_type.Text = "02.상병코드"
                frmcode_saerch.cb_search_typeSub.Text = "양방"
                Me.frmcode_saerch.txt_Code.Text = txtcode.Text
                frmcode_saerch.Search()

        End Select

        ' ShowDialog is modal, so this handler returns only after the dialog closes.
        Call frmcode_saerch.ShowDialog()

    End Sub

    Private Sub txt_codename_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            txt_codename_ButtonCustomClick(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Column 0 of the customer grid is the check column. This sets every row to checked.
    ''' </summary>
    Private Sub btn_All_sChoice_Click(sender As Object, e As EventArgs) Handles btn_All_sChoice.Click
        For I As Integer = 0 To Me.spr_Search_Sheet1.RowCount - 1
            Me.spr_Search_Sheet1.Cells(I, 0).Value = True
        Next I
    End Sub

    Private Sub btn_All_sCancel_Click(sender As Object, e As EventArgs) Handles btn_All_sCancel.Click
        For I As Integer = 0 To Me.spr_Search_Sheet1.RowCount - 1
            Me.spr_Search_Sheet1.Cells(I, 0).Value = False
        Next I
    End Sub

    ''' <summary>
    ''' Print is enabled and search disabled before the row check. On an empty grid the buttons are
    ''' put back and the handler exits without touching the wait list.
    ''' </summary>
    Private Sub btn_sChoice_apply_Click(sender As Object, e As EventArgs) Handles btn_sChoice_apply.Click
        Me._frmCrmMain.btnSearch.Enabled = False
        Me._frmCrmMain.btnPrint.Enabled = True

        Dim Sheet As SheetView = spr_Search.ActiveSheet
        Dim W_i As Integer

        ' W_i is the total row count, whether or not rows are checked. WaitListAdd receives it
        ' with both flags True.
        W_i = Sheet.RowCount

        If Sheet.RowCount = 0 Then
            Msg("전송할 고객이 없습니다.", MessageBoxButtons.OK, 1, "")
            Me._frmCrmMain.btnSearch.Enabled = True
            Me._frmCrmMain.btnPrint.Enabled = False
            Exit Sub
        End If

        WaitListAdd(W_i, True, True)

    End Sub

    ''' <summary>
    ''' Checks every row of the wait-list grid through column 0.
    ''' </summary>
    Private Sub btn_all_uChoice_Click(sender As Object, e As EventArgs)
        For I As Integer = 0 To Me.sprWaitList_Sheet1.RowCount - 1
            Me.sprWaitList_Sheet1.Cells(I, 0).Value = True
        Next I
    End Sub

    ''' <summary>
    ''' Unchecks every row of the wait-list grid through column 0.
    ''' </summary>
    Private Sub btn_all_uCancel_Click(sender As Object, e As EventArgs)
        For I As Integer = 0 To Me.sprWaitList_Sheet1.RowCount - 1
            Me.sprWaitList_Sheet1.Cells(I, 0).Value = False
        Next I
    End Sub

    ''' <summary>
    ''' The reservation date and time inputs are usable only while optReserve is checked. Any other
    ''' option disables them.
    ''' </summary>
    Private Sub rb_Transmit_reserve_CheckedChanged(sender As Object, e As EventArgs)
        If Me.optReserve.Checked Then
            Me.dtpReserveYmd.Enabled = True
            Me.txtReserveTime.Enabled = True
        Else
            Me.dtpReserveYmd.Enabled = False
            Me.txtReserveTime.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Public entry point that lets other code trigger WaitAdd on this form.
    ''' </summary>
    Public Sub P_New()
        WaitAdd()
    End Sub
End Class
