' Builds an SMS recipient list from patients who have an irinfo entry dated today, and separately
' checks whether a patient's next dose falls inside a date range. YebangSeek queries patient rows
' joined with today's irinfo rows and normalizes each phone number to a dashed mobile format. It
' then appends rows not already on the spread's first sheet, updating a progress control as it
' goes. YebangFind derives a birth date from the leading digits of Jumin, reads the next dose's
' start and end offsets from table ye, and tests them against Symd and Eymd. Both methods query
' through myCon and WSREC.DBDir.
Option Strict Off
Option Explicit On

Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports DevComponents.DotNetBar

Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar.Controls
Imports System.Net.Mail
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon

Partial Public Class frmSMSSend
	Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Appends after the sheet's existing rows, so earlier results are kept; i starts at the old
    ''' RowCount and advances only when a row is actually written.
    ''' </summary>
    Public Sub YebangSeek(ByVal Symd As String, ByVal Eymd As String, ByVal Jupjong As String, ByVal sprList As Object, ByVal probStat As Object)
        Dim i As Integer
        Dim chartNo As String = ""
        Dim tel As String = ""
        Dim nm As String = ""
        Dim JucminNo As String = ""

        Dim rs As DataTable = Nothing
        Dim Sql As String
        Dim Ymd As String

        Dim Jum1 As String
        Dim Jum2 As String
        Dim Jum3 As String

        Dim irow As Long
        Dim kCnt As Long

        probStat.Value = 0
        probStat.Text = ""
        probStat.Visible = True

        Ymd = Format(System.DateTime.Now, "yyyyMMdd")

        ' Stops before querying when irinfo is missing, since the SELECT below joins on it.
        If Not TableExist(modCommon.myCon, "", WSREC.DBDir, "irinfo", False) Then
            modCommon.Msg("예방접종 테이블이 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        i = sprList.Sheets(0).RowCount

        ' The tel column prefers the bohojalist bo_tel when that entry has bo_sms = '1', otherwise
        ' wj_hptel. Only irinfo rows with jDate equal to today and patients whose wj_etc5 is not
        ' '1' are returned.
        Sql = " SELECT Chart, wj_chart, wj_suname, wj_hptel, wj_tel, " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_enctype, "
        Sql = Sql & " (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel "
        Sql = Sql & " FROM wj left join bohojalist on wj_chart = bo_chart and bo_sms = '1', irinfo "
        Sql = Sql & " WHERE wj_chart = Chart AND jDate = '" & Ymd & "' AND wj_etc5 <> '1' "

        rs = modCommon.My_SELECT(myCon, Sql, WSREC.DBDir)
        If rs.Rows.Count = 0 Then
            modCommon.Msg("위 조건에 만족하는 환자가 존재하지 않거나,!!" & vbNewLine & " 휴대폰 번호가 등록된 환자가 존재하지 않습니다.", MessageBoxButtons.OK, 1, "")
            probStat.visible = False      '20230329-blank spread
            rs = Nothing
            Exit Sub
        End If

        ' A row is preallocated for every result; the ones never filled are trimmed after the
        ' loop.
        sprList.sheets(0).RowCount = rs.Rows.Count + i
        With sprList.Sheets(0)
            Dim ii As Integer = rs.Rows.Count
            .RowCount = rs.Rows.Count + i
            For Each ROW As DataRow In rs.Rows
                tel = ""
                ' Cancellation is polled once per result row; the sheet is cut back to its last
                ' row with data so partial results stay usable.
                If _frmCrmMain.SearchCancel Then
                    modCommon.Msg("검색을 중단하였습니다.", MessageBoxButtons.OK, 1, "")
                    .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                    probStat.visible = False
                    Exit Sub
                End If

                chartNo = Trim(ROW.Item("Chart") & "")
                If Trim(ROW.Item("tel") & "") <> "" And Trim(ROW.Item("tel") & "") <> "0" Then
                    tel = Trim(ROW.Item("tel") & "")
                Else
                    '20231121-대리 접종등록 환자만 신규등록 환자코드로 출력되는 경우
                    tel = Trim(ROW.Item("wj_hptel") & "")
                End If

                '휴대전화번호 없는데 전화번호란에 번호가 정상적으로 있는 경우
                If tel = "" Then
                    ' Fallback to the wj_tel field: after stripping dashes and other non-digits,
                    ' the number is accepted only with at least 10 digits and a second digit of 1,
                    ' e.g. "010-1234-5678" becomes "01012345678".
                    If Trim(ROW.Item("wj_tel") & "") <> "" Then
                        Dim strTel As String = Replace(ROW.Item("wj_tel") & "", "-", "")
                        strTel = RemoveNonNumericChar(strTel)
                        If Len(strTel) >= 10 And Mid(strTel, 2, 1) = "1" Then

                            tel = strTel

                        End If
                    End If
                End If

                nm = Trim(ROW.Item("wj_suname") & "")
                ' The decrypted value feeds the check below. When written consent is not on file
                ' and Setup137 is "Y", a patient failing PersonInformationCheck gets no row at
                ' all.
                JucminNo = DecryptValue(Trim(ROW.Item("wj_jumin") & ""), Trim(ROW.Item("wj_enctype") & ""))
                '2021-12-17 주민번호 또는 건강보험증번호 검사 추가

                If BaseListR.개인정보동의.서면수취 = False AndAlso UCase(WSREC.Setup137) = "Y" _
                       AndAlso PersonInformationCheck(JucminNo) = False Then
                    '개인정보동의서 대상자만 전화번호 표시

                ElseIf Trim(tel) <> "" Then

                    ' Ten digits split 3-3-4 and any other length splits 3-4-4, e.g. "0101234567"
                    ' gives 010-123-4567 and "01012345678" gives 010-1234-5678.
                    tel = GetOnlyNumber(tel)
                    If Len(tel) = 10 Then
                        Jum1 = Strings.Left(tel, 3)
                        Jum2 = Mid(tel, 4, 3)
                        Jum3 = Mid(tel, 7, 4)
                    Else
                        Jum1 = Strings.Left(tel, 3)
                        Jum2 = Mid(tel, 4, 4)
                        Jum3 = Mid(tel, 8, 4)
                    End If


                    If (Trim(Jum1) <> "" And IsNumeric(Jum1)) Then
                        ' Only the 010, 011 and 016 to 019 prefixes pass; other numbers are
                        ' skipped silently but still count toward progress.
                        If (Trim(Jum1) = "010" Or Trim(Jum1) = "011" Or Trim(Jum1) = "016" Or Trim(Jum1) = "017" Or Trim(Jum1) = "018" Or Trim(Jum1) = "019") Then

                            If (Trim(Jum2) = "" Or Not IsNumeric(Jum2)) Then
                                '잘못 입력된 휴대번호이므로 무시 합니다
                            ElseIf Trim(Jum3) = "" Or Not IsNumeric(Jum3) Then
                                '잘못 입력된 휴대번호이므로 무시 합니다
                            Else
                                tel = Jum1 & "-" & Jum2 & "-" & Jum3
                                ' The dashed number is first checked with SmsDuplicate against the
                                ' sheet; only then are chart, name and number written into columns
                                ' 1 to 3.
                                If SmsDuplicate(sprList, nm, tel) = False Then
                                    .cells(i, 1).value = chartNo
                                    .cells(i, 2).value = nm
                                    .cells(i, 3).value = tel
                                    i = i + 1
                                End If
                            End If
                        End If
                    End If
                End If
                kCnt = kCnt + 1
                ' Progress counts every result row, whether written or not; e.g. 3 of 8 rows gives
                ' Int(37.5) = 37%.
                probStat.Value = Int(kCnt / ii * 100)
                probStat.text = probStat.value & "%"

            Next

            ' Drops the preallocated rows that were never filled.
            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

        End With

        probStat.visible = False      '20230329-blank spread
        rs = Nothing

    End Sub

    ''' <summary>
    ''' Returns True when the next dose after Chasu for Mcode is due within Symd to Eymd. Any
    ''' invalid date part in Jumin returns False before the database is queried.
    ''' </summary>
    Public Function YebangFind(ByVal Jumin As String, ByVal Mcode As String, ByVal Chasu As String, ByVal Symd As String, ByVal Eymd As String,
                               ByVal NextChasu As String, ByVal Ymd As String) As Boolean

        Dim i As Long
        Dim rs As DataTable = Nothing
        Dim Sql As String
        Dim Sterm As Long
        Dim Eterm As Long
        Dim Danwi As String = ""

        Dim Jum1 As String
        Dim Jum2 As String
        Dim Jum3 As String
        Dim Nalsu As String

        Dim fromYmd As String
        Dim toYmd As String
        Dim i1Ymd As String


        If Not IsNumeric(Jumin) Then
            YebangFind = False
            Exit Function
        End If

        ' Jumin is read as YYMMDD followed by a digit that picks the century, e.g. "0503153" gives
        ' year 2005, month 03, day 15.
        Jum1 = Strings.Left(Jumin, 2)
        Jum2 = Mid(Jumin, 3, 2)
        Jum3 = Mid(Jumin, 5, 2)

        If Not IsNumeric(Jum2) Then
            YebangFind = False
            Exit Function
        End If
        ' The month must be 1 to 12, and the day below must lie between 1 and the value
        ' NalsuGaesan returns for that year and month.
        If CInt(Jum2) < 1 Or CInt(Jum2) > 12 Then
            YebangFind = False
            Exit Function
        End If
        If Not IsNumeric(Jum3) Then
            YebangFind = False
            Exit Function
        End If

        Select Case Trim(Mid(Jumin, 7, 1))
            Case "1", "2", "5", "6"     '1900년대
                Jum1 = "19" & Jum1
            Case "3", "4", "7", "8"     '2000년대
                Jum1 = "20" & Jum1
            Case "0", "9"
                Jum1 = "18" & Jum1      '1800년대 --> 1900년 이전 주민등록번호 생성
        End Select

        Nalsu = NalsuGaesan(Jum1 & Jum2)
        If CInt(Jum3) < 1 Or CInt(Jum3) > CInt(Nalsu) Then
            YebangFind = False
            Exit Function
        End If

        i1Ymd = Jum1 & Jum2 & Jum3


        ' ye_chasu is compared and sorted as text, so "10" sorts before "2".
        Sql = " SELECT ye_chasu, ye_sterm, ye_eterm, ye_danwi FROM ye "
        Sql = Sql & " WHERE ye_mcode = '" & MySqlHelper.EscapeString(Mcode & "") & "' "
        Sql = Sql & " AND ye_chasu > '" & MySqlHelper.EscapeString(Chasu & "") & "' "
        Sql = Sql & " ORDER BY ye_chasu ASC "
        rs = modCommon.My_SELECT(myCon, Sql, WSREC.DBDir)

        If rs.Rows.Count = 0 Then
            YebangFind = False
        Else

            ' Rows come back in ascending ye_chasu order by string, so the values from the first
            ' row are the ones used.
            For Each ROW As DataRow In rs.Rows
                Sterm = CLng(Trim(ROW.Item("ye_sterm") & ""))
                Eterm = CLng(Trim(ROW.Item("ye_eterm") & ""))
                Danwi = Trim(ROW.Item("ye_danwi") & "")
                NextChasu = Trim(ROW.Item("ye_chasu") & "")
                Exit For
            Next

            ' Offsets are stored in days and turned into whole weeks, months or years by the unit
            ' name. Assigning the quotient to a Long rounds it, e.g. 56 days gives 8 weeks and 90
            ' days gives 3 months, with halves rounding to even.
            If Trim(Danwi) = "주" Then
                Sterm = Sterm / 7
                Eterm = Eterm / 7
                ' i1Ymd is reshaped to yyyy-MM-dd so DateAdd can convert it to a date.
                fromYmd = DateAdd("ww", Sterm, Format(CLng(i1Ymd), "0000-00-00"))
                toYmd = DateAdd("ww", Eterm, Format(CLng(i1Ymd), "0000-00-00"))
            ElseIf Trim(Danwi) = "개월" Then
                Sterm = Sterm / 30
                Eterm = Eterm / 30
                fromYmd = DateAdd("m", Sterm, Format(CLng(i1Ymd), "0000-00-00"))
                toYmd = DateAdd("m", Eterm, Format(CLng(i1Ymd), "0000-00-00"))
            Else
                Sterm = Sterm / 365
                Eterm = Eterm / 365
                fromYmd = DateAdd("yyyy", Sterm, Format(CLng(i1Ymd), "0000-00-00"))
                toYmd = DateAdd("yyyy", Eterm, Format(CLng(i1Ymd), "0000-00-00"))
            End If

            ' Both bounds go back to yyyyMMdd so that plain string comparison orders them by date.
            fromYmd = Format(CDate(fromYmd), "yyyyMMdd")
            toYmd = Format(CDate(toYmd), "yyyyMMdd")
            ' Equal offsets mean a single due date, which must lie inside the range.
            If Sterm = Eterm Then
                If Trim(fromYmd) >= Trim(Symd) And Trim(fromYmd) <= Trim(Eymd) Then
                    Ymd = fromYmd
                    YebangFind = True
                Else
                    YebangFind = False
                End If
            Else
                ' Otherwise it is a match if the search range and the due
                ' window overlap.
                If (Trim(fromYmd) <= Trim(Eymd)) _
                And (Trim(toYmd) >= Trim(Symd)) Then
                    Ymd = toYmd
                    YebangFind = True
                Else
                    YebangFind = False
                End If
            End If

        End If

        rs = Nothing

    End Function
End Class
