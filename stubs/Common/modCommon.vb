' Stand-in for the maker's common library pelnodexModCommon.dll / cspModCommon.dll (not available here):
' module modCommon, the members the module's files call.
'
' What it stands in for
'   The clinic program's maker ships one common library under two names, pelnodexModCommon and
'   cspModCommon. This file is compiled twice: by pelnodexModCommon.vbproj into namespace
'   pelnodexModCommon, and by cspModCommon.vbproj (DefineConstants CSP) into namespace cspModCommon.
'   In the CSP build the globals are properties that forward to pelnodexModCommon.modCommon's, so
'   both names share one connection and one set of settings; the methods are the same code.
'
'   Globals      myCon (MySqlConnection, opened by the host), WSREC (settings), WKSREC() (businesses
'                by number, "01" -> 1), BaseListR (basic-list settings), BasePath (program folder).
'   MySQL        My_SELECT, My_EXECUTE (4th argument: LAST_INSERT_ID), My_Reader / MyReader,
'                TableExist, TableExists, TableCreate (table definitions in TableDdl.vb; monthly
'                tables jrYYYYMM / jyYYYYMM / jsYYYYMM are made LIKE jr_template / jy_template /
'                js_template of the same database).
'   SQL Server   MSSQLConnection2, MSSQL_EXECUTE (the SMS / Kakao gateway).
'   Other        Msg (message box), LoginLogInsert / LoginLogInsert_Out (table loginlog),
'                DllReflection (plug-in DLL from the program folder).
'   Text, dates  GetStr, HLen, Mtrim, Dtrim, RemoveNonNumericChar, GetOnlyNumber, AgeCalculate2,
'                IsCellPhoneNumber, getDate, NalsuGaesan, GetHanbangBySaup, TxtSelectALL.
'   Resident numbers: the maker's encryption can't be had, so they are stored as they are:
'                Encryptsql(v) gives the quoted literal, Decryptsql(col, alias) "col AS alias",
'                DecryptValue(v, type) the value itself.
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports MySql.Data.MySqlClient
Imports pelnodexVarSetup

#If CSP Then
Namespace cspModCommon
#Else
Namespace pelnodexModCommon
#End If

    Public Module modCommon

#Region "Globals"
#If CSP Then
        Public Property myCon As MySqlConnection
            Get
                Return Global.pelnodexModCommon.modCommon.myCon
            End Get
            Set(value As MySqlConnection)
                Global.pelnodexModCommon.modCommon.myCon = value
            End Set
        End Property

        Public Property WSREC As clsVarSetup.SetupRecord
            Get
                Return Global.pelnodexModCommon.modCommon.WSREC
            End Get
            Set(value As clsVarSetup.SetupRecord)
                Global.pelnodexModCommon.modCommon.WSREC = value
            End Set
        End Property

        Public Property WKSREC As clsVarSetup.KwaSuRec()
            Get
                Return Global.pelnodexModCommon.modCommon.WKSREC
            End Get
            Set(value As clsVarSetup.KwaSuRec())
                Global.pelnodexModCommon.modCommon.WKSREC = value
            End Set
        End Property

        Public Property BaseListR As clsVarSetup.BaseListRecord
            Get
                Return Global.pelnodexModCommon.modCommon.BaseListR
            End Get
            Set(value As clsVarSetup.BaseListRecord)
                Global.pelnodexModCommon.modCommon.BaseListR = value
            End Set
        End Property

        Public Property BasePath As String
            Get
                Return Global.pelnodexModCommon.modCommon.BasePath
            End Get
            Set(value As String)
                Global.pelnodexModCommon.modCommon.BasePath = value
            End Set
        End Property
#Else
        Public myCon As MySqlConnection
        Public WSREC As New clsVarSetup.SetupRecord
        ' Index = business number; every slot holds a record so that reading one never fails.
        Public WKSREC() As clsVarSetup.KwaSuRec = NewBusinesses(99)
        Public BaseListR As New clsVarSetup.BaseListRecord
        ' The program's base folder, without a trailing separator (callers add "\smslist").
        Public BasePath As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)

        Private Function NewBusinesses(last As Integer) As clsVarSetup.KwaSuRec()
            Dim a(last) As clsVarSetup.KwaSuRec
            For i As Integer = 0 To last
                a(i) = New clsVarSetup.KwaSuRec
            Next
            Return a
        End Function
#End If
#End Region

