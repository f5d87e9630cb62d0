' Queries on the wj table: the birthday extremes, a filtered listing that carries the preferred
' contact number, the distinct ages in a birthday range, and an update of a record's mobile
' number. Each method builds its SQL as text and runs it through modCommon with myCon.
Imports System.Collections.Generic
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient

Public Class WjRepository
    Public Shared Function GetBirthAgeMax() As String
        Dim SQL As String
        Dim rs As DataTable

        ' The earliest birthday belongs to the oldest person, hence the maximum age. An aggregate
        ' without GROUP BY returns one row even on an empty table, and & "" turns its NULL into an
        ' empty string.
        SQL = "SELECT MIN(wj_birthday) birthday FROM wj"
        rs = My_SELECT(myCon, SQL, WSREC.DBDir)
        If (rs.Rows.Count > 0) Then Return Trim(rs.Rows(0)("birthday") & "")
        Return ""

    End Function
    Public Shared Function GetBirthAgeMin() As String
        Dim SQL As String
        Dim rs As DataTable

        SQL = "SELECT MAX(wj_birthday) birthday FROM wj"
        rs = My_SELECT(myCon, SQL, WSREC.DBDir)
        If (rs.Rows.Count > 0) Then Return Trim(rs.Rows(0)("birthday") & "")
        Return ""
    End Function

    Public Shared Function GetWjAllTable(Jinchal As String, sexkind As SearchKindOfSex, startBirth As String, endBirth As String) As DataTable
        Dim SQL As String
        ' wj_chart = wj_chart gives the WHERE a starting condition, so each optional filter can be
        ' appended with AND. tel prefers bo_tel when a bohojalist row with bo_sms 1 exists.
        SQL = String.Format("
SELECT DISTINCT wj_chart, wj_suname, wj_email, wj_hptel, wj_enctype, wj_tel, wj_sex, wj_birthday, wj_jumin enc_jumin, {0},
(case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel 
FROM {1}.wj left join {2}.bohojalist on wj_chart = bo_chart and bo_sms = '1' 
WHERE wj_chart = wj_chart AND wj_etc5 <> '1' ",
                                   Decryptsql("wj_jumin", "wj_jumin"), WSREC.DBDir, WSREC.DBDir)

        If Not startBirth = Nothing AndAlso Not endBirth = Nothing Then
            SQL = SQL & String.Format("
AND wj_birthday >= '{0}'
ANd wj_birthday <= '{1}'", MySqlHelper.EscapeString(startBirth), MySqlHelper.EscapeString(endBirth))
        End If

        If Not Trim(Jinchal) = "00" Then
            SQL = SQL & String.Format(" And wj_jinchal = {0}", Val(Jinchal))
        End If

        Select Case sexkind
            Case SearchKindOfSex.남자, SearchKindOfSex.여자
                Dim sexCode As String
                If sexkind = SearchKindOfSex.남자 Then sexCode = "M" Else sexCode = "F"
                SQL = SQL & String.Format(" And wj_sex = '{0}' ", sexCode)
        End Select

        SQL = SQL & " ORDER BY wj_chart "
        Return modCommon.My_SELECT(myCon, SQL, "")
    End Function


    Public Shared Function GetAges(ymd As String, startYmd As String, endYmd As String) As List(Of Integer)
        Dim SQL = String.Format("
SELECT IFNULL(wj_birthday, '') birth FROM wj
WHERE wj_birthday >= '{0}'
AND wj_birthday <= '{1}'", MySqlHelper.EscapeString(startYmd & ""), MySqlHelper.EscapeString(endYmd & ""))
        Using mReader = modCommon.MyReader(myCon, SQL, WSREC.DBDir)
            ' The HashSet drops repeats, so two birthdays that both give age 40 yield one 40; the
            ' returned list is not sorted.
            Dim ages As HashSet(Of Integer) = New HashSet(Of Integer)()
            While mReader.Read()
                Dim birth As String = mReader("birth")
                Dim age = modCommon.AgeCalculate2(ymd, birth)
                ages.Add(age)
            End While
            Return ages.ToList()
        End Using
    End Function

    Public Shared Sub UpdateHpTel(chart As String, hpTel As String)
        ' Every wj row with that chart gets the new number.
        Dim SQL As String = String.Format(" UPDATE wj SET wj_hptel ='{0}' WHERE wj_chart ='{1}' ", MySqlHelper.EscapeString(hpTel & ""), MySqlHelper.EscapeString(chart & ""))
        modCommon.My_EXECUTE(myCon, SQL, WSREC.DBDir)
    End Sub
End Class
