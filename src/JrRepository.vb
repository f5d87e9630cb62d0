' Queries the table named by jinDb and jTable for rows of one business code with jr_dd inside a
' date range, joined to wj and bohojalist. Optional filters are appended before the query runs
' against jinDb.
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient
Public Class JrRepository
    Public Shared Function GetJinyoTable(jinDb As String, jTable As String, saup As String, Cymd As String, StDD As String, LtDD As String, Weibgu As String, Jinchal As String, sexkind As SearchKindOfSex, startBirth As String, endBirth As String) As DataTable
        ' Unlike the other repositories, tel falls back to the string 0, not wj_hptel, when no
        ' bohojalist row with bo_sms 1 matches.
        Dim mQuery = String.Format("
SELECT DISTINCT A.wj_chart, A.wj_suname, A.wj_email, A.wj_hptel, A.wj_tel, A.wj_enctype, A.wj_sex, A.wj_birthday, A.wj_jumin enc_jumin, {0},
       (CASE WHEN A.wj_chart = D.bo_chart AND D.bo_sms = '1' 
             THEN D.bo_tel 
             ELSE '0' 
             END
       ) AS tel ,
       C.jr_dd
FROM {1}.{2} C
INNER JOIN {3}.wj A 
ON C.jr_chart = A.wj_chart
LEFT JOIN {4}.bohojalist D 
ON A.wj_chart = D.bo_chart AND D.bo_sms = '1'  
WHERE C.jr_saup = '{5}' AND C.jr_dd >= '{6}' AND C.jr_dd <= '{7}' AND wj_etc5 <> '1'",
                                    Decryptsql("A.wj_jumin", "wj_jumin"), jinDb, jTable, WSREC.DBDir, WSREC.DBDir,
                                    MySqlHelper.EscapeString(saup & ""), MySqlHelper.EscapeString(StDD & ""), MySqlHelper.EscapeString(LtDD & ""))

        ' Empty strings compare equal to Nothing in VB, so a blank bound skips the birthday
        ' filter.
        If Not startBirth = Nothing AndAlso Not endBirth = Nothing Then
            mQuery = mQuery & String.Format("
      AND A.wj_birthday >= '{0}'
      And A.wj_birthday <= '{1}'", MySqlHelper.EscapeString(startBirth), MySqlHelper.EscapeString(endBirth))
        End If

        ' Weibgu 0 and Jinchal 00 mean no filter. Other values go in as numbers through Val, so 03
        ' becomes 3.
        If Not Trim(Weibgu) = "0" Then
            mQuery = mQuery & String.Format(" AND C.jr_weibgu = {0}", Val(Weibgu))
        End If

        If Not Trim(Jinchal) = "00" Then
            mQuery = mQuery & String.Format(" AND C.jr_jinchal = {0}", Val(Jinchal))
        End If

        Select Case sexkind
            Case SearchKindOfSex.남자, SearchKindOfSex.여자
                Dim sexCode As String
                If sexkind = SearchKindOfSex.남자 Then sexCode = "M" Else sexCode = "F"
                mQuery = mQuery & String.Format(" AND A.wj_sex = '{0}' ", sexCode)
        End Select

        Return modCommon.My_SELECT(myCon, mQuery, jinDb)
    End Function
End Class
