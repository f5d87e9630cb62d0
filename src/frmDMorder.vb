' Own code of gardeBex (missing from the first commit): frmDMorder (DM명단출력), lists the DM recipients of table dm, prints them (all or a row range) and saves them to Excel.
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

Public Class frmDMorder
    Private _frmCrmMain As frmCrmMain

    ' 생성자
    Public Sub New(ByVal frmCrmMain As frmCrmMain)
        Me.InitializeComponent()
        _frmCrmMain = frmCrmMain

        ' Index 1 is the one frmCrmMain's print button checks for a row range.
        com_Printgubn.Items.Add("명단")
        com_Printgubn.Items.Add("범위 지정")
        com_Printgubn.SelectedIndex = 0

        spr_Search_Sheet1.RowCount = 0
    End Sub

    Private Sub frmDMorder_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim dt As DataTable
        Dim sql As String

        ' DM targets are the kt items 22xx, as on the DM 등록 screen; the first entry lists them all.
        CmbDm.Items.Clear()
        CmbDm.Items.Add("전    체")
        sql = " SELECT right(kt_code,2) as kt_code, kt_myung FROM kt WHERE left(kt_code,2) = '22' AND right(kt_code,2) <> '00' ORDER BY kt_code "
        dt = My_SELECT(myCon, sql, WSREC.DBDir)
        For Each r As DataRow In dt.Rows
            CmbDm.Items.Add(r("kt_code") & " " & r("kt_myung"))
        Next
        CmbDm.SelectedIndex = 0
        dt = Nothing

        Call SpreadSetCursor(Me)
        Call formclear()
        _frmCrmMain.ButtonText = "DM명단출력"
    End Sub

    ''' <summary>
    ''' Lists the dm rows (all targets, or the one chosen in CmbDm) in spr_Search. The code is shown
    ''' without its two-character target prefix; the address is the home one, or the work one when
    ''' no home address is stored.
    ''' </summary>
    Public Sub DmQuery()
        Dim dt As New DataTable
        Dim sql As String
        Dim gubun As String = ""
        Dim post As String
        Dim juso As String

        If CmbDm.SelectedIndex > 0 Then gubun = Strings.Left(CmbDm.Text, 2)

        sql = " SELECT d.dm_code, d.dm_name, d.dm_birth, d.dm_hometel, d.dm_hptel, d.dm_homepost, d.dm_homejuso, d.dm_homebunji, "
        sql &= "        d.dm_jikmyung, d.dm_jikpost, d.dm_jikjuso, d.dm_jikbunji, d.dm_email, "
        sql &= "        (SELECT k.kt_myung FROM kt AS k WHERE k.kt_code = CONCAT('22', LEFT(d.dm_code, 2)) LIMIT 1) AS dm_target "
        sql &= " FROM dm AS d "
        sql &= " WHERE d.dm_code <> '' "
        If gubun <> "" Then sql &= " AND LEFT(d.dm_code, 2) = @gubun "
        sql &= " ORDER BY d.dm_code "

        If myCon.State <> ConnectionState.Open Then myCon.Open()
        myCon.ChangeDatabase(WSREC.DBDir)
        Using cmd As New MySqlCommand(sql, myCon)
            cmd.Parameters.AddWithValue("@gubun", gubun)
            Using da As New MySqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using

        spr_Search_Sheet1.RowCount = 0
        If dt.Rows.Count = 0 Then
            Msg("조회내역이 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        With spr_Search_Sheet1
            .RowCount = dt.Rows.Count
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim r As DataRow = dt.Rows(i)
                Dim code As String = Trim(r("dm_code") & "")

                If Trim(r("dm_homejuso") & "") = "" And Trim(r("dm_jikjuso") & "") <> "" Then
                    post = Trim(r("dm_jikpost") & "")
                    juso = Trim(Trim(r("dm_jikjuso") & "") & " " & Trim(r("dm_jikbunji") & ""))
                Else
                    post = Trim(r("dm_homepost") & "")
                    juso = Trim(Trim(r("dm_homejuso") & "") & " " & Trim(r("dm_homebunji") & ""))
                End If

                .Cells(i, 0).Value = Strings.Left(code, 2) & " " & Trim(r("dm_target") & "")
                .Cells(i, 1).Value = Mid(code, 3)
                .Cells(i, 2).Value = Trim(r("dm_name") & "")
                .Cells(i, 3).Value = BirthText(Trim(r("dm_birth") & ""))
                ' Postcodes are stored as digits only: "123456" shows as "123-456".
                If Len(post) = 6 And IsNumeric(post) Then post = Strings.Left(post, 3) & "-" & Mid(post, 4)
                .Cells(i, 4).Value = post
                .Cells(i, 5).Value = juso
                .Cells(i, 6).Value = Trim(r("dm_hometel") & "")
                .Cells(i, 7).Value = Trim(r("dm_hptel") & "")
                .Cells(i, 8).Value = Trim(r("dm_jikmyung") & "")
                .Cells(i, 9).Value = Trim(r("dm_email") & "")
            Next
        End With
        dt = Nothing
    End Sub

    ''' <summary>
    ''' yyyyMMdd is shown as yyyy.MM.dd; anything else is shown as stored.
    ''' </summary>
    Private Function BirthText(ByVal birth As String) As String
        If Len(birth) = 8 And IsNumeric(birth) Then
            Return Strings.Left(birth, 4) & "." & Mid(birth, 5, 2) & "." & Mid(birth, 7, 2)
        End If
        Return birth
    End Function

    ''' <summary>
    ''' Saves the list to an Excel file the user names.
    ''' </summary>
    Public Sub ExcelSave()
        DmListExcelSave(spr_Search, New SaveFileDialog)
    End Sub

    ''' <summary>
    ''' Prints the list: every row, or with 범위 지정 (com_Printgubn index 1) and 전체 unticked only
    ''' rows TxtPrintStart..TxtPrintEnd (1-based). The other rows are hidden while printing.
    ''' </summary>
    Public Sub mPrint()
        Dim sRow As Integer = 0
        Dim eRow As Integer
        Dim strFont1 As String
        Dim strFont2 As String
        Dim strTitle As String
        Dim strHeader As String

        With spr_Search_Sheet1
            If .RowCount = 0 Then
                Msg("인쇄할 데이터가 존재하지 않습니다.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            eRow = .RowCount - 1
            If com_Printgubn.SelectedIndex = 1 And chkAllRange.Checked = False Then
                sRow = CInt(Val(TxtPrintStart.Text)) - 1
                eRow = CInt(Val(TxtPrintEnd.Text)) - 1
                If sRow < 0 Or eRow > .RowCount - 1 Or sRow > eRow Then
                    Msg("출력할 데이터의 범위를 벗어났습니다.", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
            End If

            strFont1 = "/fn""돋움""/fz""18""/fb1/fi0/fu0/fk0"
            strFont2 = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0"
            strTitle = "/c" & strFont1 & " <     D       M       명     단     > " & " /n /n"
            strHeader = "/l" & strFont2 & "출력일자 : " & Format(Date.Now, "yyyy-MM-dd") & "   (" & (sRow + 1) & " ~ " & (eRow + 1) & ")" & "/rPage: /p//" & "/pc"

            With .PrintInfo
                .Header = strTitle & strHeader
                .Margin.Left = 10
                .Margin.Right = 10
                .Margin.Top = 20
                .Margin.Bottom = 20
                .Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape
                .ShowColor = False
                .PrintType = PrintType.All
                .Centering = FarPoint.Win.Spread.Centering.Horizontal
                Dim rules As New FarPoint.Win.Spread.SmartPrintRulesCollection()
                rules.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.All, 1.0F, 0.6F, 0.01F))
                .SmartPrintRules = rules
                .SmartPrintPagesWide = 1
                .SmartPrintPagesTall = 1000
                .UseSmartPrint = True
            End With

            For i As Integer = 0 To .RowCount - 1
                .Rows(i).Visible = (i >= sRow And i <= eRow)
            Next
            Try
                spr_Search.SafePrint(spr_Search, 0)
            Finally
                For i As Integer = 0 To .RowCount - 1
                    .Rows(i).Visible = True
                Next
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Empties the list and resets the target and print inputs (취소).
    ''' </summary>
    Public Sub DMclear()
        spr_Search_Sheet1.RowCount = 0
        If CmbDm.Items.Count > 0 Then CmbDm.SelectedIndex = 0
        Call formclear()
    End Sub

    ''' <summary>
    ''' Resets the print inputs (after 출력); the list stays for Excel or another print.
    ''' </summary>
    Public Sub formclear()
        com_Printgubn.SelectedIndex = 0
        chkAllRange.Checked = False
        TxtPrintStart.Text = ""
        TxtPrintEnd.Text = ""
        Call RangeEnable()
    End Sub

    ''' <summary>
    ''' 전체 and the range boxes are usable only with 범위 지정.
    ''' </summary>
    Private Sub RangeEnable()
        chkAllRange.Enabled = (com_Printgubn.SelectedIndex = 1)
        TxtPrintStart.Enabled = chkAllRange.Enabled
        TxtPrintEnd.Enabled = chkAllRange.Enabled
    End Sub

    Private Sub com_Printgubn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles com_Printgubn.SelectedIndexChanged
        Call RangeEnable()
    End Sub

    Private Sub spr_Search_CellClick(sender As Object, e As CellClickEventArgs) Handles spr_Search.CellClick
        SprSort(spr_Search, e)
    End Sub
End Class
