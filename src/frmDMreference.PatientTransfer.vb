' Fills the dmlist table from the customer records in one of two modes, chosen by sTe. With sTe
' set, it reads it/wj rows by an it_teymd date range and a chart range, then filters each row in
' code by post, wj_lymd, birth and bh_yuhyung. Otherwise it puts those filters into a wj/bh join,
' filters only birth in code and can skip consecutive rows sharing a phone number. Each kept row
' gets a pt_myung lookup by post and is written with REPLACE INTO dmlist. BarDM shows progress,
' and _frmCrmMain.SearchCancel is checked after every row so the loop can stop early.
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient
Partial Public Class frmDMreference
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "Variables"

#End Region

    ''' <summary>
    ''' Nothing becomes an empty string, so callers always get '' inside their quotes instead of an
    ''' error; other values go through MySqlHelper.EscapeString so quotes in the value cannot end
    ''' the literal that every caller wraps around the result.
    ''' </summary>
    Private Shared Function EscapeSqlValue(value As String) As String
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

#Region "전산이체손실자"
    ''' <summary>
    ''' All range pairs are compared as strings, inclusive at both ends. A filter is off when its
    ''' start value is empty (SPost, SFymd), "00" (sYuhyung) or "0" (sDay). Tesymd/Teeymd are used
    ''' only when sTe is set; sName, sSuname, eSuname and Dupchk only when it is not. Hoching is cut
    ''' to two characters by the SQL left() in the insert.
    ''' </summary>
    Private Sub InjukDmSend(SChart As String, EChart As String, sYuhyung As String, eYuhyung As String, Hoching As String, sName As String, sSuname As String,
                            eSuname As String, sLast As String, SFymd As String, SLymd As String, sDay As String, SBirth As String, EBirth As String,
                            sJiyok As String, SPost As String, EPost As String, Dupchk As Boolean, sTe As Boolean, Tesymd As String, Teeymd As String)

        Dim Ds1 As New DataTable
        Dim Ds2 As DataTable
        Dim Sql As String
        Dim vChart As String = ""
        Dim vSuname As String = ""
        Dim vJumin As String = ""
        Dim vTel As String = ""
        Dim vPost As String = ""
        Dim vJuso As String = ""
        Dim vBunji As String = ""
        Dim vHptel As String = ""
        Dim vEMail As String = ""
        Dim vFymd As String = ""
        Dim vLymd As String = ""
        Dim vLastChart As String = ""
        Dim vLastTel As String = ""
        Dim vSex As String = ""
        Dim vYuhyung As String = ""
        ' In the sTe branch all four flags are set again on every row; in the other branch only
        ' chk2 is used and it is set before each insert decision.
        Dim chk1 As Boolean
        Dim chk1_1 As Boolean
        Dim chk2 As Boolean
        Dim chk3 As Boolean
        Dim Birth As String = ""

        ' Reset and shown before either branch, since both update it per row.
        BarDM.Value = 0
        BarDM.Text = ""
        BarDM.Visible = True

        If sTe Then '전산이체손실자
            Sql = ""
            ' The loop reads this decrypted column as wj_jumin and passes it, with wj_enctype,
            ' through DecryptValue, so both the alias and the wj_enctype column must stay in the
            ' select list.
            Sql &= vbLf & "SELECT it_chart, wj_suname, " & modCommon.Decryptsql("wj_jumin", "wj_jumin") & ", wj_tel, wj_lymd, wj_post, wj_bunji, wj_email, wj_hptel, wj_enctype"
            Sql &= vbLf & "FROM it, wj  "
            ' it_teymd is compared as text, so Tesymd and Teeymd must use the same format as the
            ' stored values for the range to work.
            Sql &= vbLf & "WHERE it_teymd >= '" & EscapeSqlValue(Tesymd) & "' "
            Sql &= vbLf & " AND it_teymd <= '" & EscapeSqlValue(Teeymd) & "' "
            Sql &= vbLf & " AND it_chart = wj_chart "
            Sql &= vbLf & " AND it_chart >= '" & EscapeSqlValue(SChart) & "' "
            Sql &= vbLf & " AND it_chart <= '" & EscapeSqlValue(EChart) & "' "
            Sql &= vbLf & " ORDER BY it_chart ASC "
            Ds1 = modCommon.My_SELECT(modCommon.myCon, Sql, modCommon.WSREC.DBDir)

            If Ds1.Rows.Count <> 0 Then

                For i As Integer = 0 To Ds1.Rows.Count - 1
                    ' Lets the form repaint and handle clicks during the loop, which is how
                    ' SearchCancel can become true while it runs.
                    System.Windows.Forms.Application.DoEvents()

                    vChart = Trim(Ds1.Rows(i).Item("it_chart") & "")
                    vSuname = Trim(Ds1.Rows(i).Item("wj_suname") & "")
                    vJumin = modCommon.DecryptValue(Trim(Ds1.Rows(i).Item("wj_jumin") & ""), Trim(Ds1.Rows(i).Item("wj_enctype") & ""))
                    vTel = Trim(Ds1.Rows(i).Item("wj_tel") & "")
                    vLymd = Trim(Ds1.Rows(i).Item("wj_lymd") & "")
                    vPost = Trim(Ds1.Rows(i).Item("wj_post") & "")
                    vBunji = Trim(Ds1.Rows(i).Item("wj_bunji") & "")
                    vEMail = Trim(Ds1.Rows(i).Item("wj_email") & "")
                    vHptel = Trim(Ds1.Rows(i).Item("wj_hptel") & "")
                    ' Seventh character of the decrypted value; Mid returns an empty string when
                    ' the value is shorter than seven characters.
                    vSex = Mid(vJumin, 7, 1)

                    ' Only SPost decides whether the post filter is on; EPost is then used as the
                    ' upper bound.
                    If Not SPost = "" Then
                        If vPost >= SPost And vPost <= EPost Then
                            chk1 = True
                        Else
                            chk1 = False
                        End If
                    Else
                        chk1 = True
                    End If

                    ' SFymd and SLymd bound wj_lymd here, the same column the other branch filters
                    ' in SQL.
                    If Not Trim(SFymd) = "" Then
                        If (vLymd >= SFymd And vLymd <= SLymd) Then
                            chk1_1 = True
                        Else
                            chk1_1 = False
                        End If
                    Else
                        chk1_1 = True
                    End If

                    ' The century comes from the seventh character. Example: "850312" with "1"
                    ' gives "19850312", and "050101" with "3" gives "20050101". Any other
                    ' character leaves Birth empty, which passes the range only when SBirth is
                    ' empty.
                    If Not Trim(sDay) = "0" Then
                        Birth = ""
                        If Mid(vJumin, 7, 1) = "1" Or Mid(vJumin, 7, 1) = "2" Or Mid(vJumin, 7, 1) = "5" Or Mid(vJumin, 7, 1) = "6" Then
                            Birth = "19" & Mid(vJumin, 1, 6)
                        ElseIf Mid(vJumin, 7, 1) = "3" Or Mid(vJumin, 7, 1) = "4" Or Mid(vJumin, 7, 1) = "7" Or Mid(vJumin, 7, 1) = "8" Then
                            Birth = "20" & Mid(vJumin, 1, 6)
                        ElseIf Mid(vJumin, 7, 1) = "9" Or Mid(vJumin, 7, 1) = "0" Then
                            Birth = "18" & Mid(vJumin, 1, 6)
                        End If

                        If Birth >= SBirth And Birth <= EBirth Then
                            chk2 = True
                        Else
                            chk2 = False
                        End If

                    Else
                        chk2 = True
                    End If

                    ' One extra query per row. When several bh rows match, the first is used; when
                    ' none match, vYuhyung stays empty and fails any non-empty sYuhyung.
                    If Not sYuhyung = "00" Then
                        Sql = " SELECT a.bh_yuhyung, b.wj_chart"
                        Sql &= " FROM bh a, wj b "
                        Sql &= " WHERE b.wj_chart = a.bh_chart AND b.wj_chart = '" & EscapeSqlValue(vChart) & "' "
                        Ds2 = modCommon.My_SELECT(modCommon.myCon, Sql, modCommon.WSREC.DBDir)
                        vYuhyung = ""
                        If Ds2.Rows.Count > 0 Then
                            vYuhyung = Ds2.Rows(0).Item("bh_yuhyung")
                        End If

                        If vYuhyung >= sYuhyung And vYuhyung <= eYuhyung Then
                            chk3 = True
                        Else
                            chk3 = False
                        End If
                    Else
                        chk3 = True
                    End If

                    ' A row is written only when post, last date, birth and yuhyung checks all
                    ' pass.
                    If chk3 And chk1 And chk2 And chk1_1 Then
                        vJuso = ""
                        ' An empty post or one not found in pt leaves vJuso empty; otherwise the
                        ' first pt_myung match is stored as dl_juso.
                        If Not Trim(vPost) = "" Then
                            Sql = "SELECT pt_myung"
                            Sql &= " FROM pt"
                            Sql &= " WHERE pt_post = '" & EscapeSqlValue(vPost) & "' "
                            Ds2 = modCommon.My_SELECT(modCommon.myCon, Sql, modCommon.WSREC.DBDir)
                            If Ds2.Rows.Count > 0 Then
                                vJuso = Trim(Ds2.Rows(0).Item("pt_myung") & "")
                            End If
                            Ds2 = Nothing
                        End If

                        ' REPLACE lets MySQL remove an existing dmlist row that clashes on a
                        ' primary or unique key before inserting. Rerunning over the same range
                        ' therefore updates rows on that key instead of adding duplicates.
                        ' dl_haesu is always written as 0.
                        Sql = "REPLACE INTO dmlist("
                        Sql &= " dl_chart, dl_suname, dl_jumin, dl_tel, "
                        Sql &= " dl_lymd, dl_post, dl_juso, dl_bunji, dl_email, "
                        Sql &= " dl_hptel, dl_sex, dl_hoching, dl_haesu"
                        Sql &= ")"
                        Sql &= " VALUES ( "
                        ' The jumin value is not quoted here because Encryptsql supplies a
                        ' complete SQL expression.
                        Sql &= " '" & EscapeSqlValue(vChart) & "', '" & EscapeSqlValue(vSuname) & "', " & modCommon.Encryptsql(vJumin) & ", '" & EscapeSqlValue(vTel) & "', "
                        Sql &= " '" & EscapeSqlValue(vLymd) & "', '" & EscapeSqlValue(vPost) & "', '" & EscapeSqlValue(vJuso) & "', '" & EscapeSqlValue(vBunji) & "', '" & EscapeSqlValue(vEMail) & "', "
                        Sql &= " '" & EscapeSqlValue(vHptel) & "', '" & EscapeSqlValue(vSex) & "', left('" & EscapeSqlValue(Hoching) & "', 2), 0 ) "
                        modCommon.My_EXECUTE(modCommon.myCon, Sql, "test")
                    End If

                    ' Example: after row 3 of 8, Int(0.375 * 100) gives 37.
                    BarDM.Value = Int(((i + 1) / Ds1.Rows.Count) * 100)
                    BarDM.Text = BarDM.Value & "%"

                    btn_stop()

                    ' Cancelling stops at once; rows already written to dmlist stay, and BarDM is
                    ' left visible.
                    If _frmCrmMain.SearchCancel Then
                        btn_on()
                        Exit Sub
                    End If
                Next
            Else
                modCommon.Msg("데이타가 없습니다.!!!")
            End If

            btn_on()
            Ds2 = Nothing

        Else

            ' Built from the clock and not from input, so it is concatenated without escaping; bh
            ' rows whose bh_chymd is later than today are excluded.
            Dim sToday As String = Format(Date.Now, "yyyyMMdd")

            Sql = ""
            Sql &= vbLf & "SELECT w.wj_chart, w.wj_suname, " & modCommon.Decryptsql("w.wj_jumin", "wj_jumin") & ", w.wj_tel, w.wj_fymd, w.wj_lymd, s.bh_piboname, w.wj_post, w.wj_bunji, w.wj_hptel, w.wj_email, w.wj_enctype "
            Sql &= vbLf & "FROM wj w, bh s "
            Sql &= vbLf & "WHERE w.wj_chart = s.bh_chart "

            Sql &= vbLf & "  AND w.wj_chart >= '" & EscapeSqlValue(SChart) & "' "
            Sql &= vbLf & "  AND w.wj_chart <= '" & EscapeSqlValue(EChart) & "' "
            Sql &= " AND s.bh_chymd <= '" & sToday & "' "

            ' sName "1" matches the customer name and "2" matches bh_piboname, each between
            ' sSuname and eSuname.
            If Trim(sName) = "1" Then
                Sql &= vbLf & " AND w.wj_suname >= '" & EscapeSqlValue(sSuname) & "' "
                Sql &= vbLf & " AND w.wj_suname <= '" & EscapeSqlValue(eSuname) & "' "
            ElseIf Trim(sName) = "2" Then
                Sql &= vbLf & " AND s.bh_piboname >= '" & EscapeSqlValue(sSuname) & "' "
                Sql &= vbLf & " AND s.bh_piboname <= '" & EscapeSqlValue(eSuname) & "'   "
            End If

            ' In this branch the yuhyung, post and last-date filters run in SQL, so only the birth
            ' check is left for the loop.
            If Not sYuhyung = "00" Then
                Sql &= vbLf & " AND s.bh_yuhyung  >= '" & EscapeSqlValue(sYuhyung) & "' "
                Sql &= vbLf & " AND s.bh_yuhyung  <= '" & EscapeSqlValue(eYuhyung) & "'   "
            End If

            If Not SPost = "" Then
                Sql &= vbLf & " AND w.wj_post >= '" & EscapeSqlValue(SPost) & "'  "
                Sql &= vbLf & " AND w.wj_post <= '" & EscapeSqlValue(EPost) & "'  "
            End If

            If Not Trim(SFymd) = "" Then
                Sql &= vbLf & " AND w.wj_lymd >= '" & EscapeSqlValue(SFymd) & "'  "
                Sql &= vbLf & " AND w.wj_lymd <= '" & EscapeSqlValue(SLymd) & "'  "
            End If

            ' Sorting by wj_tel first puts rows with the same phone next to each other. The
            ' duplicate check below compares only with the previous written phone, so it depends
            ' on this order.
            If Dupchk Then
                Sql &= vbLf & " ORDER BY w.wj_tel ASC, w.wj_chart ASC "
            Else
                Sql &= vbLf & " ORDER BY w.wj_chart ASC "
            End If

            Ds1 = modCommon.My_SELECT(modCommon.myCon, Sql, modCommon.WSREC.DBDir)

            ' Last row index; the progress bar divides by y + 1, the row count.
            Dim y As Integer = Ds1.Rows.Count - 1

            ' This early return happens before btn_on and leaves BarDM visible.
            If Ds1.Rows.Count = 0 Then
                Ds1 = Nothing
                modCommon.Msg("데이타가 없습니다.!!!")
                Exit Sub
            End If

            Dim row As DataRow

            For i As Integer = 0 To y

                row = Ds1.Rows(i)

                vChart = Trim(Ds1.Rows(i).Item("wj_chart") & "")
                vSuname = Trim(Ds1.Rows(i).Item("wj_suname") & "")
                vJumin = modCommon.DecryptValue(Trim(Ds1.Rows(i).Item("wj_jumin") & ""), Trim(Ds1.Rows(i).Item("wj_enctype") & ""))
                vTel = Trim(Ds1.Rows(i).Item("wj_tel") & "")
                vLymd = Trim(Ds1.Rows(i).Item("wj_lymd") & "")
                vPost = Trim(Ds1.Rows(i).Item("wj_post") & "")
                vBunji = Trim(Ds1.Rows(i).Item("wj_bunji") & "")
                vEMail = Trim(Ds1.Rows(i).Item("wj_email") & "")
                vHptel = Trim(Ds1.Rows(i).Item("wj_hptel") & "")
                vSex = Mid(vJumin, 7, 1)

                ' The join yields one row per bh row, so a chart can repeat. Both sort orders keep
                ' repeats of a chart adjacent because wj_tel belongs to wj, and only the first of
                ' each run is processed.
                If Not Trim(vLastChart) = Trim(vChart) Then
                    vLastChart = Trim(vChart)

                    ' Empty branch means skip. vLastTel changes only in the Else part, even when
                    ' the birth check then fails. Example: charts A and B with tel 111 and C with
                    ' 222 give A handled, B skipped and C handled.
                    If Dupchk And Trim(vTel) = Trim(vLastTel) And Not Trim(vTel) = "" Then

                    Else
                        vLastTel = Trim(vTel)
                        vJuso = ""
                        If Not Trim(sDay) = "0" Then
                            Birth = ""
                            If Mid(vJumin, 7, 1) = "1" Or Mid(vJumin, 7, 1) = "2" Or Mid(vJumin, 7, 1) = "5" Or Mid(vJumin, 7, 1) = "6" Then
                                Birth = "19" & Mid(vJumin, 1, 6)
                            ElseIf Mid(vJumin, 7, 1) = "3" Or Mid(vJumin, 7, 1) = "4" Or Mid(vJumin, 7, 1) = "7" Or Mid(vJumin, 7, 1) = "8" Then
                                Birth = "20" & Mid(vJumin, 1, 6)
                            ElseIf Mid(vJumin, 7, 1) = "9" Or Mid(vJumin, 7, 1) = "0" Then
                                Birth = "18" & Mid(vJumin, 1, 6)
                            End If

                            If Birth >= SBirth And Birth <= EBirth Then
                                chk2 = True
                            Else
                                chk2 = False
                            End If

                        Else
                            chk2 = True
                        End If

                        If chk2 Then
                            If Not Trim(vPost) = "" Then
                                Sql = ""
                                Sql &= "SELECT pt_myung"
                                Sql &= " FROM pt "
                                Sql &= " WHERE pt_post = '" & EscapeSqlValue(vPost) & "' "
                                Ds2 = modCommon.My_SELECT(modCommon.myCon, Sql, modCommon.WSREC.DBDir)
                                If Ds2.Rows.Count > 0 Then
                                    vJuso = Trim(Ds2.Rows(0).Item("pt_myung") & "")
                                End If
                                Ds2 = Nothing
                            End If

                            Sql = "REPLACE INTO dmlist("
                            Sql &= " dl_chart, dl_suname, dl_jumin, dl_tel, "
                            Sql &= " dl_lymd, dl_post, dl_juso, dl_bunji, dl_email, "
                            Sql &= " dl_hptel, dl_sex, dl_hoching, dl_haesu"
                            Sql &= ")"
                            Sql &= " VALUES ( "
                            Sql &= " '" & EscapeSqlValue(vChart) & "', '" & EscapeSqlValue(vSuname) & "', " & modCommon.Encryptsql(vJumin) & ", '" & EscapeSqlValue(vTel) & "', "
                            Sql &= " '" & EscapeSqlValue(vLymd) & "', '" & EscapeSqlValue(vPost) & "', '" & EscapeSqlValue(vJuso) & "', '" & EscapeSqlValue(vBunji) & "', '" & EscapeSqlValue(vEMail) & "', "
                            Sql &= " '" & EscapeSqlValue(vHptel) & "', '" & EscapeSqlValue(vSex) & "', left('" & EscapeSqlValue(Hoching) & "', 2), 0 ) "
                            modCommon.My_EXECUTE(modCommon.myCon, Sql, "test")
                        End If
                    End If
                End If

                ' Uses the same percentage rule as the other branch: row i + 1 of y + 1.
                BarDM.Value = Int(((i + 1) / (y + 1)) * 100)
                BarDM.Text = BarDM.Value & "%"

                btn_stop()
                System.Windows.Forms.Application.DoEvents()

                If _frmCrmMain.SearchCancel Then
                    btn_on()
                    Exit Sub
                End If
            Next

            ' Normal completion restores the buttons and hides the progress bar.
            btn_on()
            Ds1 = Nothing
            BarDM.Visible = False
        End If

    End Sub

#End Region

End Class
