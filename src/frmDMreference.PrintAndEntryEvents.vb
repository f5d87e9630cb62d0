' Prints the DM list grid, normalizes the chart-number range boxes, resets the form, and manages
' the code and mail-exclusion lists plus tab switching. PrintDM takes its range text from
' txtSchart and txtEchart, falling back to the first and last grid rows. The list-entry handlers
' append rows to SprCode and SprSk after checking the input and skipping duplicates. FormLoadCheck
' gates the tab handlers so that none of them resets controls while the form is still loading.
' FormClear and boxClear reset different sets of controls, and they leave CmbDm at different
' indexes.
Imports System.DBNull
Imports gardeBex.modNewDM
Imports pelnodexModCommon.modCommon
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Partial Public Class frmDMreference
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "인쇄관련"
    ''' <summary>
    ''' Fills sheet 0's PrintInfo of sprDm with header text, margins, landscape orientation and a
    ''' smart-print scale rule, then prints that sheet.
    ''' </summary>
    Private Sub PrintDM(Optional ByVal Preview As Boolean = False, Optional ByVal ShowPrtDialog As Boolean = False)


        Dim strHeader As String = ""
        Dim strTitle As String = ""
        Dim strTitle1 As String = ""
        Dim strFont1 As String = ""
        Dim strFont2 As String = ""
        Dim strBjong As String = ""
        Dim strEjong As String = ""
        Dim strYmd As String = ""
        Dim intLRow As Integer = 0

        ' An empty grid stops here with a message, so the range fallbacks below never read a cell
        ' that is not there.
        If Me.sprDm.Sheets(0).RowCount = 0 Then
            Msg("인쇄할 데이터가 존재하지 않습니다.")
            Exit Sub
        End If
        ' A blank start box falls back to column 0 of the first row, and a blank end box to column
        ' 0 of the last row. With 120 rows, for example, that is row 119.
        strBjong = txtSchart.Text
        If txtSchart.Text = "" Then
            strBjong = sprDm_Sheet1.Cells(0, 0).Value
        End If
        strEjong = txtEchart.Text
        If txtEchart.Text = "" Then
            intLRow = sprDm_Sheet1.RowCount - 1
            strEjong = sprDm_Sheet1.Cells(intLRow, 0).Value
        End If

        strTitle = strBjong & " ~ " & strEjong & "     <" & strTitle1 & ">"


        strYmd = dt_ymd.Text
        ' These are FarPoint header control codes: /fn sets the font name, /fz the size, and /fb,
        ' /fi, /fu and /fk switch bold, italic, underline and strikeout on or off. The title uses
        ' size 18 and the header line uses size 10.
        strFont1 = "/fn""돋움""/fz""18""/fb1/fi0/fu0/fk0"
        strFont2 = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0"
        ' /c centres the title and each /n adds a line break below it.
        strTitle = "/c" & strFont1 & " <     D       M       명     단     > " & " /n /n"
        ' /l places the print date at the left. /r places "Page:" at the right, followed by the
        ' page number (/p), a literal slash (//) and the page count (/pc).
        strHeader = "/l" & strFont2 & "출력일자 : " & strYmd & "/rPage: /p//" & "/pc"

        With Me.sprDm.Sheets(0).PrintInfo
            .Header = strTitle & strHeader
            .Margin.Left = 10
            .Margin.Right = 10
            .Margin.Top = 20
            .Margin.Bottom = 20
            .Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape
            .ShowColor = False
            .PrintType = PrintType.All
            .Centering = FarPoint.Win.Spread.Centering.Horizontal
            ' The scale rule tries scales from 1.0 down to 0.6 in steps of 0.01 to make the sheet
            ' fit. With SmartPrintPagesWide set to 1 and PagesTall set to 1000, it mainly squeezes
            ' the columns onto one page width while the rows run onto as many pages as needed.
            Dim rules As New FarPoint.Win.Spread.SmartPrintRulesCollection()
            rules.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.All, 1.0F, 0.6F, 0.01F))

            .SmartPrintRules = rules
            ' apply rules
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000
            .UseSmartPrint = True
        End With
        sprDm.SafePrint(sprDm, 0)
    End Sub
#End Region