#Region "MySQL"
        ' Opens the connection if needed and switches to db ("" keeps the current database).
        Private Sub UseDb(con As MySqlConnection, db As String)
            If con.State <> ConnectionState.Open Then con.Open()
            If db <> "" AndAlso Not String.Equals(con.Database, db, StringComparison.OrdinalIgnoreCase) Then
                con.ChangeDatabase(db)
            End If
        End Sub

        Public Function My_SELECT(con As MySqlConnection, sql As String, db As String) As DataTable
            UseDb(con, db)
            Dim dt As New DataTable
            Using da As New MySqlDataAdapter(sql, con)
                da.Fill(dt)
            End Using
            Return dt
        End Function

        ' Runs a statement and returns the rows affected; lastId receives LAST_INSERT_ID.
        Public Function My_EXECUTE(con As MySqlConnection, sql As String, db As String, Optional ByRef lastId As Integer = 0) As Integer
            UseDb(con, db)
            Using cmd As New MySqlCommand(sql, con)
                Dim n As Integer = cmd.ExecuteNonQuery()
                lastId = CInt(cmd.LastInsertedId)
                Return n
            End Using
        End Function

        Public Function My_Reader(con As MySqlConnection, sql As String, db As String) As MySqlDataReader
            UseDb(con, db)
            Using cmd As New MySqlCommand(sql, con)
                Return cmd.ExecuteReader()
            End Using
        End Function

        Public Function MyReader(con As MySqlConnection, sql As String, db As String) As MySqlDataReader
            Return My_Reader(con, sql, db)
        End Function

        Private Function Exists(con As MySqlConnection, db As String, table As String) As Boolean
            If con.State <> ConnectionState.Open Then con.Open()
            If db = "" Then db = con.Database
            Using cmd As New MySqlCommand("SELECT COUNT(*) FROM information_schema.TABLES " &
                                          "WHERE LOWER(TABLE_SCHEMA) = LOWER(@db) AND LOWER(TABLE_NAME) = LOWER(@t)", con)
                cmd.Parameters.AddWithValue("@db", db)
                cmd.Parameters.AddWithValue("@t", table)
                Return CLng(cmd.ExecuteScalar()) > 0
            End Using
        End Function

        ' True if db.table exists; with create, a missing table is made first (kind "" from its
        ' definition, kind "jinryo"/"han" from the monthly template).
        Public Function TableExist(con As MySqlConnection, kind As String, db As String, table As String, Optional create As Boolean = False) As Boolean
            If Exists(con, db, table) Then Return True
            If Not create Then Return False
            TableCreate(con, kind, db, table)
            Return Exists(con, db, table)
        End Function

        Public Function TableExists(db As String, table As String) As Boolean
            Return Exists(myCon, db, table)
        End Function

        ' Creates db.table if missing. Kind "": a table this library defines (TableDdl.vb);
        ' kind "jinryo"/"han": a monthly table (e.g. jr202401) made LIKE jr_template of that database.
        Public Function TableCreate(con As MySqlConnection, kind As String, db As String, table As String) As Boolean
            Dim name As String = QName(db, LCase(Trim(table)))
            Dim sql As String
            If kind <> "" Then
                sql = "CREATE TABLE IF NOT EXISTS " & name & " LIKE " & QName(db, LCase(Left(Trim(table), 2)) & "_template")
            Else
                Dim ddl As String = TableDdl.Ddl(table)
                If ddl Is Nothing Then
                    Msg("테이블 정의를 찾을 수 없습니다: " & table)
                    Return False
                End If
                sql = String.Format(ddl, name)
            End If
            My_EXECUTE(con, sql, "")
            Return True
        End Function

        Public Sub TableCreate(con As MySqlConnection, tables As List(Of clsVarSetup.CreateTableRecord))
            For Each t As clsVarSetup.CreateTableRecord In tables
                TableCreate(con, t.Kind, t.DB, t.Table)
            Next
        End Sub

        Private Function QName(db As String, table As String) As String
            If db = "" Then Return "`" & table & "`"
            Return "`" & db & "`.`" & table & "`"
        End Function
#End Region

