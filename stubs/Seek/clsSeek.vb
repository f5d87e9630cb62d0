' Stand-in for the maker's search dialogs pelnodexSeek.dll / cspSeek.dll (not available here): class clsSeek,
' created late-bound by DllReflection(dllFile, "clsSeek"); each method shows a search dialog over the
' clinic tables (database WSREC.DBDir through the caller's MySqlConnection) and hands the pick back
' through its ByRef arguments. Each returns True when a row was picked, False when cancelled or empty.
Imports MySql.Data.MySqlClient

Namespace pelnodexSeek

    Public Class clsSeek

        ''' <summary>
        ''' Patient search by chart number or name. Result = 8-character chart, two spaces, then the
        ''' patient's name (or the insured person's name when Gubun is "피보험자성명"); callers take
        ''' Left(Result, 8) and Mid(Result, 11). Result's value on entry fills the search box.
        ''' </summary>
        Public Function InjukSearch(WSREC As Object, con As Object, Gubun As String, ByRef Result As String,
                                    Optional Etc As String = "") As Boolean
            Dim db As String = DbName(WSREC, con)
            Dim row As DataRow = Pick(con, "수진자 검색 (" & Gubun & ")", Result,
                "SELECT w.wj_chart AS `차트번호`, w.wj_suname AS `수진자명`, IFNULL(b.bh_piboname, '') AS `피보험자성명`," &
                " w.wj_birthday AS `생년월일`, w.wj_hptel AS `휴대폰`" &
                " FROM `" & db & "`.wj w LEFT JOIN `" & db & "`.bh b ON b.bh_chart = w.wj_chart" &
                "  AND b.bh_chymd = (SELECT MAX(bh_chymd) FROM `" & db & "`.bh WHERE bh_chart = w.wj_chart)" &
                " WHERE w.wj_chart LIKE @p OR w.wj_suname LIKE @q OR b.bh_piboname LIKE @q" &
                " ORDER BY w.wj_chart LIMIT 500")
            If row Is Nothing Then Return False
            Dim name As String = If(Gubun = "피보험자성명", row(2) & "", row(1) & "")
            Result = Left(row(0) & Space(8), 8) & "  " & name
            Return True
        End Function

        ''' <summary>
        ''' Diagnosis code search in sk (hsk when Gubun is "H"), newest name per code.
        ''' Code gets the code, Name its Korean name.
        ''' </summary>
        Public Function SkSearch(WSREC As Object, con As Object, Gubun As String, ByRef Code As String,
                                 ByRef Name As String) As Boolean
            Dim t As String = "`" & DbName(WSREC, con) & "`." & If(Trim(Gubun) = "H", "hsk", "sk")
            Dim row As DataRow = Pick(con, "상병코드 검색", Code,
                "SELECT s.sk_code AS `상병코드`, s.sk_kormyung AS `상병명` FROM " & t & " s" &
                " WHERE (s.sk_code LIKE @p OR s.sk_kormyung LIKE @q)" &
                " AND s.sk_ymd = (SELECT MAX(sk_ymd) FROM " & t & " WHERE sk_code = s.sk_code)" &
                " ORDER BY s.sk_code LIMIT 500")
            If row Is Nothing Then Return False
            Code = row(0) & ""
            Name = row(1) & ""
            Return True
        End Function

        ''' <summary>
        ''' Fee code search in jk (hjk when Gubun is "H"), newest name per code. Code gets the code.
        ''' Kind and SeekText come from the callers as ""; SeekText (or Code) fills the search box.
        ''' </summary>
        Public Function YsSearch(WSREC As Object, con As Object, Kind As String, SeekText As String,
                                 ByRef Code As String, Optional Gubun As String = "Y") As Boolean
            Dim t As String = "`" & DbName(WSREC, con) & "`." & If(Trim(Gubun) = "H", "hjk", "jk")
            Dim row As DataRow = Pick(con, "수가코드 검색", If(Trim(Code & "") <> "", Code, SeekText),
                "SELECT j.jk_code AS `수가코드`, j.jk_kormyung AS `명칭` FROM " & t & " j" &
                " WHERE (j.jk_code LIKE @p OR j.jk_kormyung LIKE @q)" &
                " AND j.jk_ymd = (SELECT MAX(jk_ymd) FROM " & t & " WHERE jk_code = j.jk_code)" &
                " ORDER BY j.jk_code LIMIT 500")
            If row Is Nothing Then Return False
            Code = row(0) & ""
            Return True
        End Function

        ''' <summary>
        ''' Postcode search in pt. Short form (WSREC, con, Gubun, Code); long form also fills Name
        ''' with the area name and clears Juso and Bunji (callers show Name &amp; Juso, then Bunji).
        ''' Code gets the postcode digits as stored (5 or 6).
        ''' </summary>
        Public Function PTSearch(WSREC As Object, con As Object, Gubun As String, ByRef Code As String,
                                 Optional Arg5 As String = "", Optional Arg6 As String = "",
                                 Optional ByRef Name As String = "", Optional ByRef Juso As String = "",
                                 Optional Arg9 As String = "", Optional ByRef Bunji As String = "",
                                 Optional Arg11 As String = "") As Boolean
            Dim db As String = DbName(WSREC, con)
            Dim row As DataRow = Pick(con, "우편번호 검색", Replace(Code & "", "-", ""),
                "SELECT pt_post AS `우편번호`, pt_myung AS `주소` FROM `" & db & "`.pt" &
                " WHERE pt_post LIKE @p OR pt_myung LIKE @q ORDER BY pt_post LIMIT 500")
            If row Is Nothing Then Return False
            Code = row(0) & ""
            Name = row(1) & ""
            Juso = ""
            Bunji = ""
            Return True
        End Function

        ' WSREC.DBDir read late-bound; the connection's current database when it is empty.
        Private Shared Function DbName(WSREC As Object, con As Object) As String
            Dim db As String = ""
            Try
                db = Trim(WSREC.DBDir & "")
            Catch ex As Exception
            End Try
            If db = "" Then db = CType(con, MySqlConnection).Database
            Return Replace(db, "`", "")
        End Function

        ' Shows the dialog; @p = typed text + "%", @q = "%" + typed text + "%".
        Private Shared Function Pick(con As Object, title As String, seekText As String, sql As String) As DataRow
            Dim search As Func(Of String, DataTable) =
                Function(s As String) As DataTable
                    Dim table As New DataTable()
                    Try
                        Dim c As MySqlConnection = CType(con, MySqlConnection)
                        If c.State <> ConnectionState.Open Then c.Open()
                        Using cmd As New MySqlCommand(sql, c)
                            cmd.Parameters.AddWithValue("@p", s & "%")
                            cmd.Parameters.AddWithValue("@q", "%" & s & "%")
                            Using da As New MySqlDataAdapter(cmd)
                                da.Fill(table)
                            End Using
                        End Using
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try
                    Return table
                End Function
            Using frm As New frmSeek(title, Trim(seekText & ""), search)
                If frm.ShowDialog() = DialogResult.OK Then Return frm.SelectedRow
            End Using
            Return Nothing
        End Function
    End Class

End Namespace
