' Own code of gardeBex (missing from the first commit): the frmDMreference members its callers name but no file held: Print, ExcelPrint, Cancel, SpreadSave, Save, DMSaveSearch.
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Partial Public Class frmDMreference
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' 출력: prints the DM list sprDm. The title names the job ("자료이동"); PrintDM sets the page
    ''' (header "D M 명단", 출력일자, landscape, fit one page wide) and warns when the list is empty.
    ''' </summary>
    Public Sub Print(ByVal title As String)
        Call PrintDM()
    End Sub

    ''' <summary>
    ''' Excel: saves the DM list sprDm to a file the user names with SaveFileDialog1.
    ''' </summary>
    Public Sub ExcelPrint()
        DmListExcelSave(sprDm, SaveFileDialog1)
    End Sub

    ''' <summary>
    ''' 취소: raises the main window's SearchCancel, which the build loops (InjukDmSend,
    ''' JinryoDmSend, DataDisplay) test after each row, then empties the list (tab 0) or clears the
    ''' entry boxes and reloads the list (tab 1), and restores the toolbar. Rows already written to
    ''' dmlist/dm stay.
    ''' </summary>
    Public Sub Cancel()
        _frmCrmMain.SearchCancel = True

        If stabMain.SelectedTabIndex = 1 Then
            ' boxClear puts CmbDm back on its default target, so the list is reloaded for it, as
            ' when the tab is opened.
            Call boxClear()
            Call DMSaveSearch()
        Else
            Call spreadClear()
        End If

        Call btn_on()
    End Sub

    ''' <summary>
    ''' 저장 with no code entered: writes every spr_dmRegistration row to dm under the CmbDm target
    ''' (key = target prefix + column 0), with the columns chksayongja writes. An existing row keeps
    ''' its other columns (호칭/발송지 of the automatic build).
    ''' </summary>
    Public Sub SpreadSave()
        Dim prefix As String = Trim(Strings.Left(CmbDm.Text, 2))
        Dim sql As String
        Dim code As String
        Dim nSave As Integer = 0

        If prefix = "" Then
            Call Msg("DM 대상을 선택해 주세요.", MessageBoxButtons.OK, 1, "")
            CmbDm.Focus()
            Exit Sub
        End If

        sql = " INSERT INTO dm(dm_code, dm_name, dm_birth, dm_hometel, dm_hptel, dm_homepost, dm_homejuso, "
        sql &= " dm_homebunji, dm_jikmyung, dm_jiktel, dm_jikfax, dm_jikpost, dm_jikjuso, dm_jikbunji, dm_email, dm_chamgo) "
        sql &= " VALUES(@code, @name, @birth, @hometel, @hptel, @homepost, @homejuso, "
        sql &= " @homebunji, @jikmyung, @jiktel, @jikfax, @jikpost, @jikjuso, @jikbunji, @email, @chamgo) "
        sql &= " ON DUPLICATE KEY UPDATE dm_name = VALUES(dm_name), dm_birth = VALUES(dm_birth), dm_hometel = VALUES(dm_hometel), "
        sql &= " dm_hptel = VALUES(dm_hptel), dm_homepost = VALUES(dm_homepost), dm_homejuso = VALUES(dm_homejuso), "
        sql &= " dm_homebunji = VALUES(dm_homebunji), dm_jikmyung = VALUES(dm_jikmyung), dm_jiktel = VALUES(dm_jiktel), "
        sql &= " dm_jikfax = VALUES(dm_jikfax), dm_jikpost = VALUES(dm_jikpost), dm_jikjuso = VALUES(dm_jikjuso), "
        sql &= " dm_jikbunji = VALUES(dm_jikbunji), dm_email = VALUES(dm_email), dm_chamgo = VALUES(dm_chamgo) "

        If myCon.State <> ConnectionState.Open Then myCon.Open()
        myCon.ChangeDatabase(WSREC.DBDir)

        With spr_dmRegistration_Sheet1
            For nRow As Integer = 0 To .RowCount - 1
                code = Trim(.Cells(nRow, 0).Value & "")
                If code = "" Then Continue For

                ' The grid shows the birth date as yyyy.MM.dd and postcodes as 123-456; dm keeps
                ' digits only, as chksayongja stores them (Replace gives Nothing for "", hence & "").
                Using cmd As New MySqlCommand(sql, myCon)
                    cmd.Parameters.AddWithValue("@code", prefix & code)
                    cmd.Parameters.AddWithValue("@name", Trim(.Cells(nRow, 1).Value & ""))
                    cmd.Parameters.AddWithValue("@birth", Replace(Replace(Trim(.Cells(nRow, 2).Value & ""), ".", ""), "-", "") & "")
                    cmd.Parameters.AddWithValue("@hometel", Trim(.Cells(nRow, 3).Value & ""))
                    cmd.Parameters.AddWithValue("@hptel", Trim(.Cells(nRow, 4).Value & ""))
                    cmd.Parameters.AddWithValue("@homepost", Replace(Trim(.Cells(nRow, 5).Value & ""), "-", "") & "")
                    cmd.Parameters.AddWithValue("@homejuso", Trim(.Cells(nRow, 6).Value & ""))
                    cmd.Parameters.AddWithValue("@homebunji", Trim(.Cells(nRow, 7).Value & ""))
                    cmd.Parameters.AddWithValue("@jikmyung", Trim(.Cells(nRow, 8).Value & ""))
                    cmd.Parameters.AddWithValue("@jiktel", Trim(.Cells(nRow, 9).Value & ""))
                    cmd.Parameters.AddWithValue("@jikpost", Replace(Trim(.Cells(nRow, 10).Value & ""), "-", "") & "")
                    cmd.Parameters.AddWithValue("@jikjuso", Trim(.Cells(nRow, 11).Value & ""))
                    cmd.Parameters.AddWithValue("@jikbunji", Trim(.Cells(nRow, 12).Value & ""))
                    cmd.Parameters.AddWithValue("@jikfax", Trim(.Cells(nRow, 13).Value & ""))
                    cmd.Parameters.AddWithValue("@email", Trim(.Cells(nRow, 14).Value & ""))
                    cmd.Parameters.AddWithValue("@chamgo", Trim(.Cells(nRow, 17).Value & ""))
                    cmd.ExecuteNonQuery()
                End Using
                nSave += 1
            Next nRow
        End With

        If nSave = 0 Then
            Call Msg("저장할 데이터가 없습니다.", MessageBoxButtons.OK, 1, "")
        Else
            Call Msg(nSave & "건이 저장 되었습니다.", MessageBoxButtons.OK, 1, "")
        End If
    End Sub

    ''' <summary>
    ''' Stores the recipient btnl_LineAdd has just appended to the grid; its values are still in
    ''' the entry boxes, which chksayongja writes.
    ''' </summary>
    Public Sub Save()
        Call chksayongja()
        Call Msg("저장 되었습니다.", MessageBoxButtons.OK, 1, "")
    End Sub

    ''' <summary>
    ''' Loads the dm rows of the CmbDm target into spr_dmRegistration (18 columns, the layout
    ''' btnl_LineAdd and the double-click use), the code shown without its two-character prefix.
    ''' </summary>
    Public Sub DMSaveSearch()
        Dim prefix As String = Trim(Strings.Left(CmbDm.Text, 2))
        Dim dt As New DataTable
        Dim sql As String
        Dim r As DataRow
        Dim birth As String
        Dim hoching As String
        Dim balWhere As String

        spr_dmRegistration_Sheet1.RowCount = 0
        If prefix = "" Then Exit Sub

        sql = " SELECT * FROM dm WHERE LEFT(dm_code, 2) = @gubun ORDER BY dm_code "
        If myCon.State <> ConnectionState.Open Then myCon.Open()
        myCon.ChangeDatabase(WSREC.DBDir)
        Using cmd As New MySqlCommand(sql, myCon)
            cmd.Parameters.AddWithValue("@gubun", prefix)
            Using da As New MySqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using

        With spr_dmRegistration_Sheet1
            .RowCount = dt.Rows.Count
            For nRow As Integer = 0 To dt.Rows.Count - 1
                r = dt.Rows(nRow)

                birth = Trim(r("dm_birth") & "")
                If Len(birth) = 8 And IsNumeric(birth) Then
                    birth = Strings.Left(birth, 4) & "." & Mid(birth, 5, 2) & "." & Mid(birth, 7, 2)
                End If

                ' 호칭 and 발송지 have no column name in the code: the automatic build
                ' (DataDisplay) writes them as the 14th and 15th of dm's 22 columns, e.g. "01" and "1".
                hoching = ""
                balWhere = ""
                If dt.Columns.Count >= 15 Then
                    Select Case Trim(r(13) & "")
                        Case "01"
                            hoching = "귀하"
                        Case "02"
                            hoching = "사장님"
                    End Select
                    Select Case Trim(r(14) & "")
                        Case "0", "1"
                            balWhere = "자택"
                        Case "2"
                            balWhere = "직장"
                    End Select
                End If

                .Cells(nRow, 0).Value = Mid(Trim(r("dm_code") & ""), 3)
                .Cells(nRow, 1).Value = Trim(r("dm_name") & "")
                .Cells(nRow, 2).Value = birth
                .Cells(nRow, 3).Value = Trim(r("dm_hometel") & "")
                .Cells(nRow, 4).Value = Trim(r("dm_hptel") & "")
                .Cells(nRow, 5).Value = PostText(Trim(r("dm_homepost") & ""))
                .Cells(nRow, 6).Value = Trim(r("dm_homejuso") & "")
                .Cells(nRow, 7).Value = Trim(r("dm_homebunji") & "")
                .Cells(nRow, 8).Value = Trim(r("dm_jikmyung") & "")
                .Cells(nRow, 9).Value = Trim(r("dm_jiktel") & "")
                .Cells(nRow, 10).Value = PostText(Trim(r("dm_jikpost") & ""))
                .Cells(nRow, 11).Value = Trim(r("dm_jikjuso") & "")
                .Cells(nRow, 12).Value = Trim(r("dm_jikbunji") & "")
                .Cells(nRow, 13).Value = Trim(r("dm_jikfax") & "")
                .Cells(nRow, 14).Value = Trim(r("dm_email") & "")
                .Cells(nRow, 15).Value = hoching
                .Cells(nRow, 16).Value = balWhere
                .Cells(nRow, 17).Value = Trim(r("dm_chamgo") & "")
            Next nRow
        End With
        dt = Nothing
    End Sub

    ''' <summary>
    ''' A stored postcode (digits only) as the grid shows it: "123456" gives "123-456", "12345"
    ''' gives "123-45"; the double-click drops the fourth character again.
    ''' </summary>
    Private Function PostText(ByVal post As String) As String
        If Len(post) > 3 Then Return Strings.Left(post, 3) & "-" & Mid(post, 4)
        Return post
    End Function
End Class