#Region "DM 범위 설정"
    ''' <summary>
    ''' Numeric input is zero-padded to eight digits, so "123" becomes "00000123". Focus moves on to
    ''' the end box only when the text was numeric, because strCode stays empty otherwise.
    ''' </summary>
    Private Sub txt_Schart_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSchart.Leave
        Dim strCode As String = ""

        If IsNumeric(txtSchart.Text) = True Then
            strCode = txtSchart.Text
            txtSchart.Text = Format(Val(strCode), "00000000")
        End If
        If Trim(strCode) <> "" Then
            txtEchart.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Pressing Enter repeats the Leave logic, and the two handlers must be kept in step. When
    ''' focus then moves, Leave runs again, but padding an already padded number gives the same
    ''' text.
    ''' </summary>
    Private Sub txt_Schart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSchart.KeyDown
        Dim strCode As String = ""
        Select Case e.KeyCode
            Case Keys.Enter
                If IsNumeric(txtSchart.Text) = True Then
                    strCode = txtSchart.Text
                    txtSchart.Text = Format(Val(strCode), "00000000")
                End If
                If Trim(strCode) <> "" Then
                    txtEchart.Focus()
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Works like the start box: it pads to eight digits and then moves focus to CmbsYuhyung.
    ''' </summary>
    Private Sub txt_Echart_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEchart.Leave
        Dim strCode As String = ""

        If IsNumeric(txtEchart.Text) = True Then
            strCode = txtEchart.Text
            txtEchart.Text = Format(Val(strCode), "00000000")
        End If
        If Trim(strCode) <> "" Then
            CmbsYuhyung.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The Enter-key copy of the end-box Leave logic.
    ''' </summary>
    Private Sub txt_Echart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEchart.KeyDown
        Dim strCode As String = ""
        Select Case e.KeyCode
            Case Keys.Enter
                If IsNumeric(txtEchart.Text) = True Then
                    strCode = txtEchart.Text
                    txtEchart.Text = Format(Val(strCode), "00000000")
                End If
                If Trim(strCode) <> "" Then
                    CmbsYuhyung.Focus()
                End If
        End Select
    End Sub

#End Region

    ''' <summary>
    ''' Deletes DM data after the user confirms, then resets every filter, entry field and grid on
    ''' the form.
    ''' </summary>
    Private Sub FormClear()
        Dim lsSql As String = ""

        lsSql = "select * from dm"

        ' The emptiness check counts every row in dm, while the DELETE below removes only rows
        ' whose dm_code begins with "03".
        If My_SELECT(myCon, lsSql, WSREC.DBDir).Rows.Count = 0 Then
            Msg("삭제할 데이터가 없습니다.")
            Exit Sub
        End If

        If Msg("DM 데이터를 초기화하시겠습니까?" & "(단, 데이터는 영구 삭제 됩니다!!!", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            lsSql = " DELETE FROM dm "
            lsSql &= " WHERE LEFT(dm_code, 2) = '03' "
            My_EXECUTE(myCon, lsSql, WSREC.DBDir)

            sprDm.Sheets(0).RowCount = 0

            Msg("데이터가 영구 삭제되었습니다.")
        Else
            Msg("삭제가 취소되었습니다.")
            ' Cancelling returns before the reset, so all filters and entries stay as they were.
            Exit Sub
        End If

        ' Formatting the current date and converting it back drops the time part, so every picker
        ' is reset to today at midnight.
        dt_ymd.Value = CDate(Format(Date.Now, "yyyy-MM-dd")) ' 사용년월
        com_Saup.SelectedIndex = 0
        optWeibgu0.Checked = True
        sprDm.Sheets(0).RowCount = 0

        txtSchart.Text = ""
        txtEchart.Text = ""
        rb_Cover.Checked = False
        rb_Repeat.Checked = True

        com_Namegubun.Text = ""
        txt_SName.Text = ""
        txt_EName.Text = ""

        ' Each optional filter, such as birthday, region, L date and Te date, is reset to
        ' unchecked, and its date pickers are disabled.
        chkBirth.Checked = False
        dt_sBirthday.Value = CDate(Format(Date.Now, "yyyy-MM-dd"))
        dt_sBirthday.Enabled = False
        dt_eBirthday.Value = CDate(Format(Date.Now, "yyyy-MM-dd"))
        dt_eBirthday.Enabled = False

        chk_Local.Checked = False
        txt_sLocal.Text = ""
        txt_eLocal.Text = ""

        chk_LYmd.Checked = False
        dt_sLYmd.Value = CDate(Format(Date.Now, "yyyy-MM-dd"))
        dt_sLYmd.Enabled = False
        dt_eLYmd.Value = CDate(Format(Date.Now, "yyyy-MM-dd"))
        dt_eLYmd.Enabled = False

        chk_TeYmd.Checked = False
        dt_steYmd.Value = CDate(Format(Date.Now, "yyyy-MM-dd"))
        dt_steYmd.Enabled = False
        dt_eteYmd.Value = CDate(Format(Date.Now, "yyyy-MM-dd"))
        dt_eteYmd.Enabled = False

        dt_sJinYmd.Value = CDate(Format(Date.Now, "yyyy-MM-dd"))
        dt_eJinYmd.Value = CDate(Format(Date.Now, "yyyy-MM-dd"))
        chk_In.Checked = False

        TXT_SK.Text = ""
        com_ysgubun.Text = ""
        CmbHcode.Text = ""
        txt_code.Text = ""
        SprCode.Sheets(0).RowCount = 0
        SprSk.Sheets(0).RowCount = 0

        ' Setting SelectedIndex to 0 throws if a combo has no items, so each of these combos must
        ' already be filled.
        CmbDm.SelectedIndex = 0 '적용범위
        CmbEtcHoching.SelectedIndex = 0 '호칭활용
        CmbWhere.SelectedIndex = 0 '주소지선택
        TxtCode.Text = ""
        TxtName.Text = ""
        CmbYear.Text = ""
        cmbMonth.Text = ""
        cmbDay.Text = ""
        TxtHTel.Text = ""
        TxtHp.Text = ""
        TxtHomePost.Text = ""
        TxtHJuso.Text = ""
        TxtJMyung.Text = ""
        TxtJTel.Text = ""
        TxtFax.Text = ""
        TxtJikPost.Text = ""
        TxtJJuso.Text = ""
        TxtEmail.Text = ""
        CmbsYuhyung.SelectedIndex = 0
        CmbEYuhyung.SelectedIndex = 0
        cmbHoching.SelectedIndex = 0
        TxtChamgo.Text = ""
        spr_dmRegistration.Sheets(0).RowCount = 0

    End Sub
    ''' <summary>
    ''' Empties the result grid and resets and hides the BarDM progress bar.
    ''' </summary>
    Private Sub spreadClear()

        sprDm.Sheets(0).RowCount = 0
        BarDM.Value = 0
        BarDM.Text = ""

        BarDM.Visible = False

    End Sub
    ''' <summary>
    ''' Resets only the direct-entry fields. It sets CmbDm to index 2, the same value stabMain uses
    ''' for its direct-entry tab, while FormClear sets index 0.
    ''' </summary>
    Private Sub boxClear()

        CmbDm.SelectedIndex = 2   '개인사업자
        CmbEtcHoching.SelectedIndex = 0
        CmbWhere.SelectedIndex = 0
        TxtCode.Text = ""
        TxtName.Text = ""
        CmbYear.Text = ""
        cmbMonth.Text = ""
        cmbDay.Text = ""

        TxtJTel.Text = ""
        TxtFax.Text = ""
        TxtJMyung.Text = ""
        TxtJikPost.Text = ""
        TxtJJuso.Text = ""
        TxtHTel.Text = ""
        TxtHomePost.Text = ""
        TxtHJuso.Text = ""
        TxtChamgo.Text = ""
        TxtHp.Text = ""
        TxtEmail.Text = ""
        TxtHbunji.Text = ""
        TxtJbunji.Text = ""

    End Sub

