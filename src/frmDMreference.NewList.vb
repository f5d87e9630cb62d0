' Checks the search filters on this form, rebuilds a work table named dmlist, fills it through one
' of two routines chosen by the selected tab, and then shows the result. P_New reads the filter
' controls and turns dates into yyyyMMdd strings and chart numbers into zero-padded strings, so
' each range can be checked as plain text. It stops at the first bad value, showing a message and
' moving focus to that control. TmpTableCreate runs right before InjukDmSend or JinryoDmSend,
' because it drops and recreates dmlist every time. The three button helpers set which toolbar
' buttons on the main window are enabled.
Option Strict Off
Option Explicit On
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

Imports FarPoint.Win.Spread
Imports System.Data.OleDb
Imports FarPoint.Win

Imports System.Math
Imports GrapeCity.Spreadsheet

Imports Excel = GrapeCity.Spreadsheet.Excel
Imports GrapeCity.Spreadsheet.Data
Imports GrapeCity.Spreadsheet.Shapes
Imports System.Runtime.InteropServices.ComTypes

Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Partial Public Class frmDMreference
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Checks run top to bottom and every failure exits early, so nothing is dropped or sent until
    ''' all checks for the active tab pass.
    ''' </summary>
    Public Sub P_New()
        Dim vsPano, sJobGu, swuin, stuin, sYuhyung, eYuhyung, ChartGubun As String
        Dim LYmdGubun, Namegubun, sLName, eLName, stxLocal, etxLocal, sJinStart, sJinEnd, ojGubun, HoGubun As String

        Dim sLYmd, eLYmd As String
        Dim sBirthday, eBirthday, sWawon, ewawon As String
        Dim sInGubun As String = ""
        Dim sIn, eIn As Integer

        Dim arrHoGubun() As String

        Dim strgun As String, arrSkGubun() As String

        Dim fujbgubn As Boolean
        Dim steXymd, eteXymd As String


        ' Val reads only the leading two characters and gives 0 for text that does not start with
        ' a digit, so such a selection is rejected. A leading "03" gives 3, stored here as the
        ' text "3".
        vsPano = Val(Microsoft.VisualBasic.Left(com_Saup.Text, 2))
        If vsPano = 0 Then
            MsgBox("사업자 입력이 잘못되었습니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
            com_Saup.Focus()
            Exit Sub
        End If

        ' With neither option checked the job code falls back to "0".
        If optWeibgu1.Checked = True Then
            sJobGu = "1"
        ElseIf optWeibgu2.Checked = True Then
            sJobGu = "2"
        Else
            sJobGu = "0"
        End If

        ChartGubun = Format(dt_ymd.Value, "yyyyMMdd")
        HoGubun = Trim(cmbHoching.Text & "")




        If chk_chart.Checked Then
            If IsNumeric(txtSchart.Text) = False Then
                MsgBox("시작차트번호 입력이 잘못되었습니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                txtSchart.Focus()
                Exit Sub
            End If
            If IsNumeric(txtEchart.Text) = False Then
                MsgBox("종료차트번호 입력이 잘못되었습니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                txtEchart.Focus()
                Exit Sub
            End If
            ' Padding to eight digits makes the text comparison below follow numeric order.
            ' Unpadded, "95" would sort after "1200" as text, but "00000095" sorts before
            ' "00001200".
            swuin = Format(CInt(txtSchart.Text), "00000000")
            stuin = Format(CInt(txtEchart.Text), "00000000")

            If Trim(swuin) > Trim(stuin) Then
                MsgBox("시작차트번호가 종료차트번호보다 큽니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                txtEchart.Focus()
                Exit Sub
            End If
        Else
            ' An unchecked chart filter becomes the widest eight-digit range.
            swuin = "00000000"
            stuin = "99999999"
        End If

        ' Only the first two characters of each type combo count, and they must be numeric.
        sYuhyung = Microsoft.VisualBasic.Left(CmbsYuhyung.Text, 2)
        If Not IsNumeric(sYuhyung) Then
            MsgBox("시작유형이 잘못 입력되었습니다.!!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
            CmbsYuhyung.Focus()
            Exit Sub
        End If
        eYuhyung = Microsoft.VisualBasic.Left(CmbEYuhyung.Text, 2)
        If Not IsNumeric(eYuhyung) Then
            MsgBox("종료유형이 잘못 입력되었습니다.!!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
            CmbEYuhyung.Focus()
            Exit Sub
        End If


        ' The type range is used only when the start lies between "04" and "09". In that case the
        ' end must also lie in that span and must not be below the start, so start "05" with end
        ' "03" is rejected. Any other start, such as "02", sets both ends to "00" whatever the end
        ' combo holds.
        If Trim(sYuhyung) >= "04" And Trim(sYuhyung) <= "09" Then

            If Not (Trim(eYuhyung) >= "04" And Trim(eYuhyung) <= "09") Then
                MsgBox("종료유형이 잘못 입력되었습니다.!!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                CmbEYuhyung.Focus()
                Exit Sub
            End If
            If Trim(sYuhyung) > Trim(eYuhyung) Then
                MsgBox("종료유형이 잘못 입력되었습니다.!!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                CmbEYuhyung.Focus()
                Exit Sub
            End If
        Else

            sYuhyung = "00"
            eYuhyung = "00"

        End If


        ' This flag reaches only InjukDmSend; the other tab's routine does not receive it.
        fujbgubn = Chk_Dup.Checked

        If tabDM.SelectedTabIndex = 0 Then

            ' The name range is taken from the text boxes when the combo's first character is "1"
            ' or "2", and is blank otherwise. LYmdGubun carries this combo choice, while Namegubun
            ' below carries the chk_LYmd flag; both go to InjukDmSend in that order.
            LYmdGubun = Trim(Mid(com_Namegubun.Text, 1, 1))
            If LYmdGubun = "1" Then
                sLName = txt_SName.Text
                eLName = txt_EName.Text
            ElseIf LYmdGubun = "2" Then
                sLName = txt_SName.Text
                eLName = txt_EName.Text
            Else
                sLName = ""
                eLName = ""
            End If

            If chk_LYmd.Checked Then
                Namegubun = "1"
            Else
                Namegubun = "0"
            End If
            If Trim(Namegubun) = "1" Then
                sLYmd = Format(dt_sLYmd.Value, "yyyyMMdd")
                eLYmd = Format(dt_eLYmd.Value, "yyyyMMdd")
                ' Formatting the eight-digit number with "0000-00-00" turns yyyyMMdd into
                ' yyyy-MM-dd, which IsDate can test.
                If IsDate(Format(Val(sLYmd), "0000-00-00")) = False Then
                    MsgBox("시작일자 입력이 잘 못입력되었습니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                    dt_sLYmd.Focus()
                    Exit Sub
                End If
                If IsDate(Format(Val(eLYmd), "0000-00-00")) = False Then
                    MsgBox("종료일자 입력이 잘 못입력되었습니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                    dt_eLYmd.Focus()
                    Exit Sub
                End If
                ' Both strings have the same fixed yyyyMMdd width, so text order matches date
                ' order.
                If Trim(sLYmd) > Trim(eLYmd) Then
                    MsgBox("시작일자가 종료일자보다 큽니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                    dt_sLYmd.Focus()
                    Exit Sub
                End If

            Else
                sLYmd = ""
                eLYmd = ""
            End If


            ' The birthday range follows the same pattern. When unchecked, it sends empty strings
            ' and a "0" flag.
            If chkBirth.Checked Then
                sBirthday = Format(dt_sBirthday.Value, "yyyyMMdd")
                eBirthday = Format(dt_eBirthday.Value, "yyyyMMdd")
                If IsDate(Format(Val(sBirthday), "0000-00-00")) = False Then
                    MsgBox("시작일자 입력이 잘 못입력되었습니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                    dt_sBirthday.Focus()
                    Exit Sub
                End If
                If IsDate(Format(Val(eBirthday), "0000-00-00")) = False Then
                    MsgBox("종료일자 입력이 잘 못입력되었습니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                    dt_eBirthday.Focus()
                    Exit Sub
                End If
                If Trim(sBirthday) > Trim(eBirthday) Then
                    MsgBox("시작일자가 종료일자보다 큽니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                    dt_eBirthday.Focus()
                    Exit Sub
                End If
            Else
                sBirthday = ""
                eBirthday = ""
            End If
            ' The third date range is checked the same way, and its checkbox state is passed
            ' directly as a Boolean.
            If chk_TeYmd.Checked = True Then
                steXymd = Format(dt_steYmd.Value, "yyyyMMdd")
                eteXymd = Format(dt_eteYmd.Value, "yyyyMMdd")

                If IsDate(Format(Val(steXymd), "0000-00-00")) = False Then
                    MsgBox("시작일자 입력이 잘 못입력되었습니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                    dt_steYmd.Focus()
                    Exit Sub
                End If
                If IsDate(Format(Val(eteXymd), "0000-00-00")) = False Then
                    MsgBox("종료일자 입력이 잘 못입력되었습니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                    dt_eteYmd.Focus()
                    Exit Sub
                End If
                If Trim(steXymd) > Trim(eteXymd) Then
                    MsgBox("시작일자가 종료일자보다 큽니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                    dt_eteYmd.Focus()
                    Exit Sub
                End If
            Else
                steXymd = ""
                eteXymd = ""
            End If

            ' Dashes are removed before the check, so both ends must still hold text once dashes
            ' are gone. The two values are then compared as text.
            If chk_Local.Checked Then
                sWawon = Replace(txt_sLocal.Text, "-", "")
                If Trim(sWawon) = "" Then
                    MsgBox("시작 우편번호가 없습니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                    txt_sLocal.Focus()
                    Exit Sub
                End If
                ewawon = Replace(txt_eLocal.Text, "-", "")
                If Trim(ewawon) = "" Then
                    MsgBox("종료 우편번호가 없습니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                    txt_eLocal.Focus()
                    Exit Sub
                End If
                If Trim(sWawon) > Trim(ewawon) Then
                    MsgBox("시작우편번호가 종료우편번호 큽니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                    txt_eLocal.Focus()
                    Exit Sub
                End If
            Else
                sWawon = ""
                ewawon = ""
            End If

            ' dmlist has to exist and be empty before the send routine runs.
            Call TmpTableCreate()
            ' sInGubun is still its initial empty string on this path. IIf evaluates both
            ' branches, but both are constants here.
            Call InjukDmSend(swuin, stuin, sYuhyung, eYuhyung, HoGubun, LYmdGubun, sLName, eLName, Namegubun, sLYmd, eLYmd, IIf(chkBirth.Checked = True, "1", "0"), sBirthday, eBirthday, sInGubun, sWawon, ewawon, fujbgubn, chk_TeYmd.Checked, steXymd, eteXymd)

            ' This tab has no visit-count filter, so the display gets an empty flag and a 0 to 0
            ' range.
            Call DataDisplay("", 0, 0)
        Else
            ' On this tab the date range is always required; no checkbox can switch it off.
            sJinStart = Format(dt_sJinYmd.Value, "yyyyMMdd")
            sJinEnd = Format(dt_eJinYmd.Value, "yyyyMMdd")
            If IsDate(Format(Val(sJinStart), "0000-00-00")) = False Then
                MsgBox("시작일자 입력이 잘 못입력되었습니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                dt_sJinYmd.Focus()
                Exit Sub
            End If
            If IsDate(Format(Val(sJinEnd), "0000-00-00")) = False Then
                MsgBox("종료일자 입력이 잘 못입력되었습니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                dt_eJinYmd.Focus()
                Exit Sub
            End If
            If Trim(sJinStart) > Trim(sJinEnd) Then
                MsgBox("시작일자가 종료일자보다 큽니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                dt_sJinYmd.Focus()
                Exit Sub
            End If

            If chk_In.Checked Then
                sInGubun = "1"
            Else
                sInGubun = "0"
            End If

            ' When the visit filter is checked, both counts must be numeric and the minimum must
            ' not exceed the maximum. CInt rounds fractional input, so "3.6" becomes 4.
            If Trim(sInGubun) = "1" Then
                If IsNumeric(txt_sIn.Text) = False Then
                    MsgBox("최소 방문횟수 입력이 잘 못 되었습니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                    txt_sIn.Focus()
                    Exit Sub
                Else
                    sIn = CInt(txt_sIn.Text)

                End If
                If IsNumeric(txt_eIn.Text) = False Then
                    MsgBox("최대 방문횟수 입력이 잘 못 되었습니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                    txt_eIn.Focus()
                    Exit Sub
                Else
                    eIn = CInt(txt_eIn.Text)

                End If
                If sIn > eIn Then
                    MsgBox("최소방문횟수가 최대방문횟수 보다 큽니다.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "샘 플 상 사")
                    txt_eIn.Focus()
                    Exit Sub
                End If
            Else

                ' An unchecked filter sends the flag "0" with a 0 to 0 range.
                sIn = 0
                eIn = 0
            End If

            ' The array is sized to the grid's row count, so each entry keeps its row index. Blank
            ' rows leave Nothing at their position, and an empty grid gives an empty array.
            arrHoGubun = Nothing
            ReDim Preserve arrHoGubun(SprSk.Sheets(0).RowCount - 1)

            With SprSk.Sheets(0)
                For k As Integer = 0 To .RowCount - 1
                    If Trim(.Cells(k, 0).Value) <> "" Then

                        strgun = Trim(.Cells(k, 0).Value)
                        ' Periods are stripped from each grid value, so "1.2" is sent as "12".
                        strgun = Replace(strgun, ".", "")
                        arrHoGubun(k) = strgun
                    End If
                Next
            End With
            ' Val of the combo's first two characters gives "2" for a leading "02". That value
            ' shows CmbHcode and hides txt_code; any other value is forced to "1".
            ojGubun = Val(Microsoft.VisualBasic.Left(com_ysgubun.Text, 2))
            If Trim(ojGubun) = "2" Then

                CmbHcode.Visible = True
                txt_code.Visible = False
            Else
                ojGubun = "1"
            End If

            arrSkGubun = Nothing
            ' This second grid is gathered the same way, but its values are only trimmed, with no
            ' period removal.
            ReDim Preserve arrSkGubun(SprCode.Sheets(0).RowCount - 1)

            With SprCode.Sheets(0)
                For k As Integer = 0 To .RowCount - 1
                    If Trim(.Cells(k, 0).Value) <> "" Then

                        arrSkGubun(k) = Trim(.Cells(k, 0).Value)
                    End If
                Next
            End With

            Call TmpTableCreate()
            ' The sender code and job code go only to this routine. The visit range also goes to
            ' DataDisplay.
            Call JinryoDmSend(vsPano, sJobGu, swuin, stuin, sYuhyung, eYuhyung, HoGubun, sJinStart, sJinEnd, sInGubun, sIn, eIn, arrHoGubun, ojGubun, arrSkGubun)
            Call DataDisplay(sInGubun, sIn, eIn)

        End If


    End Sub

    ''' <summary>
    ''' Dropping first makes every search start from an empty table, whatever an earlier run left
    ''' behind. The primary key on dl_chart allows one row per chart, and the table uses MariaDB's
    ''' Aria engine with transactions turned off.
    ''' </summary>
    Private Sub TmpTableCreate()

        Dim strSQL As String = " DROP TABLE IF EXISTS dmlist "
        Call My_EXECUTE(myCon, strSQL, "test")

        strSQL = " CREATE TABLE dmlist ( "
        strSQL += " dl_chart VARCHAR(8) NOT NULL, "
        strSQL += " dl_suname VARCHAR(12), "
        strSQL += " dl_jumin VARCHAR(48), "
        strSQL += " dl_tel VARCHAR(16), "
        strSQL += " dl_lymd VARCHAR(8), "
        strSQL += " dl_post VARCHAR(6), "
        strSQL += " dl_juso VARCHAR(60), "
        strSQL += " dl_bunji VARCHAR(60), "
        strSQL += " dl_email VARCHAR(30), "
        strSQL += " dl_hptel VARCHAR(16), "
        strSQL += " dl_sex CHAR(1), "
        strSQL += " dl_hoching VARCHAR(30), "
        strSQL += " dl_haesu INTEGER DEFAULT 0, "
        strSQL += " PRIMARY KEY( dl_chart )) "
        strSQL += " ENGINE=Aria, Row_Format=Page, Transactional=0 "
        Call My_EXECUTE(myCon, strSQL, "test")

    End Sub

    ''' <summary>
    ''' While work is running, Cancel is the only main-window button left enabled.
    ''' </summary>
    Private Sub btn_stop()

        _frmCrmMain.btnSearch.Enabled = False

        _frmCrmMain.btnNew.Enabled = False

        _frmCrmMain.btnSave.Enabled = False
        _frmCrmMain.btnPrint.Enabled = False
        _frmCrmMain.btnCancel.Enabled = True
        _frmCrmMain.btnExcel.Enabled = False

    End Sub
    ''' <summary>
    ''' This restores the normal state: Search, New, Save and Cancel are on, while Print and Excel
    ''' stay off.
    ''' </summary>
    Public Sub btn_on()

        _frmCrmMain.btnSearch.Enabled = True

        _frmCrmMain.btnNew.Enabled = True

        _frmCrmMain.btnSave.Enabled = True
        _frmCrmMain.btnCancel.Enabled = True

        _frmCrmMain.btnPrint.Enabled = False

        _frmCrmMain.btnExcel.Enabled = False

    End Sub

    ''' <summary>
    ''' Only Save and Cancel are enabled, so the user can finish or abandon the current edit but
    ''' cannot start a new search.
    ''' </summary>
    Private Sub btnSayongja()

        _frmCrmMain.btnSearch.Enabled = False

        _frmCrmMain.btnNew.Enabled = False

        _frmCrmMain.btnSave.Enabled = True
        _frmCrmMain.btnPrint.Enabled = False
        _frmCrmMain.btnCancel.Enabled = True
        _frmCrmMain.btnExcel.Enabled = False

    End Sub


End Class
