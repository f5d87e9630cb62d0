' Shared helpers for an SMS screen. One group queries per-month tables in a per-site schema, one
' month at a time, and merges the rows into one DataTable sorted by chart. Other helpers fill
' year, month and day combo boxes, check a reservation date and time, turn short codes into
' display labels, read the highest message number for a day, and look for a repeated name and
' phone pair in a grid. Every query goes through My_SELECT with the shared connection myCon and a
' database path taken from WSREC.
Imports cspModCommon.modCommon
Imports FarPoint.Win.Spread
Imports cspModCommon
Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices
Imports MySql.Data
Imports gardeBex.modVariable
Imports FarPoint.Win
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Excel
Imports FarPoint
Imports CefSharp
Imports CefSharp.WinForms
Imports Newtonsoft.Json
Imports System.Web


Module modNewSMS

    ''' <summary>
    ''' Win32 SendMessageA with pointer-sized arguments, so window handles and lParam values keep
    ''' their full width in 64-bit processes; callers pair it with the EM_ constants below.
    ''' </summary>
    Public Declare Function sendMessage Lib "user32" Alias "SendMessageA" _
          (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, _
           ByVal lParam As IntPtr) As IntPtr

    ''' <summary>
    ''' Standard edit-control message IDs, passed as wMsg to sendMessage to query line counts, line
    ''' offsets and lengths, or to fetch line text.
    ''' </summary>
    Public Const EM_GETLINECOUNT As Integer = &HBA
    Public Const EM_LINEINDEX As Integer = &HBB
    Public Const EM_LINELENGTH As Integer = &HC1
    Public Const EM_GETLINE As Integer = &HC4
    Public Const EM_LINEFROMCHAR As Integer = &HC9
    Public Const EM_FMTLINES As Integer = &HC8

    Public MsgSeek As Boolean

    ''' <summary>
    ''' One recipient entry: patient chart, name and mobile number, plus the sender's name and
    ''' number and the message text, all held as plain strings.
    ''' </summary>
    Public Structure SendList
        Dim Chart As String
        Dim Name As String
        Dim HpPhone As String
        Dim Sender As String
        Dim SenderTel As String
        Dim sendMessage As String
    End Structure

    ''' <summary>
    ''' Runs one query per calendar month from Start_YM to End_YM. Each query joins that month's jr
    ''' table to its jy table on jr_auto/jy_jrauto and on chart. Only the first month is cut at the
    ''' start day and only the last month at the end day. Example: from the 20th of month A to the
    ''' 5th of month A+2 gives three queries: A with jr_ymd &gt;= start, A+1 unfiltered by date, and
    ''' A+2 with jr_ymd &lt;= end. Empty Weibgu or Hcode drops that filter. If End_YM's month is
    ''' before Start_YM's, the result is an empty table, not Nothing.
    ''' </summary>
    Public Function JinRyo_Rs(ByVal Saup As String, ByVal Start_YM As Date, ByVal End_YM As Date, ByVal Weibgu As String, ByVal Hcode As String) As DataTable
        Dim Ds As New DataSet("Temp_DB")
        Dim Sql As String
        Dim JinRyoDt As New DataTable

        Ds.Tables.Add("Jinryo_jy")

        Dim YYYYMM As String = ""

        JinRyo_Rs = Nothing

        ' Starting on day 1 lets the `<= End_YM` test still include End_YM's month when End_YM
        ' falls mid-month.
        Dim CurYM As Date = New Date(Start_YM.Year, Start_YM.Month, 1)

        Do While CurYM <= End_YM
            ' The first six characters of the Mtrim text serve as the month suffix of the table
            ' names and as the key for the first- and last-month tests below.
            YYYYMM = Mid(Mtrim(CurYM), 1, 6)

            Sql = ""
            Sql = Sql & " SELECT * "
            Sql = Sql & " FROM jinryo" & Saup & ".jr" & YYYYMM & ", " & "jinryo" & Saup & ".jy" & YYYYMM & ""
            Sql = Sql & " WHERE jr_auto = jy_jrauto"
            Sql = Sql & "   and jr_chart = jy_chart"
            If Weibgu <> "" Then
                Sql = Sql & " and jr_weibgu = '" & MySqlHelper.EscapeString(Weibgu) & "'"
            End If

            ' When start and end are in the same month, both bounds are added to that single
            ' query.
            If Mid(Mtrim(CurYM), 1, 6) = Mid(Mtrim(Start_YM), 1, 6) Then
                Sql = Sql & " and jr_ymd >= '" & Mtrim(Start_YM) & "'"
            End If

            If Mid(Mtrim(CurYM), 1, 6) = Mid(Mtrim(End_YM), 1, 6) Then
                Sql = Sql & " and jr_ymd <= '" & Mtrim(End_YM) & "'"
            End If

            If Hcode <> "" Then
                Sql = Sql & "   and jy_hcode = '" & MySqlHelper.EscapeString(Hcode) & "'"
            End If

            Sql = Sql & " ORDER BY jr_chart ASC"

            ' The first Merge into the empty table takes on the result's columns, and each later
            ' month's rows are appended to them.
            JinRyoDt.Merge(My_SELECT(myCon, Sql, WSREC.JinryoDir & Saup))

            CurYM = CurYM.AddMonths(1)
        Loop

        ' The per-month ORDER BY only sorts inside each month, so the merged rows are sorted again
        ' here; ToTable returns a new sorted table.
        With JinRyoDt.DefaultView
            .Sort = "jr_chart ASC"
            JinRyoDt = .ToTable
        End With

        JinRyo_Rs = JinRyoDt
    End Function

    ''' <summary>
    ''' Builds the same month-by-month jr/jy join, with the same optional weibgu and hcode filters,
    ''' as JinRyo_Rs, and returns the merged rows sorted by chart.
    ''' </summary>
    Public Function JinRyo_jy(ByVal Saup As String, ByVal Start_YM As Date, ByVal End_YM As Date, ByVal Weibgu As String, ByVal Hcode As String) As DataTable
        Dim Ds As New DataSet("Temp_DB")
        Dim Sql As String
        Dim JinRyoDt As New DataTable

        Ds.Tables.Add("Jinryo_jy")

        Dim YYYYMM As String = ""

        JinRyo_jy = Nothing

        Dim CurYM As Date = New Date(Start_YM.Year, Start_YM.Month, 1)

        Do While CurYM <= End_YM
            YYYYMM = Mid(Mtrim(CurYM), 1, 6)

            Sql = ""
            Sql = Sql & " SELECT * "
            Sql = Sql & " FROM jinryo" & Saup & ".jr" & YYYYMM & ", " & "jinryo" & Saup & ".jy" & YYYYMM & ""
            Sql = Sql & " WHERE jr_auto = jy_jrauto"
            Sql = Sql & "   and jr_chart = jy_chart"
            If Weibgu <> "" Then
                Sql = Sql & " and jr_weibgu = '" & MySqlHelper.EscapeString(Weibgu) & "'"
            End If

            If Mid(Mtrim(CurYM), 1, 6) = Mid(Mtrim(Start_YM), 1, 6) Then
                Sql = Sql & " and jr_ymd >= '" & Mtrim(Start_YM) & "'"
            End If

            If Mid(Mtrim(CurYM), 1, 6) = Mid(Mtrim(End_YM), 1, 6) Then
                Sql = Sql & " and jr_ymd <= '" & Mtrim(End_YM) & "'"
            End If

            If Hcode <> "" Then
                Sql = Sql & "   and jy_hcode = '" & MySqlHelper.EscapeString(Hcode) & "'"
            End If

            Sql = Sql & " ORDER BY jr_chart ASC"

            JinRyoDt.Merge(My_SELECT(myCon, Sql, WSREC.JinryoDir & Saup))

            CurYM = CurYM.AddMonths(1)
        Loop

        With JinRyoDt.DefaultView
            .Sort = "jr_chart ASC"
            JinRyoDt = .ToTable
        End With

        JinRyo_jy = JinRyoDt
    End Function

    '가검물 일자
    Public Function JinRyo_GA(ByVal Saup As String, ByVal Start_YM As Date, ByVal End_YM As Date) As DataTable
        ' Same month walk as JinRyo_Rs, but with fixed filters (jr_weibgu '2' and jr_chojae B or
        ' C) in place of the caller's weibgu and hcode filters.
        Dim Ds As New DataSet("Temp_DB")
        Dim Sql As String
        Dim JinRyoDt As New DataTable

        Ds.Tables.Add("Jinryo_jy")

        Dim YYYYMM As String = ""

        JinRyo_GA = Nothing

        Dim CurYM As Date = New Date(Start_YM.Year, Start_YM.Month, 1)

        Do While CurYM <= End_YM
            YYYYMM = Mid(Mtrim(CurYM), 1, 6)

            Sql = ""
            Sql = Sql & " SELECT * "
            Sql = Sql & " FROM jinryo" & Saup & ".jr" & YYYYMM & ", " & "jinryo" & Saup & ".jy" & YYYYMM & ""
            Sql = Sql & " WHERE jr_auto = jy_jrauto"
            Sql = Sql & "   and jr_chart = jy_chart"
            Sql = Sql & "   and jr_weibgu = '2'"
            Sql = Sql & "   and jr_chojae in ('B','C')"

            If Mid(Mtrim(CurYM), 1, 6) = Mid(Mtrim(Start_YM), 1, 6) Then
                Sql = Sql & " and jr_ymd >= '" & Mtrim(Start_YM) & "'"
            End If

            If Mid(Mtrim(CurYM), 1, 6) = Mid(Mtrim(End_YM), 1, 6) Then
                Sql = Sql & " and jr_ymd <= '" & Mtrim(End_YM) & "'"
            End If

            Sql = Sql & " ORDER BY jr_chart ASC"

            JinRyoDt.Merge(My_SELECT(myCon, Sql, WSREC.JinryoDir & Saup))

            CurYM = CurYM.AddMonths(1)
        Loop

        With JinRyoDt.DefaultView
            .Sort = "jr_chart ASC"
            JinRyoDt = .ToTable
        End With

        JinRyo_GA = JinRyoDt
    End Function

    ''' <summary>
    ''' Same month walk and jr/jy join as JinRyo_Rs, except that a non-empty code is a
    ''' comma-separated list matched against jy_yscode through SqlInList.
    ''' </summary>
    Public Function JinRyo_yscode(ByVal Saup As String, ByVal Start_YM As Date, ByVal End_YM As Date, ByVal Weibgu As String, ByVal code As String) As DataTable
        Dim JinRyoDt As New DataTable
        Dim Ds As New DataSet("Temp_DB")
        Dim Sql As String

        Ds.Tables.Add("Jinryo_jy")
        Dim YYYYMM As String = ""

        JinRyo_yscode = Nothing

        Dim CurYM As Date = New Date(Start_YM.Year, Start_YM.Month, 1)

        Do While CurYM <= End_YM
            YYYYMM = Mid(Mtrim(CurYM), 1, 6)

            Sql = ""
            Sql = Sql & " SELECT * "
            Sql = Sql & " FROM jinryo" & Saup & ".jr" & YYYYMM & ", " & "jinryo" & Saup & ".jy" & YYYYMM & ""
            Sql = Sql & " WHERE jr_auto = jy_jrauto"
            Sql = Sql & "   and jr_chart = jy_chart"
            If Weibgu <> "" Then
                Sql = Sql & " and jr_weibgu = '" & MySqlHelper.EscapeString(Weibgu) & "'"
            End If

            If Mid(Mtrim(CurYM), 1, 6) = Mid(Mtrim(Start_YM), 1, 6) Then
                Sql = Sql & " and jr_ymd >= '" & Mtrim(Start_YM) & "'"
            End If

            If Mid(Mtrim(CurYM), 1, 6) = Mid(Mtrim(End_YM), 1, 6) Then
                Sql = Sql & " and jr_ymd <= '" & Mtrim(End_YM) & "'"
            End If

            If code <> "" Then
                ' Example: code "A01, 'B02'" becomes the clause jy_yscode in ('A01','B02').
                Sql = Sql & "   and jy_yscode in (" & SqlInList(code) & ")"
            End If

            Sql = Sql & " ORDER BY jr_chart ASC"

            JinRyoDt.Merge(My_SELECT(myCon, Sql, WSREC.JinryoDir & Saup))

            CurYM = CurYM.AddMonths(1)
        Loop

        With JinRyoDt.DefaultView
            .Sort = "jr_chart ASC"
            JinRyoDt = .ToTable
        End With

        JinRyo_yscode = JinRyoDt
    End Function

    ''' <summary>
    ''' Reads the single per-month js table instead of a join. It filters on the js_ columns,
    ''' matches skcode against the optional code list, and skips rows with an empty js_chart.
    ''' </summary>
    Public Function JinRyo_js(ByVal Saup As String, ByVal Start_YM As Date, ByVal End_YM As Date, ByVal Weibgu As String, ByVal code As String) As DataTable
        Dim JinRyoDt As New DataTable
        Dim Ds As New DataSet("Temp_DB")
        Dim Sql As String

        Ds.Tables.Add("Jinryo_js")
        Dim YYYYMM As String = ""

        JinRyo_js = Nothing

        Dim CurYM As Date = New Date(Start_YM.Year, Start_YM.Month, 1)

        Do While CurYM <= End_YM
            YYYYMM = Mid(Mtrim(CurYM), 1, 6)

            Sql = ""
            Sql = Sql & " SELECT * "
            Sql = Sql & " FROM jinryo" & Saup & ".js" & YYYYMM & ""
            Sql = Sql & " WHERE js_chart <> ''"
            If Weibgu <> "" Then
                Sql = Sql & "   and js_weibgu = '" & MySqlHelper.EscapeString(Weibgu) & "'"
            End If

            If Mid(Mtrim(CurYM), 1, 6) = Mid(Mtrim(Start_YM), 1, 6) Then
                Sql = Sql & " and js_ymd >= '" & Mtrim(Start_YM) & "'"
            End If

            If Mid(Mtrim(CurYM), 1, 6) = Mid(Mtrim(End_YM), 1, 6) Then
                Sql = Sql & " and js_ymd <= '" & Mtrim(End_YM) & "'"
            End If

            If code <> "" Then
                Sql = Sql & "   and js_skcode in (" & SqlInList(code) & ")"
            End If

            Sql = Sql & " ORDER BY js_chart ASC"

            JinRyoDt.Merge(My_SELECT(myCon, Sql, WSREC.JinryoDir & Saup))

            CurYM = CurYM.AddMonths(1)
        Loop

        With JinRyoDt.DefaultView
            .Sort = "js_chart ASC"
            JinRyoDt = .ToTable
        End With

        JinRyo_js = JinRyoDt
    End Function

    ''' <summary>
    ''' Turns a comma-separated list into quoted, escaped SQL literals. Each piece is trimmed and
    ''' one matching pair of outer single or double quotes is removed before escaping. Empty pieces
    ''' are kept, so "A,,B" yields 'A','','B'.
    ''' </summary>
    Private Function SqlInList(ByVal code As String) As String
        Dim items As New List(Of String)
        For Each part As String In code.Split(","c)
            Dim item As String = Trim(part)
            ' The length check keeps a lone quote character from being stripped to a
            ' negative-length substring.
            If item.Length >= 2 AndAlso ((item.StartsWith("'") AndAlso item.EndsWith("'")) OrElse (item.StartsWith("""") AndAlso item.EndsWith(""""))) Then
                item = item.Substring(1, item.Length - 2)
            End If
            items.Add("'" & MySqlHelper.EscapeString(item) & "'")
        Next
        Return String.Join(",", items)
    End Function

    '기간안에 날자를 정수로 바꿔서 가져오기
    Public Function Jinryo_YYYYMM(ByVal YM_From As Date, ByVal YM_To As Date, ByRef YM_Count As Integer) As String
        Dim Z As Date = YM_From

        Do While Z <= YM_To
            YM_Count = YM_Count + 1
            Z = DateAdd(DateInterval.Month, 1, Z)
        Loop
        Jinryo_YYYYMM = YM_Count
    End Function

    '년도로부터 현재년도까지
    Public Sub Birthday_YY(ByVal Comboxname As ComboBox)
        ' Adds one entry for each year from 1900 up to the current year.
        Dim Y As Date = "1900/01/01"
        Dim TY As Date = Now
        Dim Z As Date

        Z = Y
        Do While Z <= TY
            ' The first four characters of CStr(Z) are the year only when the current culture's
            ' short date format starts with the year.
            Comboxname.Items.Add(Mid(CStr(Z), 1, 4))
            Z = DateAdd(DateInterval.Year, 1, Z)
        Loop
    End Sub

    ''' <summary>
    ''' MM_From is a year. The loop walks its twelve months from January and adds characters 5–6 of
    ''' each Mtrim text, the month part, giving twelve two-digit entries.
    ''' </summary>
    Public Sub Birthday_MM(ByVal MM_From As String, ByVal Comboxname As ComboBox)
        Dim MM As Date = CDate(MM_From & "/01/01")
        Dim I As Integer

        For I = 0 To 11
            Comboxname.Items.Add(Mid(Mtrim(MM), 5, 2))
            MM = DateAdd(DateInterval.Month, 1, MM)
        Next
    End Sub

    Public Sub Birthday_DD(ByVal YY_From As Integer, ByVal MM_From As Integer, ByVal Comboxname As ComboBox)
        ' Day 0 of the following month is the last day of MM_From. For month 12, DateSerial rolls
        ' month 13 into January of the next year, so day 0 is the 31st. For February in a leap
        ' year it is the 29th.
        Dim EndDate As String = DateSerial(YY_From, MM_From + 1, 0)
        ' Builds the first of the month as an eight-digit number, then formats it as yyyy/MM/dd so
        ' it converts to a Date.
        Dim DD As Date = Format(CInt(YY_From & Format(MM_From, "00") & "01"), "####/##/##")

        Do While DD <= EndDate
            ' Characters 7–8 of the Mtrim text give two-digit day entries from 01 to the month's
            ' last day.
            Comboxname.Items.Add(Mid(Mtrim(DD), 7, 2))
            DD = DateAdd(DateInterval.Day, 1, DD)
        Loop
    End Sub

    ''' <summary>
    ''' Returns True when piinformation has at least one row for this resident number with pi_chk2 =
    ''' 'T', and False when it has none. The number is matched through the SQL text returned by
    ''' Encryptsql, added without surrounding quotes.
    ''' </summary>
    Friend Function PersonInformationCheck(ByVal Jumin As String) As Boolean

        Dim Sql As String
        Dim PiDt As DataTable

        PersonInformationCheck = True

        Sql = " SELECT pi_ymd FROM piinformation "
        Sql = Sql & " WHERE pi_jumin = " & Encryptsql(Jumin) & " AND pi_chk2 = 'T' "

        PiDt = My_SELECT(myCon, Sql, WSREC.DBDir)
        If PiDt.Rows.Count = 0 Then
            PersonInformationCheck = False
        End If

    End Function

    ''' <summary>
    ''' Validates a reservation send time. Ymd is yyyyMMdd and time is HHmm, and both are compared
    ''' as strings. A past day is rejected. For today, the time must be later than ten minutes from
    ''' now; for example, at 14:00 the value "1410" is rejected and "1411" passes. Any later day
    ''' passes without a time check. Each rejection shows a message before returning False.
    ''' </summary>
    Public Function YmdCheck(ByVal Ymd As String, ByVal time As String) As Boolean


        If Ymd < Format(Now, "yyyyMMdd") Then
            Msg("예약발송은 과거날짜를 선택하실수 없습니다.", MessageBoxButtons.OK, MsgBoxStyle.OkCancel, "")
            YmdCheck = False
            Exit Function
        End If

        Dim nowtime As Date
        nowtime = DateAdd("n", 10, Now)

        If Ymd = Format(Now, "yyyyMMdd") And Ymd & time <= Format(nowtime, "yyyyMMddHHmm") Then
            Msg("예약발송은 현재시간의 10분 후로 가능합니다", MessageBoxButtons.OK, MsgBoxStyle.OkCancel, "")
            YmdCheck = False
            Exit Function
        End If

        YmdCheck = True
    End Function

    Public Function ResevedSMSsendYmd() As String

    End Function

    ''' <summary>
    ''' Hands TableCreate the six table records for the main database path (WSREC.DBDir), all with
    ''' an empty third argument, in one call.
    ''' </summary>
    Public Sub KichoTableCreate()
        Call TableCreate(myCon, New List(Of clsVarSetup.CreateTableRecord) From {
                         New clsVarSetup.CreateTableRecord(WSREC.DBDir, "brsmslist", ""),
                         New clsVarSetup.CreateTableRecord(WSREC.DBDir, "smsmsg", ""),
                         New clsVarSetup.CreateTableRecord(WSREC.DBDir, "smsautosend", ""),
                         New clsVarSetup.CreateTableRecord(WSREC.DBDir, "SMSyj", ""),
                         New clsVarSetup.CreateTableRecord(WSREC.DBDir, "endo", ""),
                         New clsVarSetup.CreateTableRecord(WSREC.DBDir, "yk", "")
                         })
    End Sub

    ''' <summary>
    ''' Replaces region numbers 1–16 in place with fixed three-digit start and end codes from the
    ''' two tables below. Any other number leaves its argument unchanged. CInt raises an error if
    ''' either argument is not numeric.
    ''' </summary>
    Public Sub SiDoFind(ByRef SSiDo As String, ByRef ESiDo As String)

        Select Case CInt(SSiDo)
            Case 1
                SSiDo = "100"
            Case 2
                SSiDo = "200"
            Case 3
                SSiDo = "300"
            Case 4
                SSiDo = "312"
            Case 5
                SSiDo = "360"
            Case 6
                SSiDo = "400"
            Case 7
                SSiDo = "411"
            Case 8
                SSiDo = "500"
            Case 9
                SSiDo = "513"
            Case 10
                SSiDo = "560"
            Case 11
                SSiDo = "600"
            Case 12
                SSiDo = "621"
            Case 13
                SSiDo = "680"
            Case 14
                SSiDo = "690"
            Case 15
                SSiDo = "700"
            Case 16
                SSiDo = "712"
        End Select

        Select Case CInt(ESiDo)
            Case 1
                ESiDo = "158"

            Case 2
                ESiDo = "269"
            Case 3
                ESiDo = "306"
            Case 4
                ESiDo = "357"
            Case 5
                ESiDo = "395"
            Case 6
                ESiDo = "409"
            Case 7
                ESiDo = "487"
            Case 8
                ESiDo = "506"
            Case 9
                ESiDo = "556"
            Case 10
                ESiDo = "597"
            Case 11
                ESiDo = "619"
            Case 12
                ESiDo = "678"
            Case 13
                ESiDo = "689"
            Case 14
                ESiDo = "699"
            Case 15
                ESiDo = "711"
            Case 16
                ESiDo = "799"
        End Select
    End Sub

    ''' <summary>
    ''' Maps a trimmed result code "00"–"03" to Korean error text; any other code, including an
    ''' empty one, gets the generic unspecified-error text. rValue itself is not changed.
    ''' </summary>
    Public Function smsErrorMessage(ByRef rValue As String) As String
        smsErrorMessage = Trim(rValue)

        Select Case smsErrorMessage
            Case "00"
                smsErrorMessage = "DB오류"
            Case "01"
                smsErrorMessage = "비밀번호오류"
            Case "02"
                smsErrorMessage = "미등록가맹점코드오류"
            Case "03"
                smsErrorMessage = "기타오류"
            Case Else
                smsErrorMessage = "지정되지 않은 오류"
        End Select
    End Function

    ''' <summary>
    ''' Maps a trimmed condition code "01"–"13" to a fixed-width label. Every other value, including
    ''' empty, falls through to the Case Else label.
    ''' </summary>
    Public Function JogunNameSeek(ByRef Jogun As String) As String
        JogunNameSeek = Trim(Jogun)

        Select Case JogunNameSeek
            Case "01"
                JogunNameSeek = "신 환  환 자"
            Case "02"
                JogunNameSeek = "당일내원환자"
            Case "03"
                JogunNameSeek = "수 술  환 자"
            Case "04"
                JogunNameSeek = "검 사  환 자"
            Case "05"
                JogunNameSeek = "예 방  접 종"
            Case "06"
                JogunNameSeek = "예 약  환 자"
            Case "07"
                JogunNameSeek = "재 원  환 자"
            Case "08"
                JogunNameSeek = "퇴 원  환 자"
            Case "09"
                JogunNameSeek = "차 트  번 호"
            Case "10"
                JogunNameSeek = "약수가 코 드"
            Case "11"
                JogunNameSeek = "상병별 코 드"
            Case "12"
                JogunNameSeek = "연   령   별"
            Case "13"
                JogunNameSeek = "지   역   별"
            Case Else
                JogunNameSeek = "가 정  간 호"
        End Select
    End Function

    ''' <summary>
    ''' Maps a trimmed reservation type "00"–"06" to a fixed-width label; any other value gets the
    ''' general-treatment label.
    ''' </summary>
    Public Function YeyakNameSeek(ByRef Gubun As String) As String
        YeyakNameSeek = Trim(Gubun)

        Select Case YeyakNameSeek
            Case "00"
                YeyakNameSeek = "전          체"
            Case "01"
                YeyakNameSeek = "수          술"
            Case "02"
                YeyakNameSeek = "예 방  접 종"
            Case "03"
                YeyakNameSeek = "검          사"
            Case "04"
                YeyakNameSeek = "물 리  치 료"
            Case "05"
                YeyakNameSeek = "방    사   선"
            Case "06"
                YeyakNameSeek = "내    시   경"
            Case Else
                YeyakNameSeek = "일 반  진 료"
        End Select
    End Function

    ''' <summary>
    ''' Returns the highest sms_num among brsmslist rows whose sms_sendymd begins with Ymd; it does
    ''' not add one. An aggregate without GROUP BY returns one row, so a day with no messages gives
    ''' 0 through ifnull rather than reaching the Else branch.
    ''' </summary>
    Public Function FindMaxNum(ByVal Ymd As String) As String
        Dim Sql As String
        Dim rs As DataTable

        Sql = String.Format(" SELECT ifnull(Max(sms_num), 0) as num FROM brsmslist WHERE sms_sendymd like '{0}%'", MySqlHelper.EscapeString(Ymd))

        rs = My_SELECT(myCon, Sql, WSREC.DBDir)
        If rs.Rows.Count <> 0 Then
            FindMaxNum = rs.Rows(0).Item("num")
        Else
            FindMaxNum = 1
        End If

    End Function

    ''' <summary>
    ''' Scans the first sheet from row 0 through the last row holding data and returns True at the
    ''' first row whose column 2 (name) and column 3 (phone) equal the given pair. Both sides are
    ''' trimmed before comparing, and empty cells compare as empty text.
    ''' </summary>
    Friend Function SmsDuplicate(ByVal sprList As FpSpread, ByVal Name As String, ByVal HpPhone As String) As Boolean

        Dim i As Integer
        Dim smName As String = ""
        Dim smHp As String = ""
        With sprList.Sheets(0)
            For i = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                smName = .Cells(i, 2).Value
                smHp = .Cells(i, 3).Value
                If Trim(Name) = Trim(smName) And Trim(smHp) = Trim(HpPhone) Then
                    SmsDuplicate = True
                    Exit Function
                End If
            Next
        End With
        SmsDuplicate = False
    End Function

End Module
