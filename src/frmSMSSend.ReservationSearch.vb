' Looks up reservations by department code, reservation type and date range. It appends each
' patient with a usable mobile number to the first sheet of a spreadsheet list as an SMS
' recipient. YeyakSeek runs one SQL query, then walks the rows: it picks a phone number, checks
' privacy consent, puts the number in dashed form and skips entries SmsDuplicate finds in the
' list. Rows are reserved before the loop and trimmed to the last filled row afterwards, so
' repeated calls add results below earlier ones. The progress control is shown during the loop and
' hidden on each normal exit.
Imports System.Data.SqlClient
Imports DevComponents.Editors.IntegerInput
Imports FarPoint.Excel
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.CalcEngine
Imports System.Windows.Forms.ComboBox
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors.DateTimeAdv
Imports DevComponents.DateTimeAdv
Imports System.Security.Cryptography.X509Certificates


Imports pelnodexModComSpread.modComSPREAD
Imports pelnodexModCommon.modCommon
Imports System.Web.UI.WebControls
Imports Newtonsoft.Json

Partial Public Class frmSMSSend
    Inherits DevComponents.DotNetBar.OfficeForm

    Public Sub YeyakSeek(Jinchal As String, Symd As String, Eymd As String, sTime As String, eTime As String, Jogun As String, sprList As Object, probStat As Object)
        Dim tDr As DataRow
        Dim vSQL As String = ""
        Dim sChart As String
        Dim vTel As String
        Dim vEmail As String
        Dim mobile1 As String
        Dim mobile2 As String
        Dim mobile3 As String
        Dim vName As String
        Dim vYkGubun As String
        Dim vYkGubunName As String = ""
        Dim vYkymd As String
        Dim vYktime As String
        Dim jumin As String
        Dim enctype As String
        probStat.Value = 0
        probStat.Text = ""
        probStat.Visible = True
        Dim currentBatchRowCount As Integer = sprList.Sheets(0).RowCount '누적 행을 만들기 위해 우선 비교할 행번호를 기록함.

        vSQL = " SELECT DISTINCT yk_chart, yk_suname, yk_ykymd, yk_yktime, wj_email, wj_hptel, wj_tel, yk_sayugubun," & Decryptsql("wj_jumin", "wj_jumin") & ", wj_enctype "
        ' The tel column uses the guardian's number when that guardian is flagged for SMS,
        ' otherwise the patient's mobile number.
        vSQL += " ,yk_gubun, (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel "
        ' The left join keeps patients with no SMS guardian, and the WHERE clause ties the
        ' comma-joined yk rows to each patient's chart.
        vSQL += " FROM wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1' , yk  "
        vSQL += " WHERE wj_chart = yk_chart "
        ' Values 1 to 4 filter by reservation type, while 0 or any other value adds no type
        ' filter.
        Select Case Trim(Jogun)
            Case "1", "2", "3", "4"
                vSQL += " AND yk_gubun = '" & Jogun & "' "
            Case "0"
            Case Else
        End Select
        ' A code of 00 adds no department filter.
        If Trim(Jinchal) <> "00" Then
            vSQL += " AND yk_jinchal = '" & Replace(Jinchal, "'", "''") & "' "
        End If
        vSQL += " AND yk_ykymd >= '" & Replace(Symd, "'", "''") & "' "
        vSQL += " AND yk_ykymd <= '" & Replace(Eymd, "'", "''") & "' "
        vSQL += " AND yk_dc <> '1' "

        Dim DtTemp As DataTable = My_SELECT(myCon, vSQL, WSREC.DBDir)
        If DtTemp.Rows.Count = 0 Then
            Msg("위 조건에 만족하는 환자가 존재하지 않거나,!!" & vbCrLf & _
                      " 휴대폰 번호가 등록된 환자가 존재하지 않습니다.", MessageBoxButtons.OK, 1, "")
            probStat.visible = False
            DtTemp = Nothing
            Exit Sub
        End If

        ' Reserves one row per result below the existing rows, and the rows that skipped records
        ' leave empty are removed after the loop.
        sprList.Sheets(0).RowCount = DtTemp.Rows.Count + currentBatchRowCount
        Dim prevCount As Integer = 0  '진행상태바 진행률
        Dim rowCount As Integer = DtTemp.Rows.Count
        For Each tDr In DtTemp.Rows
            vTel = ""
            ' Cancellation is checked once per record, and trimming the row count keeps the rows
            ' already written while dropping the unused reserved rows.
            If _frmCrmMain.SearchCancel Then
                Msg("검색을 중단하였습니다.", MessageBoxButtons.OK, 1, "")
                sprList.Sheets(0).RowCount = sprList.Sheets(0).GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                probStat.visible = False
                Exit Sub
            End If
            sChart = Trim(tDr("yk_chart") & "")
            vEmail = Trim(tDr("wj_email") & "") '신규 이메일 SMS는 사용안함.
            ' An empty tel or a value of 0 falls back to the patient's mobile column.
            If Trim(tDr("tel") & "") <> "" And Trim(tDr("tel") & "") <> "0" Then
                vTel = Trim(tDr("tel") & "")
            Else
                vTel = Trim(tDr("wj_hptel") & "")
            End If
            ' The landline column is accepted only if, reduced to digits, it has at least ten
            ' digits with 1 as the second, e.g. 010-1234-5678 gives 01012345678.
            If vTel = "" Then
                If Trim(tDr("wj_tel") & "") <> "" Then
                    Dim vTel2 As String = Replace(tDr("wj_tel"), "-", "")
                    vTel2 = RemoveNonNumericChar(vTel2)
                    If Len(vTel2) >= 10 And Mid(vTel2, 2, 1) = "1" Then
                        vTel = vTel2
                    End If
                End If
            End If
            vName = Trim(tDr("yk_suname") & "")
            vYkGubun = Trim(tDr("yk_gubun") & "")
            vYkymd = Trim(tDr("yk_ykymd") & "")
            vYktime = Trim(tDr("yk_yktime") & "")

            jumin = DecryptValue(Trim(tDr("wj_jumin") & ""), Trim(tDr("wj_enctype") & ""))

            ' A record passes when written consent is set, setting 137 is not Y, or
            ' PersonInformationCheck accepts the decrypted resident number.
            If BaseListR.개인정보동의.서면수취 = True OrElse UCase(WSREC.Setup137) <> "Y" OrElse PersonInformationCheck(jumin) = True Then '하나도 체크안된값이면 체크대상이 아님.
                If Trim(vTel) <> "" Then
                    vTel = GetOnlyNumber(vTel)
                    ' Ten digits split 3-3-4, e.g. 0111234567 gives 011, 123, 4567, and other
                    ' lengths split 3-4-4, e.g. 01012345678 gives 010, 1234, 5678, with digits
                    ' past the eleventh dropped.
                    If Len(vTel) = 10 Then
                        mobile1 = Strings.Left(vTel, 3)
                        mobile2 = Mid(vTel, 4, 3)
                        mobile3 = Mid(vTel, 7, 4)
                    Else
                        mobile1 = Strings.Left(vTel, 3)
                        mobile2 = Mid(vTel, 4, 4)
                        mobile3 = Mid(vTel, 8, 4)
                    End If
                    ' Only the prefixes 010, 011 and 016 to 019 are kept, and the middle and last
                    ' parts must be non-empty and numeric.
                    If Not (Trim(mobile1) = "" Or IsNumeric(mobile1) = False Or (Not (Trim(mobile1) = "010" Or Trim(mobile1) = "011" Or Trim(mobile1) = "016" Or Trim(mobile1) = "017" Or Trim(mobile1) = "018" Or Trim(mobile1) = "019"))) And _
                       Not (Trim(mobile2) = "" Or IsNumeric(mobile2) = False) And _
                       Not (Trim(mobile3) = "" Or IsNumeric(mobile3) = False) Then
                        vTel = mobile1 & "-" & mobile2 & "-" & mobile3
                        ' currentBatchRowCount points at the next free row and advances only when
                        ' a row is written, so skipped records leave no gaps.
                        If SmsDuplicate(sprList, vName, vTel) = False Then
                            sprList.Sheets(0).Cells(currentBatchRowCount, 1).value = sChart
                            sprList.Sheets(0).Cells(currentBatchRowCount, 2).value = vName
                            sprList.Sheets(0).Cells(currentBatchRowCount, 3).value = vTel
                            ' The date and time columns are found by header name, so columns with
                            ' those names must exist in the sheet.
                            sprList.Sheets(0).Cells(currentBatchRowCount, sprList.Sheets(0).columns("예약날짜").index).value = vYkymd
                            sprList.Sheets(0).Cells(currentBatchRowCount, sprList.Sheets(0).columns("예약시간").index).value = vYktime
                            If Jogun = "0" Then
                                Select Case vYkGubun
                                    Case "1" : vYkGubunName = "진료"
                                    Case "2" : vYkGubunName = "수술"
                                    Case "3" : vYkGubunName = "내시경/초음파"
                                    Case "4" : vYkGubunName = "예방접종"
                                End Select
                            End If

                            currentBatchRowCount += 1
                        End If
                    End If
                End If
            End If
            prevCount += 1
            ' Progress is cut to a whole percent, e.g. the 3rd of 8 records gives 37.
            probStat.Value = Int(prevCount / rowCount * 100)
            probStat.text = probStat.Value & "%"
        Next
        ' Removes the reserved rows that stayed empty because their records were skipped.
        sprList.Sheets(0).RowCount = sprList.Sheets(0).GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        probStat.visible = False
        DtTemp = Nothing
    End Sub
End Class