#Region "SQL Server"
        ' Opens the SMS / Kakao gateway on SQL Server: id and pw from WSREC.Setup220 / 221, ip and
        ' port from WSREC.Setup222 ("ip,port"). False (after a message) if it can't be opened.
        Public Function MSSQLConnection2(ByRef con As SqlConnection, id As String, pw As String, ip As String, port As String) As Boolean
            Try
                If con Is Nothing Then con = New SqlConnection
                If con.State <> ConnectionState.Closed Then con.Close()
                Dim source As String = Trim(ip)
                If Trim(port) <> "" Then source &= "," & Trim(port)
                con.ConnectionString = "Data Source=" & source & ";User ID=" & id & ";Password=" & pw &
                                       ";Encrypt=False;Connect Timeout=5"
                con.Open()
                Return True
            Catch ex As Exception
                Msg("SMS 서버에 연결할 수 없습니다." & vbCrLf & ex.Message)
                Return False
            End Try
        End Function

        Public Function MSSQL_EXECUTE(con As SqlConnection, sql As String, db As String) As Integer
            If con.State <> ConnectionState.Open Then con.Open()
            If db <> "" Then con.ChangeDatabase(db)
            Using cmd As New SqlCommand(sql, con)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function
#End Region

#Region "Message box, login log, plug-ins"
        ' kind is accepted as the callers pass it (always 1) and not otherwise used.
        Public Function Msg(text As String, Optional buttons As MessageBoxButtons = MessageBoxButtons.OK,
                            Optional kind As Integer = 1, Optional caption As String = "") As DialogResult
            If caption = "" Then caption = "알림"
            Dim icon As MessageBoxIcon = If(buttons = MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxIcon.Question)
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

        ' Logs the user's entry into a program (table loginlog in WSREC.DBDir) and returns the row id.
        Public Function LoginLogInsert(user As clsVarSetup.userRecord, program As String) As Integer
            Dim id As Integer
            Dim uid As String = "", uname As String = ""
            If user IsNot Nothing Then uid = user.UserId & "" : uname = user.UserName & ""
            TableCreate(myCon, "", WSREC.DBDir, "loginlog")
            My_EXECUTE(myCon, "INSERT INTO loginlog (ll_userid, ll_username, ll_program, ll_indate) VALUES ('" &
                       MySqlHelper.EscapeString(uid) & "', '" & MySqlHelper.EscapeString(uname) & "', '" &
                       MySqlHelper.EscapeString(program & "") & "', NOW())", WSREC.DBDir, id)
            Return id
        End Function

        ' Writes the exit time into the row LoginLogInsert returned.
        Public Sub LoginLogInsert_Out(id As Integer, user As clsVarSetup.userRecord, program As String)
            If id <= 0 Then Exit Sub
            My_EXECUTE(myCon, "UPDATE loginlog SET ll_outdate = NOW() WHERE ll_auto = " & id, WSREC.DBDir)
        End Sub

        ' Loads dllFile from the program folder and creates its class className (Name or FullName).
        Public Function DllReflection(dllFile As String, className As String) As Object
            Dim file As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, dllFile)
            If Not IO.File.Exists(file) Then
                Msg(dllFile & " 파일을 찾을 수 없습니다.")
                Return Nothing
            End If
            For Each t As Type In Assembly.LoadFrom(file).GetTypes()
                If t.Name = className OrElse t.FullName = className Then Return Activator.CreateInstance(t)
            Next
            Msg(dllFile & " 에 " & className & " 이(가) 없습니다.")
            Return Nothing
        End Function
#End Region

