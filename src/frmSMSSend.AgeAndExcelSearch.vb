' Searches monthly visit tables of one site over a date range, filters patients by optional codes,
' sex, birth data and mobile number prefix, and appends each match to an SMS recipient grid. A
' second routine fills the same kind of grid from a spreadsheet file. AgeSeek first gathers
' matches in a scratch table, codelist, in the "test" database, which it rebuilds on each call. It
' then reads that table back in chart order and writes the rows below whatever the grid already
' holds. Progress goes to the control passed in, and the search stops when the main form's
' SearchCancel flag is set.
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient

Partial Public Class frmSMSSend
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Symd and Eymd are yyyymmdd strings, and SBirth and EBirth are passed only to GetAgeRange.
    ''' sprList and probStat are late bound, so they are resolved by member name at run time.
    ''' </summary>
    Public Sub AgeSeek(ByVal Saup As String,
                       ByVal Weibgu As String,
                       ByVal Jinchal As String,
                       ByVal Symd As String,
                       ByVal Eymd As String,
                       ByVal SBirth As String,
                       ByVal EBirth As String,
                       ByVal sprList As Object,
                       ByVal probStat As Object)
        Dim dok As DataTable
        Dim SQL As String

        Dim sYear As Integer
        Dim sMon As Integer
        Dim Day As String
        Dim SDay As String
        Dim Eday As String
        Dim Chart As String
        Dim Tel, Ji As String
        Dim Name As String
        Dim Age As String
        Dim cnt As Integer
        Dim TD As Integer
        Dim Email As String
        Dim Tel1, Tel2, Tel3 As String
        Dim AgeNum As Integer
        Dim Birth As String
        Dim mySex As String
        probStat.Value = 0
        probStat.Text = ""
        probStat.Visible = True
        ' Dropping and recreating codelist clears the matches of any earlier call. Its primary key
        ' on cl_chart is what keeps one row per chart later on.
        If TableExist(myCon, "", "test", "codelist", False) Then
            SQL = " Drop Table codelist "
            My_EXECUTE(myCon, SQL, "test")
        End If
        SQL = " CREATE TABLE codelist ( "
        SQL = SQL & " cl_chart Char(8) Not NULL, "
        SQL = SQL & " cl_suname Char(12) Not NULL, "
        SQL = SQL & " cl_email Char(30) Not NULL, "
        SQL = SQL & " cl_hpphone Char(16) Not NULL, "
        SQL = SQL & " cl_Age Char(10) Not NULL, "
        SQL = SQL & " cl_Sex Char(1) Not NULL, "
        SQL = SQL & " PRIMARY KEY( cl_chart ));"
        My_EXECUTE(modCommon.myCon, SQL, "test")
        Day = Symd
        ' Months are compared as yyyymm strings, which sort in the same order as the dates. For
        ' Symd 20240115 and Eymd 20240310 the loop reads 202401 for days 15 to 31, then 202402 for
        ' days 01 to 31, then 202403 for days 01 to 10.
        Do While Strings.Left(Day, 6) <= Strings.Left(Eymd, 6)
            sYear = CInt(Strings.Left(Day, 4))
            sMon = CInt(Mid(Day, 5, 2))
            If Strings.Left(Day, 6) = Strings.Left(Symd, 6) Then
                SDay = Mid(Symd, 7, 2)
                If Strings.Left(Day, 6) = Strings.Left(Eymd, 6) Then
                    Eday = Mid(Eymd, 7, 2)
                Else
                    ' "31" is only an upper bound, so a shorter month simply has no rows above its
                    ' last day.
                    Eday = "31"
                End If
            Else
                If Strings.Left(Day, 6) = Strings.Left(Eymd, 6) Then
                    SDay = "01"
                    Eday = Mid(Eymd, 7, 2)
                Else
                    SDay = "01"
                    Eday = "31"
                End If
            End If
            ' Each month is its own table, named jr plus yyyymm, in the database whose name is
            ' JinryoDir followed by Saup.
            Dim Dir = WSREC.JinryoDir & Saup
            Dim TabName = "jr" & Strings.Left(Day, 6)
            ' A month whose table is absent is skipped, and the search goes on with the next
            ' month.
            If Not TableExists(Dir, TabName) Then GoTo nextmonth
            SQL = " Select DISTINCT jr_chart As Chart, jr_dd, wj_suname, " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_email, wj_hptel, wj_enctype, "
            ' The CASE returns bo_tel only for a joined row with bo_sms = '1', and '0' otherwise.
            ' Age counts whole 365-day periods since wj_birthday.
            SQL = SQL & " (Case When wj_chart = bo_chart And bo_sms = '1' then bo_tel else '0' end) as tel , Floor((TO_DAYS(now())-to_days(wj_birthday))/365) as Age ,wj_sex"
            SQL = SQL & " FROM " & Dir & "." & TabName & ", " & WSREC.DBDir & ".wj left join " & WSREC.DBDir & ".bohojalist on wj_chart = bo_chart and bo_sms = '1'  "
            SQL = SQL & " WHERE jr_chart = wj_chart "
            SQL = SQL & " AND jr_saup = '" & MySqlHelper.EscapeString(Saup & "") & "' "
            ' A Weibgu of "0" or a Jinchal of "00" means that column is not filtered. Any other
            ' value is escaped and matched exactly.
            If Trim(Weibgu) <> "0" Then SQL = SQL & " AND jr_weibgu = '" & MySqlHelper.EscapeString(Weibgu & "") & "' "
            If Trim(Jinchal) <> "00" Then SQL = SQL & " AND jr_jinchal = '" & MySqlHelper.EscapeString(Jinchal & "") & "' "
            SQL = SQL & " AND jr_dd >= '" & SDay & "' "
            SQL = SQL & " AND jr_dd <= '" & Eday & "' "
            ' Only the two sex values add a filter, mapped to M or F. Any other SexKind keeps both
            ' sexes.
            If SexKind = SearchKindOfSex.남자 Or SexKind = SearchKindOfSex.여자 Then
                mySex = If(SexKind = SearchKindOfSex.남자, "M", "F")
                SQL &= String.Format(" AND wj_sex = '{0}' ", mySex)
            End If
            ' Grouping by Chart leaves one row per chart for each month, even when there are
            ' several visits or several bohojalist rows.
            SQL = SQL & " Group by Chart"
            dok = My_SELECT(myCon, SQL, Dir)
            If dok.Rows.Count <> 0 Then
                cnt = 0

                With sprList.Sheets(0)
                    For Each dr As DataRow In dok.Rows
                        ' TD is the current month's row count and serves as the denominator for
                        ' the progress bar.
                        TD = dok.Rows.Count
                        ' wj_jumin is decrypted with the row's own wj_enctype. A row whose result
                        ' does not start with two digits is skipped, but it is still counted for
                        ' progress.
                        Birth = DecryptValue(Trim(dr("wj_jumin") & ""), Trim(dr("wj_enctype") & ""))
                        If Not IsNumeric(Strings.Left(Birth, 2)) Then GoTo nextit
                        If AgeKind <> SearchKindOfAge.전체 Then AgeGineung.OddorEvenCheck(CInt(Strings.Left(Birth, 2)), CInt(AgeKind))
                        Application.DoEvents()
                        ' DoEvents lets a cancel click be processed. On cancel the grid is cut
                        ' back to its last row with data, and the rows already placed in codelist
                        ' are never copied to it.
                        If _frmCrmMain.SearchCancel = True Then
                            Msg("검색을 중단하였습니다.", MessageBoxButtons.OK, 1, "")
                            .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                            probStat.visible = False
                            Exit Sub
                        End If
                        Chart = Trim(dr("Chart") & "")
                        Email = Trim(dr("wj_email") & "")
                        ' A guardian phone from the join is used before the patient's own
                        ' wj_hptel. "0" is the value the CASE gives when there is no guardian
                        ' phone.
                        If Trim(dr("tel") & "") <> "" And Trim(dr("tel") & "") <> "0" Then
                            Tel = Trim(dr("tel") & "")
                        Else
                            Tel = Trim(dr("wj_hptel") & "")
                        End If
                        Name = Trim(dr("wj_suname") & "")
                        Age = Trim(dr("Age") & "")
                        Ji = Trim(dr("Wj_sex") & "")
                        ' When AgeKind is 전체 a row can be stored here and again by the block
                        ' below. REPLACE INTO on the cl_chart key makes the second write overwrite
                        ' the first, so one row remains.
                        If AgeKind = SearchKindOfAge.전체 Then
                            If AgeGineung.GetAgeRange(Birth, SBirth, EBirth) = True Then
                                ' When Setup137 is Y, Birth must pass PersonInformationCheck, or
                                ' the row is dropped.
                                If UCase(WSREC.Setup137) = "Y" Then
                                    If PersonInformationCheck(Birth) = False Then
                                        GoTo nextit
                                    End If
                                End If
                                If Trim(Tel) <> "" Then
                                    Tel = GetOnlyNumber(Tel)
                                    ' Only digits are kept. Ten digits are split 3-3-4 and any
                                    ' other length 3-4-4: 0161234567 becomes 016-123-4567 and
                                    ' 01012345678 becomes 010-1234-5678. Digits past the eleventh
                                    ' are dropped.
                                    If Len(Tel) = 10 Then
                                        Tel1 = Strings.Left(Tel, 3)
                                        Tel2 = Mid(Tel, 4, 3)
                                        Tel3 = Mid(Tel, 7, 4)
                                    Else
                                        Tel1 = Strings.Left(Tel, 3)
                                        Tel2 = Mid(Tel, 4, 4)
                                        Tel3 = Mid(Tel, 8, 4)
                                    End If
                                    ' The empty Then branch discards a number whose prefix is not
                                    ' 010, 011, 016, 017, 018 or 019, or whose other parts are
                                    ' empty or not numeric. For example, a 7-digit number leaves
                                    ' Tel3 empty and is discarded.
                                    If Trim(Tel1) = "" Or ((Not IsNumeric(Tel1)) Or (Trim(Tel1) <> "010" And Trim(Tel1) <> "011" And Trim(Tel1) <> "016" _
                            And Trim(Tel1) <> "017" And Trim(Tel1) <> "018" And Trim(Tel1) <> "019")) Or Trim(Tel2) = "" Or Not IsNumeric(Tel2) _
                            Or Trim(Tel3) = "" Or Not IsNumeric(Tel3) Then
                                    Else
                                        Tel = Tel1 & "-" & Tel2 & "-" & Tel3
                                        ' REPLACE INTO overwrites any row with the same cl_chart.
                                        ' A chart found in several months therefore keeps the
                                        ' values from the last month read.
                                        SQL = " REPLACE INTO codelist VALUES ( "
                                        SQL = SQL & " '" & MySqlHelper.EscapeString(Chart) & "', '" & MySqlHelper.EscapeString(Name) & "', "
                                        SQL = SQL & " '" & MySqlHelper.EscapeString(Email) & "', '" & MySqlHelper.EscapeString(Tel) & "', '" & MySqlHelper.EscapeString(Age) & "','" & MySqlHelper.EscapeString(Ji) & "') "
                                        My_EXECUTE(myCon, SQL, "test")
                                    End If
                                End If
                            End If
                        End If
                        ' The first two characters of Birth were checked to be numeric above.
                        AgeNum = CInt(Strings.Left(Birth, 2))
                        ' These steps match the block above, but this block is entered through
                        ' OddorEvenCheck, which receives the first two birth digits and AgeKind as
                        ' an integer.
                        If AgeGineung.OddorEvenCheck(AgeNum, CInt(AgeKind)) = True Then
                            If AgeGineung.GetAgeRange(Birth, SBirth, EBirth) = True Then
                                If UCase(WSREC.Setup137) = "Y" Then
                                    If PersonInformationCheck(Birth) = False Then
                                        GoTo nextit
                                    End If
                                End If
                                If Trim(Tel) <> "" Then
                                    Tel = GetOnlyNumber(Tel)
                                    If Len(Tel) = 10 Then
                                        Tel1 = Strings.Left(Tel, 3)
                                        Tel2 = Mid(Tel, 4, 3)
                                        Tel3 = Mid(Tel, 7, 4)
                                    Else
                                        Tel1 = Strings.Left(Tel, 3)
                                        Tel2 = Mid(Tel, 4, 4)
                                        Tel3 = Mid(Tel, 8, 4)
                                    End If
                                    If Trim(Tel1) = "" Or ((Not IsNumeric(Tel1)) Or (Trim(Tel1) <> "010" And Trim(Tel1) <> "011" And Trim(Tel1) <> "016" _
                            And Trim(Tel1) <> "017" And Trim(Tel1) <> "018" And Trim(Tel1) <> "019")) Or Trim(Tel2) = "" Or Not IsNumeric(Tel2) _
                            Or Trim(Tel3) = "" Or Not IsNumeric(Tel3) Then
                                    Else
                                        ' The middle part is kept as text, so leading zeros
                                        ' stay, for example 01001234567 to 010-0123-4567.
                                        Tel = Tel1 & "-" & Tel2 & "-" & Tel3
                                        SQL = " REPLACE INTO codelist VALUES ( "
                                        SQL = SQL & " '" & MySqlHelper.EscapeString(Chart) & "', '" & MySqlHelper.EscapeString(Name) & "', "
                                        SQL = SQL & " '" & MySqlHelper.EscapeString(Email) & "', '" & MySqlHelper.EscapeString(Tel) & "', '" & MySqlHelper.EscapeString(Age) & "','" & MySqlHelper.EscapeString(Ji) & "') "
                                        My_EXECUTE(myCon, SQL, "test")
                                    End If
                                End If
                            End If
                        End If
