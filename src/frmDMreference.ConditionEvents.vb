' Condition-search panel of the form: checkboxes turn start/end range inputs on or off, handlers
' on the end value warn when a start exceeds its end, and lookup buttons call a search object
' loaded by reflection from pelnodexSeek.dll and copy its results into text boxes or grids.
' SwQuery reads one chart record and fills either the start or the end box. The lookup handlers
' share one rule: when the first two characters of com_Saup name a business whose WKSREC entry has
' kSetup11 = "Y", the program flag passed to the search becomes "H" instead of "Y". Codes added to
' a grid pass through CheckCode first, so a repeated code is refused.
#Region "차트번호 Check"

Imports pelnodexModCommon.modCommon
Imports FarPoint.Win.Spread

Partial Public Class frmDMreference
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "화일이 있을 경우 화일 정보를 Display한다."
    ''' <summary>
    ''' Gubun picks which field to fill, Code is the chart searched, and StartGubun ("start" or
    ''' "end") picks the start or end boxes; any other StartGubun or Gubun value changes nothing.
    ''' Only the first returned row is read.
    ''' </summary>
    Private Sub SwQuery(Gubun As String, Code As String, StartGubun As String)

        Dim DT As DataTable = New DataTable
        Dim sql As String
        Dim setSname As String = ""
        sql = ""
        sql = sql & " SELECT a.wj_suname  , a.wj_fymd ,  a.wj_lymd , " &
            Decryptsql("wj_jumin", "wj_jumin") & " , " &
            " b.bh_piboname, a.wj_enctype"
        sql = sql & " FROM wj a JOIN bh b ON b.bh_chart = a.wj_chart"
        ' Backslashes are doubled, then single quotes are doubled, so a chart typed as a'b is sent
        ' as 'a''b' and a\b as 'a\\b'.
        sql = sql & " WHERE wj_chart = '" & Replace(Replace(Code, "\", "\\"), "'", "''") & "' "

        DT = My_SELECT(myCon, sql, WSREC.DBDir)

        ' With no matching row nothing is written, not even the chart box for "차트", so an unknown
        ' chart leaves the previous entry in place.
        If DT.Rows.Count > 0 Then
            If StartGubun = "start" Then
                Select Case Gubun
                    Case "차트"
                        txtSchart.Text = Code
                    Case "수진자명"
                        txt_SName.Text = Trim(DT.Rows(0).Item("wj_suname"))
                    Case "피보명"
                        setSname = Trim(DT.Rows(0).Item("bh_piboname"))
                        txt_SName.Text = setSname
                End Select
            ElseIf StartGubun = "end" Then
                Select Case Gubun
                    Case "차트"
                        txtEchart.Text = Code
                    Case "수진자명"
                        txt_EName.Text = Trim(DT.Rows(0).Item("wj_suname"))
                    Case "피보명"
                        setSname = Trim(DT.Rows(0).Item("bh_piboname"))
                        txt_EName.Text = setSname
                End Select
            End If

        End If
        DT = Nothing

    End Sub
#End Region

#Region "조건검색>>차트 Checkbox Click"
    ''' <summary>
    ''' Checking disables both chart boxes and unchecking re-enables them; their text is kept either
    ''' way.
    ''' </summary>
    Private Sub chk_chart_Click(sender As Object, e As EventArgs) Handles chk_chart.Click
        If chk_chart.Checked = True Then
            txtSchart.Enabled = False
            txtEchart.Enabled = False
        Else
            txtSchart.Enabled = True
            txtEchart.Enabled = True
        End If
    End Sub
#End Region

#Region "조건검색>>시작차트번호와 종료차트번호 체크"
    ''' <summary>
    ''' The check waits until the end box holds 8 characters. It is a string comparison, so it
    ''' orders correctly only for equal-length, zero-padded numbers, e.g. "00000120" &gt;
    ''' "00000019". The warning returns focus but leaves the value.
    ''' </summary>
    Private Sub txt_Echart_TextChanged(sender As Object, e As EventArgs) Handles txtEchart.TextChanged
        If Len(txtEchart.Text) = 8 Then
            If txtSchart.Text > txtEchart.Text Then
                MsgBox("시작차트번호가 종료차트번호보다 큽니다.!!", MsgBoxStyle.Information, "한 울 시 스 템 (주)")
                txtEchart.Focus()
            End If
        End If
    End Sub
#End Region

#Region "조건검색>>생년월일 Checkbox Click"
    ''' <summary>
    ''' Unchecking does more than re-enable the pickers: it empties the name kind, clears and
    ''' disables both name boxes, and unchecks the local, last-visit and visit-date boxes.
    ''' </summary>
    Private Sub chk_Birthday_Click(sender As Object, e As EventArgs) Handles chkBirth.Click
        If chkBirth.Checked = True Then
            dt_sBirthday.Enabled = False
            dt_eBirthday.Enabled = False
        Else
            dt_sBirthday.Enabled = True
            dt_eBirthday.Enabled = True
            com_Namegubun.Text = ""
            txt_SName.Enabled = False
            txt_SName.Text = ""
            txt_EName.Enabled = False
            txt_EName.Text = ""

            chk_Local.Checked = False
            chk_LYmd.Checked = False
            chk_TeYmd.Checked = False

        End If
    End Sub
#End Region

#Region "조건검색>>생년월일 Check"
    ''' <summary>
    ''' Only a change to the end picker runs this check; editing the start picker afterwards is not
    ''' compared. The out-of-order value stays after the warning.
    ''' </summary>
    Private Sub dt_eBirthday_ValueChanged(sender As Object, e As EventArgs) Handles dt_eBirthday.ValueChanged
        If dt_sBirthday.Value > dt_eBirthday.Value Then
            MsgBox("시작일자가 종료일자보다 큽니다.!!", MsgBoxStyle.Information, "한 울 시 스 템 (주)")
            dt_eBirthday.Focus()
        End If
    End Sub
#End Region

#Region "조건검색>>판별Local Checkbox Click"
    Private Sub chk_Local_Click(sender As Object, e As EventArgs) Handles chk_Local.Click
        If chk_Local.Checked = True Then
            txt_sLocal.Enabled = False
            txt_eLocal.Enabled = False
        Else
            txt_sLocal.Enabled = True
            txt_eLocal.Enabled = True
        End If
    End Sub
#End Region

#Region "조건검색>>최종내원일자 Checkbox Click"
    Private Sub chk_LYmd_Click(sender As Object, e As EventArgs) Handles chk_LYmd.Click
        If chk_LYmd.Checked = True Then
            dt_sLYmd.Enabled = False
            dt_eLYmd.Enabled = False
        Else
            dt_sLYmd.Enabled = True
            dt_eLYmd.Enabled = True
        End If
    End Sub
#End Region

#Region "조건검색>>최종내원일자 Check"
    Private Sub dt_eLYmd_ValueChanged(sender As Object, e As EventArgs) Handles dt_eLYmd.ValueChanged
        If dt_sLYmd.Value > dt_eLYmd.Value Then
            MsgBox("시작일자가 종료일자보다 큽니다.!!", MsgBoxStyle.Information, "한 울 시 스 템 (주)")
            dt_eLYmd.Focus()
        End If

    End Sub
#End Region

#Region "조건검색>>내원일자 Checkbox Click"
    Private Sub chk_TeYmd_Click(sender As Object, e As EventArgs) Handles chk_TeYmd.Click
        If chk_TeYmd.Checked = True Then
            dt_steYmd.Enabled = False
            dt_eteYmd.Enabled = False
        Else
            dt_steYmd.Enabled = True
            dt_eteYmd.Enabled = True
        End If
    End Sub

    Private Sub dt_eteYmd_ValueChanged(sender As Object, e As EventArgs) Handles dt_eteYmd.ValueChanged
        If dt_steYmd.Value > dt_eteYmd.Value Then
            MsgBox("시작일자가 종료일자보다 큽니다.!!", MsgBoxStyle.Information, "한 울 시 스 템 (주)")
            dt_eteYmd.Focus()
        End If
    End Sub
#End Region

#Region "조건검색>>방문횟수 Checkbox Click"
    ''' <summary>
    ''' Unlike the other range checkboxes, this one also clears both count boxes when checked.
    ''' </summary>
    Private Sub chk_In_Click(sender As Object, e As EventArgs) Handles chk_In.Click
        If chk_In.Checked = True Then
            txt_sIn.Enabled = False
            txt_eIn.Enabled = False
            txt_sIn.Text = ""
            txt_eIn.Text = ""
        Else
            txt_sIn.Enabled = True
            txt_eIn.Enabled = True
        End If
    End Sub
#End Region

#Region "조건검색>>방문횟수 시작값과 종료값"
    ''' <summary>
    ''' The comparison runs only on Enter in the end box. Val turns blank or non-numeric text into
    ''' 0, so a start of "5" with an end of "abc" compares 5 &gt; 0 and warns.
    ''' </summary>
    Private Sub txt_eIn_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_eIn.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Val(txt_sIn.Text) > Val(txt_eIn.Text) Then
                MsgBox("최소방문횟수가 최대방문횟수 보다 큽니다.!!", MsgBoxStyle.Information, "한 울 시 스 템 (주)")
                txt_eIn.Focus()
            End If
        End If
    End Sub
#End Region

#Region "조건검색>>이름종류에 따라 이름입력활성화시키기"
    ''' <summary>
    ''' Any non-empty name kind enables both name boxes; the button handler below then uses
    ''' SelectedIndex to choose the search.
    ''' </summary>
    Private Sub com_Namegubun_SelectedValueChanged(sender As Object, e As EventArgs) Handles com_Namegubun.SelectedValueChanged
        If com_Namegubun.Text <> "" Then
            txt_SName.Enabled = True
            txt_EName.Enabled = True

        Else
            txt_SName.Enabled = False
            txt_EName.Enabled = False
        End If
    End Sub
#End Region

#Region " 수진자 조건 "

#Region " 수진자 중간 siksang = SK "
    ''' <summary>
    ''' code and seekname start empty and are read back after the late-bound SkSearch call; a blank
    ''' code after trimming means nothing was chosen and the grid is left alone.
    ''' </summary>
    Private Sub TXT_SK_ButtonCustomClick(sender As Object, e As EventArgs) Handles TXT_SK.ButtonCustomClick
        Dim code As String = ""
        Dim seekname As String = ""

        Dim ObjSeek = DllReflection("pelnodexSeek.dll", "clsSeek")

        Dim saup As String = Microsoft.VisualBasic.Left(com_Saup.Text, 2)

        Dim pgm As String = "Y"

        If Val(saup) > 0 Then
            ' An index WKSREC cannot serve throws here; the message is shown and the search is
            ' never opened.
            Try
                If WKSREC(Val(saup)).kSetup11 = "Y" Then pgm = "H"
            Catch ex As Exception
                Msg("사업자를 확인해주세요.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End Try
        End If

        ObjSeek.SkSearch(WSREC, myCon, pgm, code, seekname)

        If Trim(code) <> "" Then
            Dim sp As SheetView = SprSk.Sheets(0)
            If CheckCode(code, SprSk) = True Then Exit Sub

            ' GetLastNonEmptyRow gives -1 on an empty sheet, so the first code lands in row 0;
            ' later codes go one row below the last row that holds data.
            Dim nRow = sp.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            sp.RowCount += 1
            sp.Cells(nRow + 1, 0).Value = code
            sp.Cells(nRow + 1, 1).Value = seekname
            sp = Nothing
        End If

    End Sub


#End Region

#Region "상병"
    Private Sub cmdSeek_Click(sender As Object, e As EventArgs) Handles cmdSeek.Click
        Dim code As String = ""
        Dim seekymd As String = ""

        Dim ObjSeek = DllReflection("pelnodexSeek.dll", "clsSeek")

        Dim saup As String = Microsoft.VisualBasic.Left(com_Saup.Text, 2)

        Dim pgm As String = "Y"

        ' The date text loses its dashes (YYYY-MM-DD becomes YYYYMMDD) and is passed to jkKormyung
        ' together with the chosen code to fill the name column.
        seekymd = Replace(dt_ymd.Text, "-", "")

        If Val(saup) > 0 Then
            Try
                If WKSREC(Val(saup)).kSetup11 = "Y" Then pgm = "H"
            Catch ex As Exception
                Msg("사업자를 확인해주세요.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End Try
        End If
        ObjSeek.YsSearch(WSREC, myCon, "", "", code, pgm)

        If Trim(code) <> "" Then
            Dim sp As SheetView = SprCode.Sheets(0)
            If CheckCode(code, SprCode) = True Then Exit Sub

            Dim nRow = sp.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            sp.RowCount += 1
            sp.Cells(nRow + 1, 0).Value = code
            sp.Cells(nRow + 1, 1).Value = jkKormyung(code, seekymd)
            sp = Nothing
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Scans column 0 of every row on the first sheet. A match shows the message and returns True
    ''' at once. With no rows the loop never runs and the untyped result stays Nothing, which the
    ''' callers' "= True" test treats as no duplicate.
    ''' </summary>
    Private Function CheckCode(acode As String, Spread As FarPoint.Win.Spread.FpSpread)
        Dim i As Integer
        For i = 0 To Spread.Sheets(0).RowCount - 1
            If acode = Spread.Sheets(0).Cells(i, 0).Value Then
                Msg("같은 코드를 입력하셨습니다.", MessageBoxButtons.OK, 1, "")
                CheckCode = True : Exit For
            End If

            CheckCode = False
        Next

    End Function

    ''' <summary>
    ''' An empty CmbDm stops here with a message. Otherwise each click creates a new search form
    ''' tied to this form, replaces the frmdmSaerch reference, and runs Saerch before Show, so
    ''' results are loaded before the window appears.
    ''' </summary>
    Private Sub btn_DMSearch_Click(sender As Object, e As EventArgs) Handles btn_DMSearch.Click
        Dim DmGubun As String
        DmGubun = Val(Microsoft.VisualBasic.Left(CmbDm.Text, 2))

        If CmbDm.Text = "" Then
            Msg("코드 구분을 선택하세요!!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        frmdmSaerch = New frmDMSaerch(Me)
        frmdmSaerch.Saerch()
        frmdmSaerch.Show()

    End Sub


#End Region

#Region " 초재진 / 전자수가 "

    Private Sub btn_chart_Click(sender As Object, e As EventArgs) Handles CmdChart.Click
        Dim Gcode As String = ""

        Dim ObjSeek As Object
        ObjSeek = DllReflection("pelnodexSeek.dll", "clsSeek")

        ' Gcode comes back through the late-bound call; only its first 8 characters are kept as
        ' the chart code, and DMinfo is then called with that code and the "wj_suname" column.
        ObjSeek.InjukSearch(WSREC, myCon, "수진자명", Gcode, "")

        If Trim(Gcode) <> "" Then

            TxtCode.Text = Microsoft.VisualBasic.Left(Gcode, 8)
            DMinfo(TxtCode.Text, "wj_suname")

        End If

    End Sub
#End Region

#Region " 전자수가 - 요양기관 / 직업"

    ''' <summary>
    ''' Although it handles CmdJPost, this handler fills the home-address boxes; btn_jpost fills the
    ''' workplace ones with the same PTSearch call.
    ''' </summary>
    Private Sub btn_hpost_Click(sender As Object, e As EventArgs) Handles CmdJPost.Click
        Dim Gcode As String = ""
        Dim seekname As String = ""
        Dim GJuso As String = ""
        Dim GBunji As String = ""

        Dim ObjSeek As Object
        ObjSeek = DllReflection("pelnodexSeek.dll", "clsSeek")

        ObjSeek.PTSearch(WSREC, myCon, "코드", Gcode, "", "", seekname, GJuso, "", GBunji, "")


        ' These fields are assigned only when the search returns a code, so a cancelled search
        ' keeps the home address. The name and address parts are joined with no separator.
        If Trim(Gcode) <> "" Then
            TxtHomePost.Text = Gcode
            TxtHJuso.Text = seekname & GJuso
            TxtHbunji.Text = GBunji
            TxtHJuso.Enabled = True
        End If

    End Sub

    Private Sub btn_jpost_Click(sender As Object, e As EventArgs) Handles btn_jpost.Click
        Dim Gcode As String = ""
        Dim seekname As String = ""
        Dim GJuso As String = ""
        Dim GBunji As String = ""

        Dim ObjSeek As Object
        ObjSeek = DllReflection("pelnodexSeek.dll", "clsSeek")

        ObjSeek.PTSearch(WSREC, myCon, "코드", Gcode, "", "", seekname, GJuso, "", GBunji, "")

        ' As with the home address, a cancelled search keeps these fields.
        If Trim(Gcode) <> "" Then
            TxtJikPost.Text = Gcode
            TxtJJuso.Text = seekname & GJuso
            TxtJbunji.Text = GBunji
            TxtJJuso.Enabled = True
        End If

    End Sub
#End Region

#Region "이름"
    ''' <summary>
    ''' Both name boxes share this handler, and sender decides which one receives the result. Index
    ''' 0 searches by "수진자명", index 1 by "피보험자성명"; any other index does nothing. Mid(Gcode, 11)
    ''' drops the first 10 characters, so a result "ABCDEFGHIJKL" writes "KL".
    ''' </summary>
    Private Sub txt_SName_ButtonCustomClick(sender As Object, e As EventArgs) Handles txt_SName.ButtonCustomClick, txt_EName.ButtonCustomClick

        Dim Gcode As String = ""
        Dim ObjSeek As Object = DllReflection("pelnodexSeek.dll", "clsSeek")
        Select Case com_Namegubun.SelectedIndex

            Case 0 ' 수진자명
                ObjSeek.InjukSearch(WSREC, myCon, "수진자명", Gcode, "")

                If Trim(Gcode) <> "" Then
                    sender.Text = Mid(Gcode, 11)
                End If

            Case 1
                ObjSeek.InjukSearch(WSREC, myCon, "피보험자성명", Gcode, "")
                If Trim(Gcode) <> "" Then
                    sender.Text = Mid(Gcode, 11)
                End If

        End Select
        ObjSeek = Nothing

    End Sub
#End Region

End Class
#End Region