#Region "Text and dates"
        ' Makes text safe inside a quoted SQL literal (quotes doubled; MySQL and SQL Server both
        ' read '' as one quote). n > 0 also cuts the text to n characters.
        Public Function GetStr(s As String, n As Integer) As String
            s = s & ""
            If n > 0 AndAlso s.Length > n Then s = s.Substring(0, n)
            Return s.Replace("'", "''")
        End Function

        ' Length in bytes as the SMS limits count it: Hangul and other non-ASCII characters are 2.
        Public Function HLen(s As String) As Integer
            s = s & ""
            Try
                Return Encoding.GetEncoding(949).GetByteCount(s)
            Catch ex As Exception
                Dim n As Integer
                For Each c As Char In s
                    n += If(AscW(c) > 127, 2, 1)
                Next
                Return n
            End Try
        End Function

        ' A date (or date text such as "2024-01-05") as "yyyyMMdd" / the text without separators.
        Public Function Mtrim(value As Object) As String
            If TypeOf value Is Date Then Return CDate(value).ToString("yyyyMMdd", CultureInfo.InvariantCulture)
            Dim s As String = Trim(value & "")
            For Each sep As String In {"-", "/", ".", ":", " "}
                s = s.Replace(sep, "")
            Next
            Return s
        End Function

        ' "yyyyMMdd" as "yyyy-MM-dd"; other text is returned as it is.
        Public Function Dtrim(ymd As String) As String
            ymd = Trim(ymd & "")
            If ymd.Length = 8 AndAlso IsNumeric(ymd) Then Return ymd.Substring(0, 4) & "-" & ymd.Substring(4, 2) & "-" & ymd.Substring(6, 2)
            Return ymd
        End Function

        ' The digits of s, nothing else.
        Public Function RemoveNonNumericChar(s As String) As String
            Dim sb As New StringBuilder
            For Each c As Char In s & ""
                If c >= "0"c AndAlso c <= "9"c Then sb.Append(c)
            Next
            Return sb.ToString()
        End Function

        Public Function GetOnlyNumber(s As String) As String
            Return RemoveNonNumericChar(s)
        End Function

        ' Age in full years on baseYmd of someone born on birthYmd (both yyyyMMdd); 0 if either is not a date.
        Public Function AgeCalculate2(baseYmd As String, birthYmd As String) As Integer
            Dim b As String = Left(Mtrim(baseYmd), 8), r As String = Left(Mtrim(birthYmd), 8)
            If b.Length <> 8 OrElse r.Length <> 8 OrElse Not IsNumeric(b) OrElse Not IsNumeric(r) Then Return 0
            Dim age As Long = (CLng(b) - CLng(r)) \ 10000
            Return CInt(Math.Max(age, 0))
        End Function

        ' A Korean mobile number: 010, 011, 016, 017, 018 or 019 followed by 7 or 8 digits.
        Public Function IsCellPhoneNumber(s As String) As Boolean
            Return RegularExpressions.Regex.IsMatch(RemoveNonNumericChar(s), "^01[016789][0-9]{7,8}$")
        End Function

        ' "yyyyMMdd[HHmm[ss]]" as a date, or def if it is not one.
        Public Function getDate(s As String, def As DateTime) As DateTime
            Dim d As DateTime
            If DateTime.TryParseExact(RemoveNonNumericChar(s), {"yyyyMMddHHmmss", "yyyyMMddHHmm", "yyyyMMdd"},
                                      CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
            Return def
        End Function

        ' Days in the month of "yyyyMM..." (0 if it is not a month).
        Public Function NalsuGaesan(yyyymm As String) As Integer
            Dim s As String = Left(Trim(yyyymm & ""), 6)
            If s.Length <> 6 OrElse Not IsNumeric(s) Then Return 0
            Dim y As Integer = CInt(s.Substring(0, 4)), m As Integer = CInt(s.Substring(4, 2))
            If y < 1 OrElse m < 1 OrElse m > 12 Then Return 0
            Return DateTime.DaysInMonth(y, m)
        End Function

        ' True if business saup ("01".."99") is a Korean-medicine (한방) one: its WKSREC record has
        ' kSetup11 = "Y" (the same flag that switches the seek dialogs to mode "H").
        Public Function GetHanbangBySaup(saup As String) As Boolean
            Dim i As Integer = CInt(Val(saup & ""))
            Dim recs As clsVarSetup.KwaSuRec() = WKSREC
            If recs Is Nothing OrElse i < 0 OrElse i > UBound(recs) OrElse recs(i) Is Nothing Then Return False
            Return UCase(Trim(recs(i).kSetup11 & "")) = "Y"
        End Function

        ' Each box selects all its text when it gets the focus.
        Public Sub TxtSelectALL(ParamArray boxes() As Control)
            For Each b As Control In boxes
                AddHandler b.Enter, AddressOf SelectAllOnEnter
            Next
        End Sub

        Private Sub SelectAllOnEnter(sender As Object, e As EventArgs)
            Dim c As Control = DirectCast(sender, Control)
            c.BeginInvoke(New MethodInvoker(Sub()
                                                Dim box As Object = c
                                                box.SelectAll()
                                            End Sub))
        End Sub
#End Region

#Region "Resident numbers (stored as they are)"
        Public Function Encryptsql(value As String) As String
            Return "'" & MySqlHelper.EscapeString(value & "") & "'"
        End Function

        Public Function Decryptsql(col As String, [alias] As String) As String
            Return col & " AS " & [alias]
        End Function

        Public Function DecryptValue(value As String, encType As String) As String
            Return value
        End Function
#End Region

    End Module

End Namespace