nextit:
                        cnt += 1
                        ' As an example, the 3rd of 12 rows gives Int(0.25 * 100) = 25. The label
                        ' shows the year and month of the table being read.
                        probStat.Value = Int((cnt / TD) * 100)
                        Dim strtext As String
                        strtext = sYear & "년" & sMon
                        probStat.text = strtext & "월 검색중"
                    Next
                End With
            End If
' Day is rebuilt as the first day of the next month, so only the first month uses the start day
' from Symd. December rolls over to January of the next year.
nextmonth:
            dok = Nothing
            sMon += 1
            If sMon > 12 Then
                sYear += 1
                sMon = 1
            End If

            Day = Format(sYear, "0000") & Format(sMon, "00") & "01"
        Loop

        ' New rows start at the grid's current RowCount, below the rows it already holds.
        Dim TNRecord As Integer = sprList.sheets(0).RowCount
        SQL = " SELECT * FROM codelist "
        SQL = SQL & " ORDER BY cl_chart ASC "
        dok = My_SELECT(modCommon.myCon, SQL, "test")
        ' If codelist is empty after all months, no patient matched with a valid mobile number,
        ' and the grid is left unchanged.
        If dok.Rows.Count = 0 Then
            Msg(" 위 조건에 만족하는 환자가 존재하지 않거나,!!" & vbCrLf & " 휴대폰 번호가 등록된 환자가 존재하지 않습니다.", MessageBoxButtons.OK, 1, "")
            probStat.visible = False
            dok = Nothing
            Exit Sub
        End If

        With sprList.sheets(0)
            ' Space is reserved for every codelist row. Rows skipped by SmsDuplicate stay empty
            ' and are removed by the trim after the loop.
            .rowCount = dok.Rows.Count + TNRecord

            For Each dr As DataRow In dok.Rows

                Chart = Trim(dr("cl_chart") & "")
                Email = Trim(dr("cl_email") & "")
                Tel = Trim(dr("cl_hpphone") & "")
                Name = Trim(dr("cl_suname") & "")
                Age = Trim(dr("cl_Age") & "")
                Ji = Trim(dr("cl_Sex") & "")
                If Trim(Tel) <> "" Then
                    ' SmsDuplicate receives the whole grid along with the name and phone. A true
                    ' result leaves this row out.
                    If SmsDuplicate(sprList, Name, Tel) = True Then
                        GoTo nextnext
                    End If
                    .cells(TNRecord, 1).value = Chart
                    .cells(TNRecord, 2).value = Name
                    .cells(TNRecord, 3).value = Tel
                    .cells(TNRecord, 4).value = Age
                    .cells(TNRecord, 5).value = Ji
                    TNRecord += 1
                End If
