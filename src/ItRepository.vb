' Builds and runs one query that lists wj records linked to it rows for a business code whose
' period overlaps the search dates. Optional birthday, jinchal and sex filters are appended as
' text.
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient
Public Class ItRepository
    Public Shared Function GetItTable(saup As String, Symd As String, Eymd As String, Jinchal As String, sexkind As SearchKindOfSex, startBirth As String, endBirth As String) As DataTable
        Dim SQL As String
        ' it_ibymd <= Eymd and it_teymd >= Symd keep any row whose period overlaps the range. tel
        ' prefers bo_tel when a bohojalist row with bo_sms 1 exists.
        SQL = String.Format(" 
SELECT DISTINCT A.wj_chart, A.wj_suname, A.wj_email, A.wj_hptel, A.wj_tel, A.wj_enctype, A.wj_jumin enc_jumin, 
       A.wj_tel, A.wj_sex, A.wj_birthday, 
       {0}, (case when wj_chart = bo_chart and bo_sms = '1' then bo_tel else wj_hptel end) as tel  
FROM {1}.it B 
INNER JOIN {2}.wj A
ON B.it_chart = A.wj_chart 
LEFT JOIN {3}.bohojalist 
ON wj_chart = bo_chart and bo_sms = '1' 
WHERE B.it_saup = '{4}' 
AND B.it_ibymd <= '{5}'
And B.it_teymd >= '{6}' AND wj_etc5 <> '1' ",
                            Decryptsql("A.wj_jumin", "wj_jumin"), WSREC.DBDir, WSREC.DBDir, WSREC.DBDir,
                            MySqlHelper.EscapeString(saup & ""), MySqlHelper.EscapeString(Eymd & ""), MySqlHelper.EscapeString(Symd & ""))

        ' VB treats an empty string as equal to Nothing, so blank bounds also skip this filter.
        If Not startBirth = Nothing AndAlso Not endBirth = Nothing Then
            SQL = SQL & String.Format("
AND A.wj_birthday >= '{0}'
AND A.wj_birthday <= '{1}'", MySqlHelper.EscapeString(startBirth), MySqlHelper.EscapeString(endBirth))
        End If

        ' 00 means no filter; any other code goes in unquoted through Val.
        If Not Trim(Jinchal) = "00" Then
            SQL = SQL & String.Format("
AND B.it_jinchal = {0}", Val(Jinchal))
        End If

        Select Case sexkind
            Case SearchKindOfSex.남자, SearchKindOfSex.여자
                Dim sexCode As String
                If sexkind = SearchKindOfSex.남자 Then sexCode = "M" Else sexCode = "F"
                SQL = SQL & String.Format(" AND A.wj_sex = '{0}' ", sexCode)
        End Select

        Return modCommon.My_SELECT(myCon, SQL, "")

    End Function
End Class
