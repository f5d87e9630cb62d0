Imports System.Data.OleDb
Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon
Imports pelnodexVarSetup

''' <summary>
''' Shared lookups on the sk and jk code tables, plus an Excel export of a spread. The name
''' functions return the name in force on a given date, and the check functions report whether a
''' code is absent. All of them double single quotes in their SQL and run it through My_SELECT on
''' myCon and WSREC.DBDir.
''' </summary>
Module modNewDM

    Public Function SKKormyung(ByVal Code As String, ByVal Ymd As String) As String
        Dim SQL As String
        Dim rsdata As New DataTable
        SKKormyung = ""
        SQL = " SELECT sk_kormyung FROM sk "
        SQL = SQL & " WHERE  sk_code = '" & Replace(Code, "'", "''") & "'  "
        SQL = SQL & " AND sk_ymd  <= '" & Replace(Ymd, "'", "''") & "'   "
        ' Descending order puts the newest row not later than Ymd first. With rows dated A < B <=
        ' Ymd, B's name is returned; with no such row the result stays an empty string.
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
        ' Returns True only when the code has no rows; otherwise it ends with its default False,
        ' so True means the code is unused.
        If rsdata.Rows.Count = 0 Then
            SKCodeChk = True
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Uses the same date rule as SKKormyung on the jk table. No return type is declared, so the
    ''' String comes back as Object.
    ''' </summary>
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

    ''' <summary>
    ''' Saves a DM list (DM등록 and DM명단출력) to an Excel file the user names in dlg.
    ''' </summary>
    Public Sub DmListExcelSave(ByVal spread As FarPoint.Win.Spread.FpSpread, ByVal dlg As SaveFileDialog)
        If spread.Sheets(0).RowCount = 0 Then
            Msg("저장할 데이터가 존재하지 않습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        dlg.Filter = "Excel 파일 (*.xlsx)|*.xlsx"
        ' Suggests a name carrying today's date as yyyyMMdd; cancelling the dialog exits without
        ' saving.
        dlg.FileName = "DM명단_" & Format(Date.Now, "yyyyMMdd") & ".xlsx"
        If dlg.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        Try
            spread.SaveExcel(dlg.FileName, CType(156, FarPoint.Excel.ExcelSaveFlags))
            Msg("엑셀 파일로 저장되었습니다.", MessageBoxButtons.OK, 1, "")
        Catch ex As Exception
            Msg("엑셀 파일 저장에 실패하였습니다." & vbCrLf & ex.Message, MessageBoxButtons.OK, 1, "")
        End Try
    End Sub

End Module
