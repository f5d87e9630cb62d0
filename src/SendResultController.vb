' Shows one day's entries from the brsmslist table. ComboSetting fills a combo with the distinct
' sms_num values for that day, and ListLoad fills a sheet with that day's rows, optionally
' narrowed to one sms_num. Both build SQL by formatting escaped values between quotes and run it
' through My_SELECT with the shared myCon and WSREC.DBDir. Ymd is matched against sms_regymd
' formatted as %Y%m%d, so it must be an eight-digit string in that form.
Imports pelnodexModCommon.modCommon

Public Class SendResultController
    Implements ISendResult

    ''' <summary>
    ''' Nothing becomes an empty string, which matches no rows instead of throwing. Other values go
    ''' through MySqlHelper escaping before they are placed inside single quotes.
    ''' </summary>
    Private Shared Function EscapeSql(value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    Public Sub ComboSetting(Ymd As String, Combo As DevExpress.XtraEditors.ComboBoxEdit) Implements ISendResult.ComboSetting
        Dim Sql As String = String.Format(" SELECT sms_num FROM brsmslist WHERE DATE_FORMAT(sms_regymd, '%Y%m%d') = '{0}' GROUP BY sms_num ORDER BY sms_num ", EscapeSql(Ymd))
        Dim DT As DataTable = My_SELECT(myCon, Sql, WSREC.DBDir)

        ' 전체 is added before the numbers so it sits at index 0.
        Combo.Properties.Items.Add("전체")

        If DT.Rows.Count <> 0 Then
            For Each DR As DataRow In DT.Rows
                Combo.Properties.Items.Add(DR("sms_num"))
            Next
        End If
        ' This selects the last item added. For example, items 전체, 3, 7 give index 2, selecting 7;
        ' with no rows only 전체 exists and index 0 is chosen.
        Combo.SelectedIndex = Combo.Properties.Items.Count - 1
    End Sub

    Public Sub ListLoad(Ymd As String, Num As String, SV As FarPoint.Win.Spread.SheetView) Implements ISendResult.ListLoad
        Dim Pv As Integer = 0
        Dim Sql As String = String.Format(" SELECT * FROM brsmslist WHERE  DATE_FORMAT(sms_regymd, '%Y%m%d') = '{0}' AND sms_center = 'Y' ", EscapeSql(Ymd))

        ' An empty Num or 전체 leaves the sms_num filter off, so every row for the day is listed.
        If Num <> "" And Num <> "전체" Then
            Sql = Sql + String.Format(" AND sms_num = '{0}' ", EscapeSql(Num))
        End If

        Sql = Sql + " ORDER BY sms_num, sms_regymd, sms_dup"
        Dim DT As DataTable = My_SELECT(myCon, Sql, WSREC.DBDir)

        With SV
            ' Clearing to zero drops the previous result, then RowCount is set to the exact row
            ' count so Pv runs from 0 to Count-1.
            .RowCount = 0
            If DT.Rows.Count <> 0 Then
                .RowCount = DT.Rows.Count
                For Each DR As DataRow In DT.Rows

                    ' sms_sendymd is read as a 14-character YYYYMMDDhhmmss value: YYYYMMDDhhmmss
                    ' becomes YYYY-MM-DD here and hh:mm:ss on the next line.
                    pelnodexModComSpread.modComSpread.CellX(SV, Pv, "전송날짜").Value = Mid(DR("sms_sendymd"), 1, 4) & "-" & Mid(DR("sms_sendymd"), 5, 2) & "-" & Mid(DR("sms_sendymd"), 7, 2)
                    pelnodexModComSpread.modComSpread.CellX(SV, Pv, "전송시간").Value = Mid(DR("sms_sendymd"), 9, 2) & ":" & Mid(DR("sms_sendymd"), 11, 2) & ":" & Mid(DR("sms_sendymd"), 13, 2)
                    pelnodexModComSpread.modComSpread.CellX(SV, Pv, "전송번호").Value = DR("sms_num")
                    pelnodexModComSpread.modComSpread.CellX(SV, Pv, "수신자명").Value = DR("sms_name")
                    pelnodexModComSpread.modComSpread.CellX(SV, Pv, "핸드폰번호").Value = DR("sms_hptel")

                    ' Only sms_reserve "2" shows 예약; any other value shows 즉시.
                    If DR("sms_reserve") = "2" Then
                        pelnodexModComSpread.modComSpread.CellX(SV, Pv, "예약여부").Value = "예약"
                    Else
                        pelnodexModComSpread.modComSpread.CellX(SV, Pv, "예약여부").Value = "즉시"
                    End If

                    .Rows(Pv).Font = New Font("malgun gothic", 9)

                    Pv = Pv + 1

                Next

            End If
        End With
    End Sub
End Class