#Region "코드 상단 관리/ 우편물제외 SPREAD"
    ''' <summary>
    ''' Index 0 switches to typed code entry with the seek button. Any other index switches to
    ''' choosing from the CmbHcode list. Both paths end with an empty SprCode grid.
    ''' </summary>
    Private Sub com_ysgubun_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles com_ysgubun.SelectedIndexChanged
        If com_ysgubun.SelectedIndex = 0 Then
            txt_code.Visible = True
            CmbHcode.Visible = False
            cmdSeek.Visible = True
        Else
            SprCode.Sheets(0).RowCount = 0
            cmdSeek.Visible = False
            txt_code.Visible = False
            CmbHcode.Visible = True
            ' This can raise CmbHcode_SelectedIndexChanged, which appends item 0 to SprCode. The
            ' clear that follows removes that row again.
            CmbHcode.SelectedIndex = 0
        End If
        SprCode.Sheets(0).RowCount = 0
    End Sub
    ''' <summary>
    ''' Appends the selected CmbHcode item to SprCode. The first two characters become the code and
    ''' the text from the fourth character on becomes the name, so "01 Xyz" gives "01" and "Xyz".
    ''' </summary>
    Private Sub CmbHcode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbHcode.SelectedIndexChanged
        With SprCode.Sheets(0)
            If ChkSelect(CmbHcode.SelectedIndex) = True Then Exit Sub
            Dim VSpr_getLastNonEmptyRow As Integer
            ' GetLastNonEmptyRow returns -1 on an empty sheet, so the first item lands in row 0
            ' after RowCount grows to 1.
            VSpr_getLastNonEmptyRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            .RowCount += 1
            .Cells(VSpr_getLastNonEmptyRow + 1, 0).Value = Strings.Left(CmbHcode.SelectedItem, 2)
            .Cells(VSpr_getLastNonEmptyRow + 1, 1).Value = Mid(CmbHcode.SelectedItem, 4)
        End With

    End Sub
    ''' <summary>
    ''' Reports whether the combo index is already in SprCode by comparing index + 1 with column 0.
    ''' This assumes the item at index n has code n + 1, so index 0 matches "01" through VB's
    ''' numeric comparison. The function has no As clause, so it returns a boxed Boolean, which is
    ''' False when the grid is empty.
    ''' </summary>
    Private Function ChkSelect(ByVal selIndex As Integer)

        Dim i As Integer
        Dim blnRtn As Boolean
        For i = 0 To SprCode.Sheets(0).RowCount - 1
            If selIndex + 1 = SprCode.Sheets(0).Cells(i, 0).Value Then
                Msg("같은 항목을 입력하셨습니다.")
                blnRtn = True
                Exit For
            Else
                blnRtn = False
            End If
        Next i
        Return blnRtn
    End Function
    Private Sub txt_sLocal_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_sLocal.ButtonCustomClick
        ' Loads the search class late-bound from pelnodexSeek.dll. PTSearch writes its result back
        ' into DBCode, which the code below relies on.
        Dim ObjSeek As Object = DllReflection("pelnodexSeek.dll", "clsSeek")
        Dim DBCode As String = ""
        Call ObjSeek.PTSearch(WSREC, myCon, "", DBCode)
        If DBCode <> "" Then
            ' A five-character result is kept as it is. Any other result is shown as the first
            ' three characters, a hyphen and the next three, so "123456" becomes "123-456".
            If Len(DBCode) = 5 Then
                txt_sLocal.Text = DBCode
            Else
                txt_sLocal.Text = Strings.Left(DBCode, 3) & "-" & Mid(DBCode, 4, 3)
            End If

        End If

    End Sub

    ''' <summary>
    ''' The same lookup and formatting as the start region box, writing into txt_eLocal.
    ''' </summary>
    Private Sub txt_eLocal_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_eLocal.ButtonCustomClick
        Dim ObjSeek As Object = DllReflection("pelnodexSeek.dll", "clsSeek")
        Dim DBCode As String = ""
        Call ObjSeek.PTSearch(WSREC, myCon, "", DBCode)
        If DBCode <> "" Then
            If Len(DBCode) = 5 Then
                txt_eLocal.Text = DBCode
            Else
                txt_eLocal.Text = Strings.Left(DBCode, 3) & "-" & Mid(DBCode, 4, 3)
            End If

        End If
    End Sub
    ''' <summary>
    ''' On Enter, checks the uppercased code, rejects duplicates, and appends the code and its name
    ''' (looked up by SKKormyung for the dt_ymd date) as a new SprSk row. The box is cleared
    ''' afterwards.
    ''' </summary>
    Private Sub TXT_SK_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT_SK.KeyDown
        Dim strCode As String
        Dim strYMD As String

        Select Case e.KeyCode
            Case Keys.Enter
                ' The date is passed to the name lookup with its dashes removed.
                strYMD = Replace(dt_ymd.Text, "-", "") '조회기준년월
                strCode = UCase(TXT_SK.Text)
                If Trim(strCode) = "" Then Exit Sub
                ' The first non-blank character must have a code from 65 to 122, which covers
                ' letters and a few symbols. The blank check above ensures Asc always has a
                ' character to read.
                If Not (Asc(Strings.Left(Trim(strCode), 1)) > 64 And Asc(Strings.Left(Trim(strCode), 1)) < 123) Then
                    Msg("코드를 잘못 입력하셨습니다.")
                    Exit Sub
                End If
                ' A True result from SKCodeChk is treated as an invalid code, and the box is
                ' cleared.
                If SKCodeChk(strCode) = True Then
                    Msg("코드를 잘못 입력하셨습니다.")
                    TXT_SK.Text = ""
                    Exit Sub
                End If

                If Trim(strCode) <> "" Then '-공백이 아니면-
                    With SprSk.Sheets(0)
                        ' A True result from CheckCode stops the add and clears the box, so the
                        ' same code is never listed twice.
                        If CheckCode(strCode, SprSk) = True Then
                            TXT_SK.Text = ""
                            Exit Sub
                        End If

                        Dim VSpr_getLastNonEmptyRow As Integer
                        VSpr_getLastNonEmptyRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                        .RowCount += 1
                        .Cells(VSpr_getLastNonEmptyRow + 1, 0).Value = strCode
                        .Cells(VSpr_getLastNonEmptyRow + 1, 1).Value = SKKormyung(strCode, strYMD)
                    End With
                End If
                TXT_SK.Text = ""

        End Select
    End Sub
    ''' <summary>
    ''' Works like TXT_SK_KeyDown but fills SprCode, validates with jkCodeChk and looks up the name
    ''' with jkKormyung. It has no first-character check, and the inner Select only repeats the
    ''' Enter test.
    ''' </summary>
    Private Sub txt_code_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_code.KeyDown
        Dim strCode As String, strYMD As String
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case e.KeyCode
                    Case Keys.Enter
                        strYMD = Replace(dt_ymd.Text, "-", "") '조회기준년월
                        strCode = UCase(txt_code.Text)
                        If jkCodeChk(strCode) = True Then
                            Msg("코드를 잘못 입력하셨습니다.")
                            txt_code.Text = ""
                            Exit Sub
                        End If

                        If Trim(strCode) <> "" Then '-공백이 아니면-
                            With SprCode.Sheets(0)
                                If CheckCode(strCode, SprCode) = True Then
                                    txt_code.Text = ""
                                    Exit Sub
                                End If

                                Dim VSpr_getLastNonEmptyRow As Integer
                                VSpr_getLastNonEmptyRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                                .RowCount += 1
                                .Cells(VSpr_getLastNonEmptyRow + 1, 0).Value = strCode
                                .Cells(VSpr_getLastNonEmptyRow + 1, 1).Value = jkKormyung(strCode, strYMD)
                            End With
                        End If
                        txt_code.Text = ""
                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Delete removes the active row. The guard keeps an empty grid from acting on a row that does
    ''' not exist.
    ''' </summary>
    Private Sub Spr_Code_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SprCode.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete
                With Me.SprCode.Sheets(0)
                    If .RowCount = 0 Then Exit Sub
                    .ActiveRow.Remove()
                End With
        End Select
    End Sub
    ''' <summary>
    ''' The same Delete-key row removal for the exclusion grid.
    ''' </summary>
    Private Sub SprSk_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SprSk.KeyDown
        Select Case e.KeyCode
            Case Keys.Delete
                With Me.SprSk.Sheets(0)
                    If .RowCount = 0 Then Exit Sub
                    .ActiveRow.Remove()
                End With
        End Select
    End Sub
    ''' <summary>
    ''' Resets the code-list inputs on each sub-tab switch, but only after the form has loaded. Tab
    ''' 1 empties both grids.
    ''' </summary>
    Private Sub stabCode_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles stabCode.SelectedTabChanged
        If FormLoadCheck = False Then Exit Sub
        Select Case stabCode.SelectedTabIndex
            Case 0
                SprCode.Sheets(0).RowCount = 0
                txt_code.Text = ""
                com_ysgubun.SelectedIndex = 0
                CmbHcode.Text = ""


            Case 1 '-우편물에서 제외
                SprSk.Sheets(0).RowCount = 0
                SprCode.Sheets(0).RowCount = 0
                TXT_SK.Text = ""
                com_ysgubun.SelectedIndex = 0
        End Select
    End Sub
    ''' <summary>
    ''' Tab 0 calls btn_on, hides the line buttons and enables the main form's Print and Excel
    ''' buttons. Tab 1 shows the line buttons, forces CmbDm to 2 and reloads the saved entries
    ''' through DMSaveSearch.
    ''' </summary>
    Private Sub stabMain_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles stabMain.SelectedTabChanged
        If FormLoadCheck = False Then Exit Sub

        Select Case stabMain.SelectedTabIndex
            Case 0
                btn_on()

                btnLineAdd.Visible = False
                btnLindDelete.Visible = False
                rb_Cover.Visible = False
                rb_Repeat.Visible = False
                ' _frmCrmMain is a shared host form, so this tab turns its toolbar buttons back
                ' on.
                _frmCrmMain.btnPrint.Enabled = True
                _frmCrmMain.btnExcel.Enabled = True
            Case 1 ''직접등록
                _frmCrmMain.ItemPanel1.SelectedIndex = 0
                btnLineAdd.Visible = True
                btnLindDelete.Visible = True
                rb_Cover.Visible = False
                rb_Repeat.Visible = False
                CmbDm.SelectedIndex = 2
                DMSaveSearch()
        End Select

    End Sub
    Private Sub txt_code_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_code.KeyPress
    End Sub
    ''' <summary>
    ''' VB's And binds tighter than Or, so this accepts codes 65 to 122, backspace, and 46 to 57.
    ''' That last range covers ".", "/" and the digits, so "-" (45) is rejected.
    ''' </summary>
    Private Sub TXT_SK_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXT_SK.KeyPress
        '입력가능한 문자를 구분
        '64~122 A-Z,[,\,],^,_,`
        '45 -
        If Not (AscW(e.KeyChar) > 64 And AscW(e.KeyChar) < 123 Or e.KeyChar = Convert.ToChar(Keys.Back) Or AscW(e.KeyChar) > 45 And AscW(e.KeyChar) < 58) Then
            e.Handled = True
        End If
    End Sub
#End Region

#Region "직접입력"
    ''' <summary>
    ''' The same load-gated reset as stabCode. Tab 1 also clears the Chk_Dup and chk_chart boxes.
    ''' </summary>
    Private Sub tabDM_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles tabDM.SelectedTabChanged

        If FormLoadCheck = False Then Exit Sub

        Select Case tabDM.SelectedTabIndex
            Case 0
                SprCode.Sheets(0).RowCount = 0
                txt_code.Text = ""
                com_ysgubun.SelectedIndex = 0
                CmbHcode.Text = ""

            Case 1 '신규DM

                SprSk.Sheets(0).RowCount = 0
                SprCode.Sheets(0).RowCount = 0
                TXT_SK.Text = ""
                Chk_Dup.Checked = False
                chk_chart.Checked = False


        End Select

    End Sub

    ''' <summary>
    ''' Clears the direct-entry fields without touching the grids.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        boxClear()
    End Sub

    ''' <summary>
    ''' For example, with eight characters typed and three of them selected, 8 - 3 = 5 is below 8,
    ''' so a typed key still replaces the selection.
    ''' </summary>
    Private Sub TxtCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCode.KeyPress
        '입력가능한 문자를 구분
        If Not (e.KeyChar = Convert.ToChar(Keys.Back) Or Len(TxtCode.Text) - TxtCode.SelectionLength < 8 Or e.KeyChar = "."c) Then
            ' Any key passes while the text, less the selected part the key replaces, is shorter
            ' than 8 characters. After that only backspace and "." are accepted.
            e.Handled = True
        End If

    End Sub
#End Region
End Class
