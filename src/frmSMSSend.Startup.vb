' Prepares a form for sending SMS messages and keeps its search-condition controls consistent. The
' constructor ensures the brsmslist and smsmsg tables exist and stores the main form, which Load
' then uses to disable that form's print button. Load resets 'T' flags in brsmslist to 'E' and
' fills the business combo from the doctor table. It then uses the first business's two-character
' prefix to load the jinchal combo, sender name and sender number, and last fills in the default
' message. When the cmbJogun condition changes, its two-digit prefix selects which dependent
' controls are filled, enabled or cleared. SexKind and AgeKind turn the option buttons into search
' enums.
Partial Public Class frmSMSSend
    Inherits DevComponents.DotNetBar.OfficeForm

    Public WithEvents stcSMSlist As DevComponents.DotNetBar.SuperTabControl
    Public WithEvents sprWaitList As FarPoint.Win.Spread.FpSpread
    Public WithEvents lblGunsu As DevExpress.XtraEditors.LabelControl

    Private _keys As New List(Of String)


    Private Property dT As System.Data.DataTable

    Private ReadOnly Property SexKind As SearchKindOfSex
        Get
            ' optMan is tested first, so it wins over optWoman. If neither is checked, the result
            ' falls back to 전체.
            If optMan.Checked = True Then Return SearchKindOfSex.남자
            If optWoman.Checked Then Return SearchKindOfSex.여자
            Return SearchKindOfSex.전체
        End Get
    End Property

    Private ReadOnly Property AgeKind As SearchKindOfAge
        Get
            If optodd.Checked Then Return SearchKindOfAge.홀수
            If opteven.Checked Then Return SearchKindOfAge.짝수
            Return SearchKindOfAge.전체
        End Get
    End Property

    ''' <summary>
    ''' Joins name and phone with a pipe, e.g. "A" and "010" give "A|010". The result is typed as
    ''' Object.
    ''' </summary>
    Private Function GetKeyString(suName As String, hpTel As String) As Object
        Return String.Format("{0}|{1}", suName, hpTel)
    End Function


    Public Sub New(frmCrmMain As frmCrmMain)
        InitializeComponent()
        _frmCrmMain = frmCrmMain
        ' Both tables are created here, before Load and KibonMsgCheck query them.
        cspModCommon.modCommon.TableCreate(cspModCommon.modCommon.myCon, "", cspModCommon.modCommon.WSREC.DBDir, "brsmslist")
        cspModCommon.modCommon.TableCreate(cspModCommon.modCommon.myCon, "", cspModCommon.modCommon.WSREC.DBDir, "smsmsg")
    End Sub
    Private Sub UpdateTtoN()
        ' A row is updated when either flag is 'T', and both columns then become 'E'. For example,
        ' click 'T' with center 'N' ends as 'E'/'E'.
        Dim strSql As String = " UPDATE brsmslist SET sms_click = 'E', sms_center = 'E' WHERE sms_click = 'T' or sms_center = 'T' "
        cspModCommon.modCommon.My_EXECUTE(cspModCommon.modCommon.myCon, strSql, cspModCommon.modCommon.WSREC.DBDir)
    End Sub
    Private Sub frmSMSSend_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dT As New DataTable
        cspModComSpread.modComSpread.SpreadSetCursor(Me)
        _frmCrmMain.btnPrint.Enabled = False
        CmbSaup.Items.Clear()

        ' Runs on every load, before any combo is filled.
        Call UpdateTtoN()

        Dim sql As String = ""
        sql = "SELECT DISTINCT doctor_saup FROM doctor order by doctor_saup asc"
        dT = cspModCommon.modCommon.My_SELECT(cspModCommon.modCommon.myCon, sql, cspModCommon.modCommon.WSREC.DBDir)
        Dim Saup_mok As String
        If dT.Rows.Count > 0 Then
            For Each CRow As DataRow In dT.Rows
                CmbSaup.Items.Add(CRow("doctor_saup") & "사업자")
            Next
        End If

        dT = Nothing

        ' With no row in doctor the combo stays empty and Saup_mok is "".
        If CmbSaup.Items.Count > 0 Then CmbSaup.SelectedIndex = 0
        Saup_mok = Strings.Left(CmbSaup.Text, 2)
        Dim sms As New clsNewSMS

        sms.JinchalLoad(Saup_mok, cmbJinchal)
        cmbJogun.Items.Clear()
        With cmbJogun
            .Items.Add("01. 신 환  환 자")
            .Items.Add("02. 당일내원환자")
            .Items.Add("03. 수 술  환 자")
            .Items.Add("04. 검 사  환 자")
            .Items.Add("05. 예 방  접 종")
            .Items.Add("06. 예 약  환 자")
            .Items.Add("07. 재 원  환 자")
            .Items.Add("08. 퇴 원  환 자")
            .Items.Add("09. 차 트  번 호")
            .Items.Add("10. 약수가  코드")
            .Items.Add("11. 상병별  코드")
            .Items.Add("12. 연   령   별")
            .Items.Add("13. 지   역   별")
            .Items.Add("14. 가 정  간 호")
            .Items.Add("15. 기간내원환자")
        End With

        Call modNewSMS.Birthday_YY(cmb_ages_YY)
        Call modNewSMS.Birthday_YY(cmb_agee_YY)


        dt_Receive_startday.Text = System.DateTime.Now
        dt_Receive_Endday.Text = System.DateTime.Now

        If Saup_mok <> "" Then
            ' CInt of the prefix indexes WKSREC, so "01" reads entry 1. A prefix that is not
            ' numeric makes CInt throw.
            txtSendName.Text = cspModCommon.modCommon.WKSREC(CInt(Saup_mok)).SangHo
            txtSendNo.Text = cspModCommon.modCommon.WKSREC(CInt(Saup_mok)).TelNo
        End If

        ' Called last, so a flagged default message replaces whatever txtMessage held.
        Call KibonMsgCheck()

    End Sub

    Private Sub KibonMsgCheck()
        Dim strSql = vbCrLf & "SELECT msg_message FROM smsmsg WHERE msg_default = '1' "
        Dim dT = cspModCommon.modCommon.My_SELECT(cspModCommon.modCommon.myCon, strSql, cspModCommon.modCommon.WSREC.DBDir)
        If dT.Rows.Count > 0 Then
            ' Only the first row marked msg_default = '1' is used. Appending "" turns a DBNull
            ' value into an empty string.
            txtMessage.Text = Trim(dT.Rows(0)("msg_message") & "")
        End If

        dT.Dispose()
    End Sub


    Private Sub Cmb_Receive_typecode_SelectedValueChanged(sender As Object, e As EventArgs)
        Dim dT As New DataTable
        Dim sql As String
        Dim mok_code As String = ""

        ' "05. 예 방  접 종" yields "05". Any text that matches no case falls to Case Else.
        mok_code = Mid(cmbJogun.Text, 1, 2)
        SprCode_Sheet1.RowCount = 0

        cmbJupjong.Text = ""
        cmb_ages_YY.Text = ""
        cmb_ages_MM.Text = ""
        cmb_ages_DD.Text = ""
        cmb_agee_YY.Text = ""
        cmb_agee_MM.Text = ""
        cmb_agee_DD.Text = ""
        OPtIb.Enabled = True
        OptWeib.Enabled = True
        OptWE.Enabled = True
        Select Case mok_code
            ' Codes 10 to 13 keep only the resets above and leave cmbJogun1 untouched.
            Case "10", "11", "12", "13"
            Case "05"

                cmbJupjong.Items.Clear()
                ' The blank first entry lets the user choose no vaccination type.
                cmbJupjong.Items.Add("")
                sql = ""
                ' Keys strictly between '1300' and '1400' are compared as strings, and mid returns
                ' the third and fourth characters, so '1305' is shown as "05 " followed by
                ' kt_myung.
                sql = sql & " SELECT mid(kt_code,3,2) as kt_code, kt_myung"
                sql = sql & " FROM kt"
                sql = sql & " where kt_code > '1300'"
                sql = sql & "   and kt_code < '1400'"
                sql = sql & " ORDER BY kt_code ASC"
                dT = cspModCommon.modCommon.My_SELECT(cspModCommon.modCommon.myCon, sql, cspModCommon.modCommon.WSREC.DBDir)
                If dT.Rows.Count > 0 Then
                    For Each CRow As DataRow In dT.Rows
                        cmbJupjong.Items.Add(CRow("kt_code") & " " & CRow("kt_myung"))
                    Next
                End If
                dT = Nothing
                Exit Sub
            Case "06"
                ' Only code 06 enables cmbJogun1, refilling it with a blank entry and the
                ' reservation categories.
                cmbJogun1.Enabled = True
                cmbJogun1.Items.Clear()
                With cmbJogun1
                    .Items.Add("")
                    .Items.Add("00. 전        체")
                    .Items.Add("01. 진        료")
                    .Items.Add("02. 수        술")
                    .Items.Add("03. 내시경/초음파")
                    .Items.Add("04. 예 방  접 종")
                End With
                Exit Sub
            Case "14"
                ' Home-nursing (14) disables all three options without changing which one is
                ' checked.
                OPtIb.Enabled = False
                OptWeib.Enabled = False
                OptWE.Enabled = False
                Exit Sub
            Case "15"
                OPtIb.Enabled = False
                OptWeib.Enabled = False
                OptWE.Enabled = True
                ' Period visits (15) leave OptWE as the only enabled choice and check it.
                OptWE.Checked = True
                Exit Sub
            Case Else
                ' All other codes, including 01 to 04 and 07 to 09, blank and disable cmbJogun1.
                cmbJogun1.Text = ""
                cmbJogun1.Items.Clear()
                cmbJogun1.Enabled = False
        End Select

    End Sub

End Class
