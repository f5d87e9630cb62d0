Imports System.Data.OleDb
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon
Imports pelnodexVarSetup

Module modNewDM

    Public Function SKKormyung(ByVal Code As String, ByVal Ymd As String) As String
        Dim SQL As String
        Dim rsdata As New DataTable
        SKKormyung = ""
        SQL = " SELECT sk_kormyung FROM sk "
        SQL = SQL & " WHERE  sk_code = '" & Replace(Code, "'", "''") & "'  "
        SQL = SQL & " AND sk_ymd  <= '" & Replace(Ymd, "'", "''") & "'   "
        SQL = SQL & " ORDER BY sk_ymd DESC "
        rsdata = My_SELECT(myCon, SQL, WSREC.DBDir)
        If rsdata.Rows.Count > 0 Then
            SKKormyung = Trim(rsdata.Rows(0).Item("sk_kormyung"))
        End If
    End Function

    Public Function SKCodeChk(ByVal Code As String) As Boolean
        Dim SQL As String
        Dim rsdata As New DataTable
        SQL = "SELECT sk_kormyung FROM sk "
        SQL = SQL & " WHERE  sk_code = '" & Replace(Code, "'", "''") & "'  "
        SQL = SQL & " ORDER BY sk_ymd DESC "
        rsdata = My_SELECT(myCon, SQL, WSREC.DBDir)
        If rsdata.Rows.Count = 0 Then
            SKCodeChk = True
            Exit Function
        End If
    End Function

    Public Function jkKormyung(ByVal Code As String, ByVal Ymd As String)
        Dim SQL As String
        Dim rsdata As New DataTable
        jkKormyung = ""
        SQL = " SELECT jk_kormyung FROM jk "
        SQL = SQL & " WHERE  jk_code = '" & Replace(Code, "'", "''") & "'  "
        SQL = SQL & " AND jk_ymd  <= '" & Replace(Ymd, "'", "''") & "'   "
        SQL = SQL & " ORDER BY jk_ymd DESC "
        rsdata = My_SELECT(myCon, SQL, WSREC.DBDir)
        If rsdata.Rows.Count > 0 Then
            jkKormyung = Trim(rsdata.Rows(0).Item("jk_kormyung"))
        End If
    End Function

    Public Function jkCodeChk(ByVal Code As String)
        Dim SQL As String
        Dim rsdata As New DataTable
        jkCodeChk = False
        SQL = " SELECT jk_kormyung FROM jk "
        SQL = SQL & " WHERE  jk_code = '" & Replace(Code, "'", "''") & "'  "
        SQL = SQL & " ORDER BY jk_ymd DESC "
        rsdata = My_SELECT(myCon, SQL, WSREC.DBDir)
        If rsdata.Rows.Count = 0 Then
            jkCodeChk = True
            Exit Function
        End If
    End Function

End Module
