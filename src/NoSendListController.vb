' Loads reserved SMS rows from the brsmslist table into a Spread sheet, cancels the rows a user
' has checked, and prints the sheet. Gubun picks the view: 0 shows rows whose click and center
' flags are both 'N', and any other value shows rows where both flags are 'D'. NoSendUpdate sets
' the checked rows to 'D' and then reloads view 0, so cancelled rows leave that list and appear in
' the other one. Each database row becomes a NoSendListModel before it is written into the grid.
Imports System.Data
Imports FarPoint.Win.Spread
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Public Class NoSendListController
    Implements INoSendList
    ''' <summary>
    ''' Reused as a scratch instance: a new model is assigned to it for each row, and the list keeps
    ''' a reference to each one.
    ''' </summary>
    Private WithEvents _NoSendListModel As NoSendListModel
    Public Sub ListLoad(sv As SheetView, Gubun As Integer) Implements INoSendList.ListLoad
        Dim SqlErr As String
        Dim dt As DataTable
        Dim dRow As DataRow
        Dim List As New List(Of NoSendListModel)
        Dim i As Integer
        Dim nRow As Integer = 0
        ' Only reserved rows (sms_reserve = '2') are read. RegYmd is formatted in SQL to a
        ' 14-digit yyyyMMddHHmmss string, so it can go through the same display mask as the other
        ' times.
        SqlErr = " SELECT sms_auto, sms_sendymd, sms_chart, sms_name, sms_hptel, sms_msg, DATE_FORMAT(sms_regymd, '%Y%m%d%H%i%s') as RegYmd, sms_etc1 FROM brsmslist " & vbCrLf &
                 "             WHERE sms_reserve = '2' "
        If Gubun = 0 Then
            SqlErr = SqlErr & " AND sms_click = 'N' AND sms_center = 'N' "
        Else
            SqlErr = SqlErr & " AND sms_click = 'D' AND sms_center = 'D' "
        End If
        SqlErr = SqlErr & " ORDER BY sms_sendymd "
        dt = My_SELECT(myCon, SqlErr, WSREC.DBDir)
        ' Clearing the rows first means an empty result leaves the grid empty rather than showing
        ' the previous list.
        sv.RowCount = 0
        If dt.Rows.Count <> 0 Then
            For Each dRow In dt.Rows
                _NoSendListModel = New NoSendListModel
                With _NoSendListModel
                    .Auto = dRow.Item("sms_auto")
                    .SendYmd = dRow.Item("sms_sendymd")
                    .Chart = dRow.Item("sms_chart")
                    .Name = dRow.Item("sms_name")
                    .HpTel = dRow.Item("sms_hptel")
                    .Msg = dRow.Item("sms_msg")
                    .RegYmd = dRow.Item("RegYmd")
                    ' Appending "" turns a DBNull in sms_etc1 into an empty string before Trim.
                    ' Rows that were never cancelled then end up with CancelYmd blank.
                    .CancelYmd = Trim(dRow.Item("sms_etc1") & "")
                End With
                List.Add(_NoSendListModel)
            Next dRow
        End If
        If List.Count > 0 Then
            sv.RowCount = List.Count

            For i = 0 To List.Count - 1
                With sv
                    ' Val turns the 14-digit string into a number, and the mask puts dashes after
                    ' digits 4 and 6, a space after 8, and colons after 10 and 12.
                    CellX(sv, nRow, "예약시간").Value = Format(Val(List(i).SendYmd), "0000-00-00 00:00:00")
                    CellX(sv, nRow, "차트번호").Value = List(i).Chart
                    CellX(sv, nRow, "수신자명").Value = List(i).Name
                    CellX(sv, nRow, "수신번호").Value = List(i).HpTel
                    ' View 0 fills the save-time column. The cancel view fills the cancel-time
                    ' column, or writes an empty string when no cancel time was stored.
                    If Gubun = 0 Then
                        CellX(sv, nRow, "저장시간").Value = Format(Val(List(i).RegYmd), "0000-00-00 00:00:00")
                    ElseIf Trim(List(i).CancelYmd & "") <> "" Then
                        CellX(sv, nRow, "취소시간").Value = Format(Val(List(i).CancelYmd), "0000-00-00 00:00:00")
                    Else
                        CellX(sv, nRow, "취소시간").Value = ""
                    End If
                    CellX(sv, nRow, "메시지").Value = List(i).Msg
                    CellX(sv, nRow, "Auto").Value = List(i).Auto
                    .Rows(nRow).Font = New Font("malgungothic", 9)
                    nRow = nRow + 1
                End With
            Next i
        End If
    End Sub

    Public Sub NoSendUpdate(sv As SheetView) Implements INoSendList.NoSendUpdate
        Dim i As Integer
        Dim SqlErr As String
        Dim SqlAuto As New List(Of Double)
        Dim TimeStr As String = Date.Now.ToString("yyyyMMddHHmmss")

        With sv
            For i = 0 To sv.RowCount - 1
                ' Only rows whose "C" cell is True are collected. Their "Auto" values are the keys
                ' for the UPDATE.
                If CellX(sv, i, "C").Value = True Then
                    SqlAuto.Add(Val(CellX(sv, i, "Auto").Value))
                End If
            Next i
        End With
        If SqlAuto.Count > 0 Then
            ' Every selected row gets the same timestamp in sms_etc1. ListLoad later reads this
            ' value as the cancel time.
            SqlErr = String.Format(" UPDATE brsmslist SET sms_click = 'D', sms_center = 'D', sms_etc1 = '{0}' " & vbCrLf &
                                   "               WHERE sms_auto in ( ", TimeStr)
            ' Builds the IN list from the keys. The last key closes the parenthesis, so keys 5 and
            ' 9 give "in (  5,  9 ) ".
            For i = 0 To SqlAuto.Count - 1
                If i = SqlAuto.Count - 1 Then
                    SqlErr = SqlErr & String.Format(" {0} ) ", SqlAuto(i))
                Else
                    SqlErr = SqlErr & String.Format(" {0}, ", SqlAuto(i))
                End If
            Next i
            My_EXECUTE(myCon, SqlErr, WSREC.DBDir)
            Msg("체크된 건의 예약전송이 취소되었습니다!")
        End If
        ' The sheet is always reloaded as view 0, even when nothing was checked.
        ListLoad(sv, 0)
    End Sub

    Public Sub ListPrint(sv As SheetView, Gubun As Integer) Implements INoSendList.ListPrint
        Dim PageSetup As PrintInfo
        Dim PrintMargins As PrintMargin
        Dim Footer As String = ""
        Dim Title As String = ""
        Dim FontSM As String = ""
        Dim FontBA As String = ""

        If sv.RowCount = 0 Then
            Msg("출력할 리스트가 없습니다!!")
            Return
        End If

        PageSetup = New PrintInfo
        PrintMargins = New PrintMargin

        Dim PrintDate = Mid(Date.Now, 1, 4) & "-" & Mid(Date.Now, 6, 2) & "-" & Mid(Date.Now, 9, 2)

        If sv.RowCount = 0 Then
            Msg("인쇄할 데이터가 존재하지 않습니다.!!")
            Exit Sub
        End If

        FontBA = "/fn""돋움""/fz""18""/fb1/fi0/fu0/fk0"
        FontSM = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0"
        If Gubun = 0 Then
            Title = "/c" & FontBA & " <    SMS 예약 미전송 리스트    > /n /n"
        Else
            Title = "/c" & FontBA & " <    SMS 예약 미전송(전송취소) 리스트    > /n /n"
        End If

        Footer = "/l" & FontSM & "출력일자 : " & PrintDate & ""

        ' The page header holds the centred title for the chosen view, followed by the
        ' left-aligned print date.
        With sv.PrintInfo
            .Header = Title & Footer
            .Margin.Left = 10
            .Margin.Right = 10
            .Margin.Top = 20
            .Margin.Bottom = 20
            .Orientation = PrintOrientation.Portrait
            .ShowColor = False
            .PrintType = PrintType.All
            .Centering = Centering.Horizontal

            .Preview = False
            Dim printRuleCollection As SmartPrintRulesCollection = New SmartPrintRulesCollection
            ' Smart printing tries scales from 1 down to 0.6 in steps of 0.01 to fit the sheet one
            ' page wide. The height may run to 1000 pages.
            printRuleCollection.Add(New ScaleRule(ResetOption.Current, 1, 0.6F, .01F))
            .SmartPrintRules = printRuleCollection
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000
            .UseSmartPrint = True
            sv.FpSpread.SafePrint(sv.FpSpread)

        End With
    End Sub
End Class

''' <summary>
''' Holds one brsmslist row. Auto is the row key that NoSendUpdate reads back from the grid.
''' </summary>
Public Class NoSendListModel
    Public Property Auto As Double
    Public Property SendYmd As String
    Public Property Chart As String
    Public Property Name As String
    Public Property HpTel As String
    Public Property Msg As String
    Public Property RegYmd As String
    Public Property CancelYmd As String
End Class