nextnext:
            Next
            .rowcount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        End With
        probStat.visible = False
        dok = Nothing

    End Sub
    ''' <summary>
    ''' Lets the user pick a spreadsheet, starting in smslist under BasePath, and copies its names
    ''' and phone numbers into spr_Search. If the dialog is cancelled, the grid is left untouched.
    ''' </summary>
    Public Sub searchbyExcel()

        Dim mypath As String
        With OFD_list
            .InitialDirectory = BasePath & "\smslist\"
            If .ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
            mypath = .FileName
        End With

        Dim xlPath As String
        xlPath = Replace(Replace(mypath, BasePath & "\smslist\", ""), ".xls", "")
        ' The file is loaded into a spread control that is never shown, and only its first sheet
        ' is read.
        Dim sp As New FarPoint.Win.Spread.FpSpread
        Dim spsheet As FarPoint.Win.Spread.SheetView
        spsheet = New FarPoint.Win.Spread.SheetView
        sp.Sheets.Add(spsheet)
        sp.Sheets(0).OpenExcel(mypath, 0)
        Dim spr As FarPoint.Win.Spread.SheetView = spr_Search.ActiveSheet
        ' The row count starts as the file's last non-empty row plus one, so a header row, if
        ' there is one, is still counted at this point.
        spr.RowCount = sp.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

        spr.ColumnHeader.Columns(0).Label = "C"
        spr.ColumnHeader.Columns(0).Tag = "0"
        spr.ColumnHeader.Columns(1).Label = "차트번호"
        spr.ColumnHeader.Columns(2).Label = "이름"
        spr.ColumnHeader.Columns(3).Label = "연락처"
        spr.ColumnHeader.Columns(4).Label = "나이"
        spr.ColumnHeader.Columns(5).Label = "성별"
        spr.Columns(0).Width = 19
        spr.Columns(1).Width = 85
        spr.Columns(2).Width = 85
        spr.Columns(3).Width = 140
        spr.Columns(4).Width = 45
        spr.Columns(5).Width = 45

        ' One checkbox cell type is shared by every column-0 cell that the loops set.
        Dim ctp As New FarPoint.Win.Spread.CellType.CheckBoxCellType

        ' With a header, grid row i takes file row i+1, so the header is not copied, and the last
        ' pass of the loop reads one row past the data. The row count is then set to the index of
        ' the last non-empty grid row. Without a header, file rows map to grid rows one to one.
        ' Chart, age and sex are left empty in both cases.
        If Msg("첫 행에 머릿글(이름, 휴대폰번호)이 있습니까?", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.Yes Then
            For i = 0 To sp.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                spr.Cells(i, 0).CellType = ctp
                spr.Cells(i, 1).Value = ""
                spr.Cells(i, 2).Value = sp.Sheets(0).Cells(i + 1, 0).Value
                spr.Cells(i, 3).Value = sp.Sheets(0).Cells(i + 1, 1).Value
                spr.Cells(i, 4).Value = ""
                spr.Cells(i, 5).Value = ""
            Next
            spr.RowCount = spr.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
        Else
            For i = 0 To sp.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                spr.Cells(i, 0).CellType = ctp
                spr.Cells(i, 1).Value = ""
                spr.Cells(i, 2).Value = sp.Sheets(0).Cells(i, 0).Value
                spr.Cells(i, 3).Value = sp.Sheets(0).Cells(i, 1).Value
                spr.Cells(i, 4).Value = ""
                spr.Cells(i, 5).Value = ""
            Next
        End If

        spr = Nothing

    End Sub
End Class
