' Builds a mailing list of patients from monthly record tables and then copies that list into the
' dm table while showing it on the sprDm sheet. JinryoDmSend walks each month of a date range. In
' each month it registers charts that match code filters into dmlist through JinryoInjukSave, then
' adds that month's row counts to dl_haesu. DataDisplay later reads dmlist, optionally filtered by
' a dl_haesu range, fills the sheet and writes one dm row per chart. All methods share myCon, the
' BarDM progress bar and the _frmCrmMain.SearchCancel flag, which is polled between rows.
Imports pelnodexModCommon.modCommon
Partial Public Class frmDMreference
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Scans the per-month js, jy and jr tables for one sSaup, in that order inside each month.
    ''' Because the js and jy passes insert into dmlist before the jr pass runs, charts registered
    ''' this month already receive this month's count. sIn, sHaesu and eHaesu are not read here.
    ''' skCode and ysCode must be non-Nothing arrays because UBound is called on them.
    ''' </summary>
    Private Sub JinryoDmSend(ByVal sSaup As String,
                               ByVal sWeibgu As String,
                               ByVal SChart As String,
                               ByVal EChart As String,
                               ByVal sYuhyung As String,
                               ByVal eYuhyung As String,
                               ByVal Hoching As String,
                               ByVal Symd As String,
                               ByVal Eymd As String,
                               ByVal sIn As String,
                               ByVal sHaesu As Integer,
                               ByVal eHaesu As Integer,
                               ByVal skCode() As String,
                               ByVal sHmcode As String,
                               ByVal ysCode() As String)

        Dim DbPath As String

        Dim vYear As Integer
        Dim vMonth As Integer
        Dim Ymd As String = ""
        Dim sDay As String = ""
        Dim eDay As String = ""
        Dim jsTable As String = ""
        Dim jyTable As String = ""
        Dim jrTable As String = ""
        Dim Chart As String = ""
        Dim Dt As DataTable
        Dim SqlQuery As String
        Dim sCount As Integer
        Dim bSkcode As Long
        Dim bYscode As Long
        Dim bNobit As Boolean
        Dim RCount As Long

        Dt = New DataTable

        ' Normalises the site number to two digits, so "3" becomes "03" and the folder is
        ' WSREC.JinryoDir & "03". Val of non-numeric text yields 0, which gives "00".
        sSaup = Format(Val(sSaup), "00")

        '-----------------------------------------------------------------
        DbPath = WSREC.JinryoDir + sSaup

        BarDM.Value = 0
        BarDM.Text = ""
        BarDM.Visible = True
        '-----------------------------------------------------------------

        sprDm.Sheets(0).RowCount = 0

        ' UBound of an empty array is -1, so -1 marks a code filter that was not given.
        bSkcode = UBound(skCode)
        bYscode = UBound(ysCode)

        bNobit = False

        ' With neither code list given, the js and jy passes are skipped, and the jr pass itself
        ' registers every chart it finds (see bNobit below).
        If bSkcode = -1 And bYscode = -1 Then
            bNobit = True
        End If

        '-----------------------------------------------------------------
        Ymd = Symd

        ' The yyyyMM prefixes are compared as strings, which orders correctly because both are
        ' fixed-width digits. Ymd is reset to the first of the next month at the bottom of the
        ' loop, so each month is visited once.
        Do While Mid(Ymd, 1, 6) <= Mid(Eymd, 1, 6)
            Application.DoEvents()

            vYear = CInt(Mid(Ymd, 1, 4))
            ' Picks the day window for the current month. For Symd 20240115 and Eymd 20240310:
            ' January uses 15–31, February uses 01–31 and March uses 01–10. "31" is used for every
            ' month because the dd columns are compared as two-digit strings, so it covers any
            ' month length.
            vMonth = CInt(Mid(Ymd, 5, 2))

            '-------------------------------------------------------------
            If Mid(Ymd, 1, 6) = Mid(Symd, 1, 6) Then
                sDay = Mid(Symd, 7, 2)
                If Mid(Ymd, 1, 6) = Mid(Eymd, 1, 6) Then
                    eDay = Mid(Eymd, 7, 2)
                Else
                    eDay = "31"
                End If
            Else
                If Mid(Ymd, 1, 6) = Mid(Eymd, 1, 6) Then
                    sDay = "01"
                    eDay = Mid(Eymd, 7, 2)
                Else
                    sDay = "01"
                    eDay = "31"
                End If
            End If
            '-------------------------------------------------------------
            If bSkcode > -1 Then
                ' Table names carry the month, e.g. js202401. A month without a table is skipped
                ' by TableExist rather than failing the query.
                jsTable = "js" & Mid(Ymd, 1, 6)

                If TableExist(myCon, "jinryo", DbPath, jsTable, False) = True Then

                    SqlQuery = ""
                    SqlQuery = SqlQuery & vbLf & "SELECT DISTINCT js_chart AS chart"
                    SqlQuery = SqlQuery & vbLf & "FROM " & jsTable & " "
                    SqlQuery = SqlQuery & vbLf & " WHERE js_saup = '" & sSaup & "' "
                    ' A weibgu of "0" means no filter on that column. Likewise, a yuhyung start of
                    ' "00" below means no yuhyung range.
                    If Trim(sWeibgu) <> "0" Then
                        SqlQuery = SqlQuery & vbLf & " AND js_weibgu = '" & EscapeSqlValue(sWeibgu) & "' "
                    End If
                    SqlQuery = SqlQuery & vbLf & " AND js_chart >= '" & EscapeSqlValue(SChart) & "' "
                    SqlQuery = SqlQuery & vbLf & " AND js_chart <= '" & EscapeSqlValue(EChart) & "' "
                    If Trim(sYuhyung) <> "00" Then
                        SqlQuery = SqlQuery & vbLf & " AND js_yuhyung >= '" & EscapeSqlValue(sYuhyung) & "' "
                        SqlQuery = SqlQuery & vbLf & " AND js_yuhyung <= '" & EscapeSqlValue(eYuhyung) & "' "
                    End If
                    SqlQuery = SqlQuery & vbLf & " AND js_dd >= '" & EscapeSqlValue(sDay) & "' "
                    SqlQuery = SqlQuery & vbLf & " AND js_dd <= '" & EscapeSqlValue(eDay) & "' "
                    ' Each code is escaped, then joined into a quoted IN list, e.g. {"A1","B2"}
                    ' becomes IN ('A1','B2').
                    SqlQuery = SqlQuery & vbLf & " AND js_skcode IN ('" & Join(Array.ConvertAll(Of String, String)(skCode, AddressOf EscapeSqlValue), "','") & "') "
                    SqlQuery = SqlQuery & vbLf & " ORDER BY js_chart ASC "

                    Dt = My_SELECT(myCon, SqlQuery, DbPath)

                    If Dt.Rows.Count > 0 Then
                        For sCount = 0 To Dt.Rows.Count - 1
                            ' Cancellation is checked before each chart. On cancel, btn_on runs
                            ' and the whole month loop ends, leaving already-saved dmlist rows in
                            ' place.
                            If (_frmCrmMain.SearchCancel) Then
                                Call btn_on()
                                Exit Sub
                            End If

                            Chart = Trim(Dt.Rows(sCount).Item("chart"))

                            ' DM대상자 내역이 없으면 등록 후 환자를 계속처리한다.
                            SqlQuery = ""
                            SqlQuery = SqlQuery & vbLf & "SELECT dl_haesu"
                            SqlQuery = SqlQuery & vbLf & "FROM dmlist "
                            SqlQuery = SqlQuery & vbLf & " WHERE dl_chart = '" & EscapeSqlValue(Chart) & "' "

                            ' Only charts with no dmlist row are registered, so JinryoInjukSave
                            ' never overwrites an existing entry or its accumulated dl_haesu.
                            Dim Dt2 As DataTable = My_SELECT(myCon, SqlQuery, "test")

                            If Dt2.Rows.Count = 0 Then
                                Call JinryoInjukSave(Chart, Hoching)
                            End If


                            ' The bar restarts for each table query. For the 3rd of 8 charts it
                            ' shows Int(3 / 8 * 100) = 37.
                            BarDM.Value = Int((sCount + 1) / (Dt.Rows.Count - 1 + 1) * 100)
                            BarDM.Text = BarDM.Value & "%"
                            Application.DoEvents()
                        Next
                    End If
                    Dt = Nothing
                End If
            End If
            '-------------------------------------------------------------
            If bYscode > -1 Then
                ' Same flow as the js pass, but over the jy table and the ysCode list.
                jyTable = "jy" & Mid(Ymd, 1, 6)
                If TableExist(myCon, "jinryo", DbPath, jyTable, False) = True Then
                    SqlQuery = ""
                    SqlQuery = SqlQuery & vbLf & "SELECT DISTINCT jy_chart AS chart"
                    SqlQuery = SqlQuery & vbLf & "FROM " & jyTable & " "
                    SqlQuery = SqlQuery & vbLf & "WHERE jy_saup = '" & sSaup & "' "
                    If Trim(sWeibgu) <> "0" Then
                        SqlQuery = SqlQuery & vbLf & " AND jy_weibgu = '" & EscapeSqlValue(sWeibgu) & "' "
                    End If
                    SqlQuery = SqlQuery & vbLf & " AND jy_chart >= '" & EscapeSqlValue(SChart) & "' "
                    SqlQuery = SqlQuery & vbLf & " AND jy_chart <= '" & EscapeSqlValue(EChart) & "' "
                    If Trim(sYuhyung) <> "00" Then
                        SqlQuery = SqlQuery & vbLf & " AND jy_yuhyung >= '" & EscapeSqlValue(sYuhyung) & "' "
                        SqlQuery = SqlQuery & vbLf & " AND jy_yuhyung <= '" & EscapeSqlValue(eYuhyung) & "' "
                    End If
                    SqlQuery = SqlQuery & vbLf & " AND jy_dd >= '" & EscapeSqlValue(sDay) & "' "
                    SqlQuery = SqlQuery & vbLf & " AND jy_dd <= '" & EscapeSqlValue(eDay) & "' "
                    ' sHmcode "2" matches ysCode against jy_hcode. Any other value matches against
                    ' jy_yscode.
                    If Trim(sHmcode) = "2" Then
                        SqlQuery = SqlQuery & vbLf & " AND jy_hcode IN ('" & Join(Array.ConvertAll(Of String, String)(ysCode, AddressOf EscapeSqlValue), "','") & "') "
                    Else
                        SqlQuery = SqlQuery & vbLf & " And jy_yscode IN ('" & Join(Array.ConvertAll(Of String, String)(ysCode, AddressOf EscapeSqlValue), "','") & "') "
                    End If
                    SqlQuery = SqlQuery & vbLf & " ORDER BY jy_chart ASC "

                    Dt = My_SELECT(myCon, SqlQuery, DbPath)

                    If Dt.Rows.Count > 0 Then
                        For sCount = 0 To Dt.Rows.Count - 1
                            If (_frmCrmMain.SearchCancel) Then
                                Call btn_on()
                                Exit Sub
                            End If

                            Chart = Trim(Dt.Rows(sCount).Item("Chart"))

                            ' DM대상자 내역이 없으면 등록 후 환자를 계속처리한다.
                            SqlQuery = ""
                            SqlQuery = SqlQuery & vbLf & "SELECT dl_haesu"
                            SqlQuery = SqlQuery & vbLf & "FROM dmlist "
                            SqlQuery = SqlQuery & vbLf & "WHERE dl_chart = '" & EscapeSqlValue(Chart) & "' "

                            Dim Dt2 As DataTable = My_SELECT(myCon, SqlQuery, "test")

                            If Dt2.Rows.Count = 0 Then
                                Call JinryoInjukSave(Chart, Hoching)
                            End If

                            BarDM.Value = Int((sCount + 1) / (Dt.Rows.Count - 1 + 1) * 100)
                            BarDM.Text = BarDM.Value & "%"
                            Application.DoEvents()
                        Next
                    End If
                    Dt = Nothing
                End If
            End If

            '-------------------------------------------------------------
            jrTable = "jr" & Mid(Ymd, 1, 6)

            ' Counts rows per chart in this month's jr table and adds them to dmlist. The jr pass
            ' runs every month whether or not code lists were given.
            If TableExist(myCon, "jinryo", DbPath, jrTable, False) = True Then
                SqlQuery = ""
                SqlQuery = SqlQuery & vbLf & "SELECT jr_chart AS chart, COUNT(*) AS haesu"
                SqlQuery = SqlQuery & vbLf & "FROM " & jrTable & " "
                SqlQuery = SqlQuery & vbLf & " WHERE jr_saup = '" & sSaup & "' "
                If Trim(sWeibgu) <> "0" Then
                    SqlQuery = SqlQuery & vbLf & " AND jr_weibgu = '" & EscapeSqlValue(sWeibgu) & "' "
                End If
                SqlQuery = SqlQuery & vbLf & " AND jr_chart >= '" & EscapeSqlValue(SChart) & "' "
                SqlQuery = SqlQuery & vbLf & " AND jr_chart <= '" & EscapeSqlValue(EChart) & "' "
                If Trim(sYuhyung) <> "00" Then
                    SqlQuery = SqlQuery & vbLf & " AND jr_yuhyung >= '" & EscapeSqlValue(sYuhyung) & "' "
                    SqlQuery = SqlQuery & vbLf & " AND jr_yuhyung <= '" & EscapeSqlValue(eYuhyung) & "' "
                End If
                SqlQuery = SqlQuery & vbLf & " AND jr_dd >= '" & EscapeSqlValue(sDay) & "' "
                SqlQuery = SqlQuery & vbLf & " AND jr_dd <= '" & EscapeSqlValue(eDay) & "' "
                SqlQuery = SqlQuery & vbLf & " GROUP BY jr_chart "

                Dt = My_SELECT(myCon, SqlQuery, DbPath)

                If Dt.Rows.Count > 0 Then
                    For sCount = 0 To Dt.Rows.Count - 1
                        If (_frmCrmMain.SearchCancel) Then
                            Call btn_on()
                            Exit Sub
                        End If

                        Chart = Trim(Dt.Rows(sCount).Item("Chart"))

                        ' A NULL count is treated as 0, so the UPDATE adds nothing for that chart.
                        If IsDBNull(Dt.Rows(sCount).Item("Haesu")) = True Then
                            RCount = 0
                        Else
                            RCount = CType(Dt.Rows(sCount).Item("Haesu"), Long)
                        End If

                        ' DM대상자 내역이 없으면 등록 후 환자를 계속처리한다.
                        SqlQuery = ""
                        SqlQuery = SqlQuery & vbLf & "SELECT dl_haesu"
                        SqlQuery = SqlQuery & vbLf & "FROM dmlist "
                        SqlQuery = SqlQuery & vbLf & " WHERE dl_chart = '" & EscapeSqlValue(Chart) & "' "

                        Dim Dt2 As DataTable = My_SELECT(myCon, SqlQuery, "test")

                        If Dt2.Rows.Count = 0 Then
                            ' With code filters given, a chart absent from dmlist is not
                            ' registered here. The UPDATE that follows then matches no row, so
                            ' only charts picked by the js or jy passes collect counts.
                            If bNobit = True Then
                                Call JinryoInjukSave(Chart, Hoching)
                            End If
                        End If

                        SqlQuery = ""
                        SqlQuery = SqlQuery & vbLf & "UPDATE dmlist SET "
                        ' Counts are added, not assigned. Nothing in this method resets dl_haesu,
                        ' so a chart seen in three months ends with the sum of the three monthly
                        ' counts on top of its existing value.
                        SqlQuery = SqlQuery & vbLf & " dl_haesu = dl_haesu + " & RCount & " "
                        SqlQuery = SqlQuery & vbLf & " WHERE dl_chart = '" & EscapeSqlValue(Chart) & "' "

                        My_EXECUTE(myCon, SqlQuery, "test")

                        BarDM.Value = Int((sCount + 1) / (Dt.Rows.Count - 1 + 1) * 100)
                        BarDM.Text = BarDM.Value & "%"
                        Application.DoEvents()
                    Next
                End If
                Dt = Nothing
            End If
            '-------------------------------------------------------------
            vMonth = vMonth + 1
            ' Rolls December into January of the next year, so 202412 is followed by 202501.
            If vMonth > 12 Then
                vYear = vYear + 1
                vMonth = 1
            End If

            ' Day is forced to "01" so that, from the second month on, the prefix test and the
            ' day-window choice depend only on yyyyMM.
            Ymd = Format(vYear, "0000") & Format(vMonth, "00") & "01"

            Call btn_stop()
        Loop

        ' Runs only after the loop finishes normally; the cancel paths call btn_on themselves
        ' before leaving.
        Call btn_on()

        BarDM.Visible = False
    End Sub

    ''' <summary>
    ''' Copies one chart's details from wj joined with bh into dmlist, with dl_haesu starting at 0.
    ''' If the chart has no matching row in both tables, nothing is written and the chart stays out
    ''' of the list.
    ''' </summary>
    Private Sub JinryoInjukSave(ByVal SChart As String, ByVal Hoching As String)
        Dim Dt As DataTable = New DataTable
        Dim SqlQuery As String

        Dim Chart As String = ""
        Dim SunameK As String = ""
        Dim Jumin As String = ""
        Dim Tel As String = ""
        Dim Lymd As String = ""
        Dim Post As String = ""
        Dim Juso As String = ""
        Dim Bunji As String = ""
        Dim Email As String = ""
        Dim HpTel As String = ""
        Dim Sex As String = ""

        '-------------------------------------------------------------
        SqlQuery = ""
        ' The wj_jumin column is wrapped by Decryptsql under the same alias, and the value is
        ' passed through DecryptValue with the row's wj_enctype below. The row field is therefore
        ' read by the alias name.
        SqlQuery = SqlQuery & vbLf & "SELECT w.wj_chart, w.wj_suname, " & Decryptsql("w.wj_jumin", "wj_jumin") & ", w.wj_tel, w.wj_fymd, w.wj_lymd, s.bh_piboname, w.wj_post, w.wj_bunji"
        SqlQuery = SqlQuery & vbLf & "     , w.wj_hptel, w.wj_email, w.wj_juso, w.wj_enctype "
        SqlQuery = SqlQuery & vbLf & " FROM wj w, bh s "
        SqlQuery = SqlQuery & vbLf & " WHERE w.wj_chart = s.bh_chart "
        SqlQuery = SqlQuery & vbLf & " AND w.wj_chart = '" & EscapeSqlValue(SChart) & "' "

        ' Reads from WSREC.DBDir, not from the per-site folder used for the monthly tables.
        Dt = My_SELECT(myCon, SqlQuery, WSREC.DBDir)

        If Dt.Rows.Count = 0 Then
            Dt = Nothing
            Exit Sub
        End If

        Chart = Trim(Dt.Rows(0).Item("wj_chart") & "")
        SunameK = Trim(Dt.Rows(0).Item("wj_suname") & "")

        ' Jumin must be decrypted before the seventh character is taken as dl_sex.
        Jumin = DecryptValue(Trim(Dt.Rows(0).Item("wj_jumin") & ""), Trim(Dt.Rows(0).Item("wj_enctype") & ""))

        Tel = Trim(Dt.Rows(0).Item("wj_tel") & "")
        Lymd = Trim(Dt.Rows(0).Item("wj_lymd") & "")
        Post = Trim(Dt.Rows(0).Item("wj_post") & "")
        Bunji = Trim(Dt.Rows(0).Item("wj_bunji") & "")
        Email = Trim(Dt.Rows(0).Item("wj_email") & "")
        HpTel = Trim(Dt.Rows(0).Item("wj_hptel") & "")
        ' Mid returns "" when Jumin is shorter than seven characters, so dl_sex is then stored
        ' empty.
        Sex = Mid(Jumin, 7, 1)

        Juso = Trim(Dt.Rows(0).Item("wj_juso") & "")

        '-------------------------------------------------------------
        SqlQuery = "REPLACE INTO dmlist("
        SqlQuery = SqlQuery & " dl_chart, dl_suname, dl_jumin, dl_tel, "
        SqlQuery = SqlQuery & " dl_lymd, dl_post, dl_juso, dl_bunji, dl_email, "
        SqlQuery = SqlQuery & " dl_hptel, dl_sex, dl_hoching, dl_haesu"
        SqlQuery = SqlQuery & ")"
        SqlQuery = SqlQuery & " VALUES ( "
        ' Encryptsql's output is spliced into the statement unquoted, as an SQL expression rather
        ' than a literal.
        SqlQuery = SqlQuery & " '" & EscapeSqlValue(Chart) & "', '" & EscapeSqlValue(SunameK) & "', " & Encryptsql(Jumin) & ", '" & EscapeSqlValue(Tel) & "', "
        SqlQuery = SqlQuery & " '" & EscapeSqlValue(Lymd) & "', '" & EscapeSqlValue(Post) & "', '" & EscapeSqlValue(Juso) & "', '" & EscapeSqlValue(Bunji) & "', '" & EscapeSqlValue(Email) & "', "
        ' Hoching is cut to its first two characters by the database's LEFT function, not in VB.
        SqlQuery = SqlQuery & " '" & EscapeSqlValue(HpTel) & "', '" & EscapeSqlValue(Sex) & "', left('" & EscapeSqlValue(Hoching) & "', 2), 0 ) "

        ' REPLACE INTO deletes any row that conflicts on a primary or unique key before inserting.
        ' Callers only reach it for charts with no dmlist row, so here it acts as an insert.
        My_EXECUTE(myCon, SqlQuery, "test")

    End Sub

    ''' <summary>
    ''' Fills sprDm from dmlist and writes a matching dm row, with code "03" &amp; chart, for each
    ''' displayed chart. With sIn "1", only charts whose dl_haesu lies in sHaesu..eHaesu (inclusive)
    ''' are shown.
    ''' </summary>
    Public Sub DataDisplay(Optional ByVal sIn As String = "", Optional ByVal sHaesu As Integer = 0, Optional ByVal eHaesu As Integer = 0)
        Dim Dt As DataTable = New DataTable
        Dim SqlQuery As String

        Dim Chart As String = ""
        Dim SunameK As String = ""
        Dim Jumin As String = ""
        Dim Post As String = ""
        Dim Juso As String = ""
        Dim Bunji As String = ""
        Dim Tel As String = ""
        Dim HpTel As String = ""
        Dim Email As String = ""
        Dim Lymd As String = ""
        Dim Sex As String = ""
        Dim DmJumin As String = ""
        Dim Hoching As String = ""

        Dim Ymd As String = ""

        ' The chosen date's yyMM part is used later to choose a century for birth-style prefixes.
        Ymd = Format(dt_ymd.Value, "yyyyMMdd")

        sprDm.Sheets(0).RowCount = 0

        ' The endless loop exists so that Continue Do can restart the whole pass after switching
        ' to overwrite mode. Exit Do below ends it after one full pass.
        Do While 1 < 2
            SqlQuery = ""
            SqlQuery = SqlQuery & vbLf & "SELECT *, " & Decryptsql("dl_jumin", "dljumin") & ""
            SqlQuery = SqlQuery & vbLf & "FROM dmlist "
            SqlQuery = SqlQuery & vbLf & "WHERE dl_chart <> ''"
            ' 해수별 
            If Trim(sIn) = "1" Then
                SqlQuery = SqlQuery & vbLf & "  AND dl_haesu >= " & sHaesu & " "
                SqlQuery = SqlQuery & vbLf & "  AND dl_haesu <= " & eHaesu & " "
            End If
            SqlQuery = SqlQuery & vbLf & "ORDER BY dl_chart ASC "

            Dt = My_SELECT(myCon, SqlQuery, "test")

            ' On an empty result, the method returns before btn_on and before enabling print and
            ' Excel.
            If Dt.Rows.Count = 0 Then
                Msg(" 위 조건에 만족하는 진료환자가 존재하지 않습니다.!!", MessageBoxButtons.OK, 1, "")
                Dt = Nothing
                Exit Sub
            End If

            ' Rows are sized up front. A skipped chart therefore leaves its sheet row blank rather
            ' than shifting later rows up.
            sprDm.Sheets(0).RowCount = Dt.Rows.Count

            For iRow As Integer = 0 To Dt.Rows.Count - 1
                ' On cancel, the sheet is cleared and the method returns without btn_on or the
                ' print and Excel buttons.
                If (_frmCrmMain.SearchCancel) Then
                    spreadClear()
                    Exit Sub
                End If
                Chart = Trim(Dt.Rows(iRow).Item("dl_chart") & "")
                SunameK = Trim(Dt.Rows(iRow).Item("dl_suname") & "")
                Jumin = DecryptValue(Trim(Dt.Rows(iRow).Item("dljumin") & ""), "")
                Post = Trim(Dt.Rows(iRow).Item("dl_post") & "")
                Juso = Trim(Dt.Rows(iRow).Item("dl_juso") & "")
                Bunji = Trim(Dt.Rows(iRow).Item("dl_bunji") & "")
                Tel = Trim(Dt.Rows(iRow).Item("dl_tel") & "")
                HpTel = Trim(Dt.Rows(iRow).Item("dl_hptel") & "")
                Email = Trim(Dt.Rows(iRow).Item("dl_email") & "")
                Email = GetStr(Email, Len(Email))
                Lymd = Trim(Dt.Rows(iRow).Item("dl_lymd") & "")
                Sex = Trim(Dt.Rows(iRow).Item("dl_sex") & "")
                Hoching = Trim(Dt.Rows(iRow).Item("dl_hoching") & "")

                '------------------------------------------------------------
                If rb_Repeat.Checked = True Then
                    '------------------------------------------------------------
                    SqlQuery = ""
                    SqlQuery = SqlQuery & vbLf & "SELECT dm_code"
                    SqlQuery = SqlQuery & vbLf & "FROM dm "
                    ' In repeat mode, each chart is checked for an existing dm row under the "03"
                    ' prefix before it is written.
                    SqlQuery = SqlQuery & vbLf & "WHERE dm_code = '03" & EscapeSqlValue(Chart) & "'  "

                    Dim cDt As DataTable = My_SELECT(myCon, SqlQuery, WSREC.DBDir)

                    If cDt.Rows.Count > 0 Then
                        Dim Ms As Cmsg

                        Ms = New Cmsg
                        Ms.lblTitle.Text = "▷▶▷▶▷▶ " & SunameK & " 님의  데이타가 이미 존재합니다. ◁◀◁◀◁◀" & vbCrLf & "새로운 데이타로 덮어씌울까요?  """
                        Ms.ShowDialog()

                        ' Button 2 skips this chart and button 3 stops the pass but still runs the
                        ' closing steps. Button 0 switches to rb_Cover and restarts from the first
                        ' row, so the remaining charts overwrite without prompting. Any other
                        ' index falls through and overwrites this one row.
                        Select Case Ms.ButtonIndex
                            Case 2
                                GoTo NextRow
                            Case 3
                                Exit Do
                            Case 0
                                rb_Cover.Checked = True
                                Continue Do
                        End Select
                    End If
                End If

                '------------------------------------------------------------
                Select Case Trim(Sex)
                    ' Builds an eight-character value by putting a century in front of the first
                    ' six characters of Jumin, chosen by the seventh character. With "0503124..."
                    ' the seventh character is "4", which gives "20050312".
                    Case "0", "9"
                        DmJumin = "18" & Mid(Jumin, 1, 6)
                    Case "3", "4"
                        DmJumin = "20" & Mid(Jumin, 1, 6)
                    Case "5", "6", "7", "8"
                        ' For 5–8 the century is guessed by a string comparison with the chosen
                        ' date. If Ymd is 20240615, "2406" is the limit: "2312..." becomes
                        ' "20231201...", while "2501..." becomes "19250101...".
                        If Mid(Jumin, 1, 4) <= Mid(Ymd, 3, 4) Then
                            DmJumin = "20" & Mid(Jumin, 1, 6)
                        Else
                            DmJumin = "19" & Mid(Jumin, 1, 6)
                        End If
                    Case Else
                        DmJumin = "19" & Mid(Jumin, 1, 6)
                End Select

                sprDm.Sheets(0).Cells(iRow, 0).Value = Chart
                sprDm.Sheets(0).Cells(iRow, 1).Value = SunameK
                ' Shows only the first seven characters, masking the rest, e.g. "8501021" becomes
                ' "850102-1******". Val keeps the leading digits.
                sprDm.Sheets(0).Cells(iRow, 2).Value = Format(Val(Mid(Jumin, 1, 7)), "000000-0") & "******"
                If Post <> "" Then
                    ' A five-digit post value is padded to six and split, so "12345" becomes
                    ' "012-345".
                    sprDm.Sheets(0).Cells(iRow, 3).Value = Format(CType(Post, Integer), "000-000")
                End If
                If Trim(Juso) <> "" Then
                    sprDm.Sheets(0).Cells(iRow, 4).Value = Trim(Juso) & " " & Trim(Bunji)
                Else
                    sprDm.Sheets(0).Cells(iRow, 4).Value = ""
                End If
                sprDm.Sheets(0).Cells(iRow, 5).Value = Trim(Tel)
                ' Lymd is shown only when its digits, formatted as 0000-00-00, form a valid date.
                ' For example, 20240105 becomes "2024-01-05", which passes, while an empty value
                ' gives "0000-00-00", which fails and leaves the cell blank.
                If IsDate(Format(Val(Lymd), "0000-00-00")) = True Then
                    sprDm.Sheets(0).Cells(iRow, 6).Value = Dtrim(Lymd)
                Else
                    sprDm.Sheets(0).Cells(iRow, 6).Value = ""
                End If
                sprDm.Sheets(0).Cells(iRow, 7).Value = Trim(HpTel)
                sprDm.Sheets(0).Cells(iRow, 8).Value = Trim(Email)

                SqlQuery = ""
                ' The VALUES list has no column names, so its 22 entries must match the dm table's
                ' column order and count. The blank ' ' entries fill columns this screen does not
                ' set.
                SqlQuery = SqlQuery & vbLf & "REPLACE INTO dm VALUES ( "
                SqlQuery = SqlQuery & vbLf & " '03" & EscapeSqlValue(Chart) & "', '" & EscapeSqlValue(SunameK) & "', '" & EscapeSqlValue(DmJumin) & "', "
                SqlQuery = SqlQuery & vbLf & " ' ', ' ', ' ', ' ', ' ', ' ', '" & EscapeSqlValue(Tel) & "', '" & EscapeSqlValue(Post) & "', "
                SqlQuery = SqlQuery & vbLf & " '" & EscapeSqlValue(Juso) & "', '" & EscapeSqlValue(Bunji) & "', '" & EscapeSqlValue(Hoching) & "', '1', ' ', ' ', "
                SqlQuery = SqlQuery & vbLf & " '" & EscapeSqlValue(HpTel) & "', '" & EscapeSqlValue(Email) & "', ' ', ' ', ' ' ) "

                My_EXECUTE(myCon, SqlQuery, WSREC.DBDir)

NextRow:
                ' NextRow is the target for skipped charts, so the bar still advances for them.
                ' For row 5 of 20 it shows 25%.
                BarDM.Value = Int((iRow + 1) / (Dt.Rows.Count - 1 + 1) * 100)
                BarDM.Text = BarDM.Value & "%"

                Call btn_stop()
            Next
            ' Leaves the outer loop after one complete pass. Without it, the loop would re-query
            ' and rewrite every row again forever.
            Exit Do
        Loop

        Dt = Nothing

        Call btn_on()
        ' Printing and Excel export are enabled only after a completed or deliberately stopped
        ' pass, not after cancel or an empty result.
        _frmCrmMain.btnPrint.Enabled = True
        _frmCrmMain.btnExcel.Enabled = True

        BarDM.Visible = False
    End Sub
End Class
