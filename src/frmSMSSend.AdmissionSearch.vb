' Builds lists of SMS recipients by querying patient records for one it_saup value (and optionally
' one it_jinchal value) over a date range and appending each usable mobile number to the first
' sheet of a spreadsheet control. JaewonSeek selects by ich period rows that overlap the range,
' while TewonSeek selects by it_teymd falling inside it. Both routines then run the same loop. It
' picks a phone number, checks a consent condition, normalises the number to a dashed mobile
' format, skips entries that SmsDuplicate reports, and reports progress through a late-bound
' status control. The loop stops early when _frmCrmMain.SearchCancel becomes true.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports Newtonsoft.Json
Imports System.Data.SqlClient
Imports CefSharp.WinForms
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Partial Public Class frmSMSSend
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Appends recipients whose ich period rows (matched on chart and it_ibymd) touch the
    ''' Symd..Eymd range; sprList and probStat are late-bound, so they only need
    ''' RowCount/Sheets/Cells and Value/Text/Visible members respectively.
    ''' </summary>
    Sub JaewonSeek(ByVal Saup As String, ByVal Jinchal As String, ByVal Symd As String, ByVal Eymd As String, ByVal sprList As Object, ByVal probStat As Object)
        probStat.Value = 0
        probStat.Text = ""
        probStat.Visible = True
        Dim dt As DataTable
        Dim Sql As String
        Dim NewRow As Integer
        ' New rows start below whatever the sheet already holds, so repeated searches accumulate
        ' instead of replacing earlier results.
        NewRow = sprList.Sheets(0).RowCount
        ' Appending "" turns Nothing into an empty string before escaping, because each value is
        ' spliced into the SQL as a quoted literal.
        Saup = MySqlHelper.EscapeString(Saup & "")
        Jinchal = MySqlHelper.EscapeString(Jinchal & "")
        Symd = MySqlHelper.EscapeString(Symd & "")
        Eymd = MySqlHelper.EscapeString(Eymd & "")
        ' The computed tel column prefers bo_tel when a bohojalist row for the same chart has
        ' bo_sms = '1', otherwise it falls back to wj_hptel; rows with wj_etc5 = '1' are excluded.
        Sql = " SELECT DISTINCT it_chart AS chart, wj_suname, wj_email, wj_hptel, wj_tel, " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_enctype, "
        Sql = Sql & " (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel "
        Sql = Sql & " FROM " & WSREC.DBDir & ".it, " & WSREC.DBDir & ".wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1', " & WSREC.DBDir & ".ich"
        Sql = Sql & " WHERE it_chart = wj_chart AND wj_etc5 <> '1' "
        Sql = Sql & " AND it_chart= ch_chart "
        Sql = Sql & " AND it_ibymd= ch_ibymd "
        Sql = Sql & " AND it_saup = '" & Saup & "' "
        ' A Jinchal of "00" drops the it_jinchal condition so every value for the Saup is
        ' included.
        If Trim(Jinchal) <> "00" Then
            Sql = Sql & " AND it_jinchal = '" & Jinchal & "' "
        End If
        ' ch_gubun '0' only needs to start by Eymd, while '1' and '2' must overlap the range; e.g.
        ' with Symd 20240101 and Eymd 20240131, a period from 20231220 to 20240105 qualifies
        ' because it starts before the end and ends after the start.
        Sql = Sql & " AND ( ( ch_gubun = '0' AND ch_startymd <= '" & Eymd & "' ) "
        Sql = Sql & " OR ( ch_gubun = '1' AND ch_startymd <= '" & Eymd & "' AND ch_endymd >= '" & Symd & "' )"
        Sql = Sql & " OR ( ch_gubun = '2' AND ch_startymd <= '" & Eymd & "' AND ch_endymd >= '" & Symd & "' )) "
        Sql = Sql & " ORDER BY chart ASC "
        dt = My_SELECT(myCon, Sql, WSREC.DBDir)

        ' No matching rows means a message is shown, the progress control is hidden and nothing is
        ' written to the sheet.
        If dt.Rows.Count = 0 Then
            Msg(" 위 조건에 만족하는 환자가 존재하지 않거나,!!" & vbCrLf & " 휴대폰 번호가 등록된 환자가 존재하지 않습니다.", MessageBoxButtons.OK, 1, "")
            probStat.visible = False
            dt = Nothing
            Exit Sub
        End If

        Dim ItemChartno As String
        Dim ItemProname As String
        Dim ItemEmail As String
        Dim ItemPhone As String
        Dim ItemPhoneArea As String
        Dim ItemPhoneFr As String
        Dim ItemPhoneTo As String
        Dim ItemJumin As String
        If dt.Rows.Count <> 0 Then
            With sprList.Sheets(0)
                Dim DataNum As Integer = dt.Rows.Count
                ' The sheet is pre-sized for every returned row; rows left unused by skipped
                ' records are trimmed after the loop.
                .RowCount = dt.Rows.Count + NewRow
                Dim ProgressBar As Integer
                For Each pitem As DataRow In dt.Rows
                    ' DoEvents keeps the UI responsive and gives the cancel button a chance to set
                    ' SearchCancel between records.
                    Application.DoEvents()
                    ItemPhone = ""
                    If _frmCrmMain.SearchCancel Then
                        Msg("검색을 중단하였습니다.", MessageBoxButtons.OK, 1, "")
                        ' On cancel, the pre-sized blank rows are cut back to just past the last
                        ' row holding data.
                        .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                        probStat.visible = False
                        Exit Sub
                    End If
                    ProgressBar = ProgressBar + 1
                    ItemChartno = Trim(pitem("Chart") & "")
                    ItemEmail = Trim(pitem("wj_email") & "")
                    ' tel is used unless it is blank or "0", in which case wj_hptel is tried.
                    If Trim(pitem("tel") & "") <> "" And Trim(pitem("tel") & "") <> "0" Then
                        ItemPhone = Trim(pitem("tel") & "")
                    Else
                        ItemPhone = Trim(pitem("wj_hptel") & "")
                    End If
                    If ItemPhone = "" Then
                        If Trim(pitem("wj_tel") & "") <> "" Then
                            ' wj_tel is accepted only when it looks like a mobile number after
                            ' removing dashes and other non-digits; e.g. "010-1234-5678" becomes
                            ' "01012345678", which passes, while "02-123-4567" fails because its
                            ' second digit is not "1".
                            Dim ltel As String = Replace(pitem("wj_tel"), "-", "")
                            ltel = RemoveNonNumericChar(ltel)

                            If Len(ltel) >= 10 And Mid(ltel, 2, 1) = "1" Then ItemPhone = ltel
                        End If
                    End If
                    ItemProname = Trim(pitem("wj_suname") & "")
                    ItemJumin = DecryptValue(Trim(pitem("wj_jumin") & ""), Trim(pitem("wj_enctype") & ""))
                    ' A record is kept if the written-consent flag is set, or Setup137 is not "Y"
                    ' (case-insensitive), or PersonInformationCheck accepts the decrypted value;
                    ' OrElse means the check only runs when the first two tests fail.
                    If BaseListR.개인정보동의.서면수취 OrElse UCase(WSREC.Setup137) <> "Y" OrElse PersonInformationCheck(ItemJumin) Then
                        If Trim(ItemPhone) <> "" Then
                            ItemPhone = GetOnlyNumber(ItemPhone)
                            ' Ten digits split 3-3-4 ("0111234567" gives 011-123-4567); any other
                            ' length splits 3-4-4 ("01012345678" gives 010-1234-5678).
                            If Len(ItemPhone) = 10 Then
                                ItemPhoneArea = Strings.Left(ItemPhone, 3)
                                ItemPhoneFr = Mid(ItemPhone, 4, 3)
                                ItemPhoneTo = Mid(ItemPhone, 7, 4)
                            Else
                                ItemPhoneArea = Strings.Left(ItemPhone, 3)
                                ItemPhoneFr = Mid(ItemPhone, 4, 4)
                                ItemPhoneTo = Mid(ItemPhone, 8, 4)
                            End If
                            ' The empty Then branch drops numbers whose prefix is not 010, 011,
                            ' 016, 017, 018 or 019 or whose middle or last part is blank or
                            ' non-numeric.
                            If (Trim(ItemPhoneArea) = "" Or Not IsNumeric(ItemPhoneArea) Or Not (Trim(ItemPhoneArea) = "010" Or Trim(ItemPhoneArea) = "011" Or Trim(ItemPhoneArea) = "016" Or Trim(ItemPhoneArea) = "017" Or Trim(ItemPhoneArea) = "018" Or Trim(ItemPhoneArea) = "019")) Or (Trim(ItemPhoneFr) = "" Or Not IsNumeric(ItemPhoneFr)) Or (Trim(ItemPhoneTo) = "" Or Not IsNumeric(ItemPhoneTo)) Then
                            Else
                                ItemPhone = ItemPhoneArea & "-" & ItemPhoneFr & "-" & ItemPhoneTo
                                ' NewRow only advances when a row is written, so rejected or
                                ' duplicate records leave no gaps.
                                If Not SmsDuplicate(sprList, ItemProname, ItemPhone) Then
                                    .cells(NewRow, 1).value = ItemChartno & ""
                                    .cells(NewRow, 2).value = ItemProname & ""
                                    .cells(NewRow, 3).value = ItemPhone & ""
                                    NewRow = NewRow + 1
                                End If
                            End If
                        End If
                    End If

                    ' Progress is the truncated percentage of records processed; e.g. 3 of 8 gives
                    ' Int(37.5) = 37, shown as "37%".
                    probStat.Value = Int(ProgressBar / DataNum * 100)
                    probStat.text = probStat.value & "%"
                Next
                .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            End With
        End If

        probStat.visible = False
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Appends recipients whose it_teymd lies within Symd..Eymd, using the same phone selection,
    ''' consent check, validation and duplicate filtering as JaewonSeek.
    ''' </summary>
    Sub TewonSeek(ByVal Saup As String, ByVal Jinchal As String, ByVal Symd As String, ByVal Eymd As String, ByVal sprList As Object, ByVal probStat As Object)
        probStat.Value = 0
        probStat.Text = ""
        probStat.Visible = True
        Dim dt As DataTable
        Dim Sql As String
        Dim NewRow As Integer
        NewRow = sprList.sheets(0).RowCount
        Saup = MySqlHelper.EscapeString(Saup & "")
        Jinchal = MySqlHelper.EscapeString(Jinchal & "")
        Symd = MySqlHelper.EscapeString(Symd & "")
        Eymd = MySqlHelper.EscapeString(Eymd & "")
        Sql = " SELECT DISTINCT it_chart AS chart, wj_suname, wj_email, wj_hptel, wj_tel, " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_enctype, "
        Sql = Sql & " (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel "
        Sql = Sql & " FROM it, " & WSREC.DBDir & ".wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1'  "
        Sql = Sql & " WHERE it_chart = wj_chart AND wj_etc5 <> '1'"
        Sql = Sql & " AND it_saup = '" & Saup & "' "
        If Trim(Jinchal) <> "00" Then
            Sql = Sql & " AND it_jinchal = '" & Jinchal & "' "
        End If
        ' Both bounds are inclusive, so records dated exactly Symd or Eymd are included.
        Sql = Sql & " AND it_teymd >= '" & Symd & "' "
        Sql = Sql & " AND it_teymd <= '" & Eymd & "' "
        Sql = Sql & " ORDER BY chart ASC "
        dt = My_SELECT(myCon, Sql, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            Msg(" 위 조건에 만족하는 환자가 존재하지 않거나,!!" & vbCrLf & " 휴대폰 번호가 등록된 환자가 존재하지 않습니다.", MessageBoxButtons.OK, 1, "")
            probStat.visible = False
            dt = Nothing
            Exit Sub
        End If

        Dim ItemChartno As String
        Dim ItemProname As String
        Dim ItemEmail As String
        Dim ItemPhone As String
        Dim ItemPhoneArea As String
        Dim ItemPhoneFr As String
        Dim ItemPhoneTo As String
        Dim ItemJumin As String

        ' ObjSpr holds the first sheet through late binding and plays the role of the With block
        ' in JaewonSeek.
        Dim ObjSpr As Object = sprList.sheets(0)
        Dim DataNum As Integer = dt.Rows.Count

        If dt.Rows.Count <> 0 Then
            ObjSpr.RowCount = dt.Rows.Count + NewRow
            Dim ProgressBar As Integer
            For Each pitem As DataRow In dt.Rows
                Application.DoEvents()
                ItemPhone = ""
                If _frmCrmMain.SearchCancel Then
                    Msg("검색을 중단하였습니다.", MessageBoxButtons.OK, 1, "")
                    ObjSpr.RowCount = ObjSpr.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                    probStat.visible = False
                    Exit Sub
                End If
                ProgressBar = ProgressBar + 1
                ItemChartno = Trim(pitem("Chart") & "")
                ItemEmail = Trim(pitem("wj_email") & "")
                If Trim(pitem("tel") & "") <> "" And Trim(pitem("tel") & "") <> "0" Then
                    ItemPhone = Trim(pitem("tel") & "")
                Else
                    ItemPhone = Trim(pitem("wj_hptel") & "")
                End If
                If ItemPhone = "" Then
                    If Trim(pitem("wj_tel") & "") <> "" Then
                        Dim ltel As String = Replace(pitem("wj_tel"), "-", "")
                        ltel = RemoveNonNumericChar(ltel)

                        If Len(ltel) >= 10 And Mid(ltel, 2, 1) = "1" Then ItemPhone = ltel
                    End If
                End If
                ItemProname = Trim(pitem("wj_suname") & "")
                ItemJumin = DecryptValue(Trim(pitem("wj_jumin") & ""), Trim(pitem("wj_enctype") & ""))
                ' This is the same consent gate as in JaewonSeek, so a change to either condition
                ' belongs in both routines.
                If BaseListR.개인정보동의.서면수취 OrElse UCase(WSREC.Setup137) <> "Y" OrElse PersonInformationCheck(ItemJumin) Then
                    If Trim(ItemPhone) <> "" Then
                        ItemPhone = GetOnlyNumber(ItemPhone)
                        If Len(ItemPhone) = 10 Then
                            ItemPhoneArea = Strings.Left(ItemPhone, 3)
                            ItemPhoneFr = Mid(ItemPhone, 4, 3)
                            ItemPhoneTo = Mid(ItemPhone, 7, 4)
                        Else
                            ItemPhoneArea = Strings.Left(ItemPhone, 3)
                            ItemPhoneFr = Mid(ItemPhone, 4, 4)
                            ItemPhoneTo = Mid(ItemPhone, 8, 4)
                        End If
                        ' Rejected numbers fall into the empty Then branch and are skipped without
                        ' a message.
                        If (Trim(ItemPhoneArea) = "" Or Not IsNumeric(ItemPhoneArea) Or Not (Trim(ItemPhoneArea) = "010" Or Trim(ItemPhoneArea) = "011" Or Trim(ItemPhoneArea) = "016" Or Trim(ItemPhoneArea) = "017" Or Trim(ItemPhoneArea) = "018" Or Trim(ItemPhoneArea) = "019")) Or (Trim(ItemPhoneFr) = "" Or Not IsNumeric(ItemPhoneFr)) Or (Trim(ItemPhoneTo) = "" Or Not IsNumeric(ItemPhoneTo)) Then
                        Else
                            ItemPhone = ItemPhoneArea & "-" & ItemPhoneFr & "-" & ItemPhoneTo
                            If Not SmsDuplicate(sprList, ItemProname, ItemPhone) Then
                                ObjSpr.cells(NewRow, 1).value = ItemChartno & ""
                                ObjSpr.cells(NewRow, 2).value = ItemProname & ""
                                ObjSpr.cells(NewRow, 3).value = ItemPhone & ""
                                NewRow = NewRow + 1
                            End If
                        End If
                    End If
                End If

                probStat.value = Int(ProgressBar / DataNum * 100)
                probStat.text = probStat.value & "%"
            Next
            ' Rows pre-allocated for records that were skipped are removed by sizing the sheet to
            ' the last row holding data plus one.
            ObjSpr.RowCount = ObjSpr.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        End If
        ObjSpr = Nothing

        probStat.visible = False
        dt = Nothing
    End Sub

End Class
