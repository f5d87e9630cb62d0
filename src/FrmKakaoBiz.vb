' Drives a form for picking message templates and recipient filters such as business unit, age,
' sex, region or postal range. The constructor makes sure the template and message-list tables
' exist and then fills the template checklist. Load and every tab change fill the combo boxes
' through the shared controller. Checkbox handlers enable or disable the matching input panels and
' clear inputs that are switched off.
Imports cspModCommon
Imports cspModComSpread

Partial Public Class FrmKakaoBiz
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared model; this form stores only the two-character business-unit prefix in it.
    ''' </summary>
    Private Property _KakaoBizModel As KakaoBizModel = New KakaoBizModel
    ''' <summary>
    ''' Shared controller that supplies template data and fills every combo box and checklist on the
    ''' form.
    ''' </summary>
    Private Property _KakaoBizController As KakaoBizController = New KakaoBizController
    Dim isHandlingCheckEvent As Boolean = False

    Public Sub New(ByVal frmCrmMain As frmCrmMain)
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        modComSpread.SpreadSetCursor(Me)
        ' InitializeComponent()를 호출한 다음에 초기화 코드를 추가하세요.
        _frmCrmMain = frmCrmMain

        ' Both tables are created if absent before TemplateSetting runs, so the template query
        ' below has tables to read.
        If Not TableExist(myCon, "", WSREC.DBDir, "kakaobiztemplate", False) Then
            TableCreate(myCon, "", WSREC.DBDir, "kakaobiztemplate")
        End If

        If Not TableExist(myCon, "", WSREC.DBDir, "kakaobizmsglist", False) Then
            TableCreate(myCon, "", WSREC.DBDir, "kakaobizmsglist")
        End If

        Call TemplateSetting()
    End Sub

    ''' <summary>
    ''' The man box is checked first, so it wins when both are ticked; if neither is ticked the
    ''' result is the all value.
    ''' </summary>
    Private ReadOnly Property SexKind As SearchKindOfSex
        Get
            If chkAgeMan.Checked Then
                Return SearchKindOfSex.남자
            Else
                If chkAgeWoman.Checked Then
                    Return SearchKindOfSex.여자
                Else
                    Return SearchKindOfSex.전체
                End If
            End If
        End Get
    End Property

    Private ReadOnly Property SV As FarPoint.Win.Spread.SheetView
        Get
            Return sprList.ActiveSheet
        End Get
    End Property

    Private Sub FrmKakaoBiz_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Environment_Setting()
    End Sub

    Private Sub TemplateSetting()
        ' The loop trusts this count to match the code list; a count larger than the list would
        ' index past its end.
        Dim num As Integer = _KakaoBizController.TemplateNum()
        Dim TempCode As List(Of String) = New List(Of String)
        TempCode = _KakaoBizController.TempCode()
        chkTempList.Items.Clear()
        ' Without codes the user is warned and the checklist stays empty, because it was cleared
        ' above.
        If TempCode Is Nothing Then
            Call Msg("템플릿 설정을 해주세요!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        For i = 0 To num - 1
            chkTempList.Items.Add(i)
            ' Each item shows the title looked up by its code and keeps that code in Tag, so later
            ' code can read the code without parsing the caption.
            chkTempList.Items(i).Description = _KakaoBizController.TemplateTitle(TempCode(i))
            chkTempList.Items(i).Tag = _KakaoBizController.TempCode()(i)
            ' Only the first template starts checked.
            If i = 0 Then chkTempList.Items(i).CheckState = CheckState.Checked
        Next
    End Sub


    ''' <summary>
    ''' Runs once on Load; the combos are cleared first so items are not appended twice.
    ''' </summary>
    Private Sub Environment_Setting()

        Call cmbSaup.Properties.Items.Clear()
        Call cmbJinchal.Properties.Items.Clear()
        Call cmbJogun.Properties.Items.Clear()
        Call cmbDetail.Properties.Items.Clear()
        Call cmbJupjongCode.Properties.Items.Clear()
        Call _KakaoBizController.SaupComboSet(cmbSaup)
        ' Added before the controller items, so index 0 selected below is always this entry.
        Call cmbJinchal.Properties.Items.Add("00 전  체")
        Call _KakaoBizController.JinchalComboSet(cmbJinchal)
        Call _KakaoBizController.Jogun(cmbJogun)
        Call _KakaoBizController.chkListRegion(chkListBoxRegion)
        Call _KakaoBizController.Jupjong(cmbJupjongCode)

        Me.cmbSaup.SelectedIndex = 0
        ' Keeps the first two characters of the selected item, e.g. an item "01 Main" stores "01".
        _KakaoBizModel.Saup = Strings.Left(cmbSaup.SelectedItem, 2)

        dtpYmd.Value = Date.Now
        XtraTab.SelectedTabPageIndex = 0
        txtChart01.Enabled = False
        txtChart02.Enabled = False
        cmbSaup.Enabled = True
        cmbJinchal.Enabled = True
        cmbJinchal.SelectedIndex = 0
        cmbJogun.SelectedIndex = 0
        cmbDetail.SelectedIndex = 0

        ' Warns but does not stop loading when the profile key is not set.
        If WSREC.KakaoBizMsgProfileKey = "" Then
            Call Msg("환경설정 서버셋업(223번)의 카카오톡 비즈메시지 설정 중 2번 프로필키를 확인해주세요!! ", MessageBoxButtons.OK, 1, "")
        End If


    End Sub

    ''' <summary>
    ''' Runs on every tab switch and rebuilds all combo contents the same way as
    ''' Environment_Setting, then resets every filter input and date.
    ''' </summary>
    Friend Sub Init()
        Call cmbSaup.Properties.Items.Clear()
        Call cmbJinchal.Properties.Items.Clear()
        Call cmbJogun.Properties.Items.Clear()
        Call cmbDetail.Properties.Items.Clear()
        Call cmbJupjongCode.Properties.Items.Clear()
        Call _KakaoBizController.SaupComboSet(cmbSaup)
        Call cmbJinchal.Properties.Items.Add("00 전  체")
        Call _KakaoBizController.JinchalComboSet(cmbJinchal)
        Call _KakaoBizController.Jogun(cmbJogun)
        Call _KakaoBizController.chkListRegion(chkListBoxRegion)
        Call _KakaoBizController.Jupjong(cmbJupjongCode)

        cmbDetail.Text = ""
        cmbJupjongCode.Text = ""
        txtSpost.Text = ""
        txtEpost.Text = ""
        txtChart01.Text = ""
        txtChart02.Text = ""
        txtSyear.Text = ""
        txtEyear.Text = ""

        chkAgeAll.Checked = True
        chkRegion.Checked = True
        chkAll.Checked = True

        For i As Integer = 1 To 15
            chkListBoxRegion.Items(i).CheckState = CType(-1, CheckState)
        Next

        dtpSymd.Value = Date.Now
        dtpEymd.Value = Date.Now
        dtpYearSymd.Value = Date.Now
        dtpYearEymd.Value = Date.Now
        dtpJYsymd.Value = Date.Now
        dtpJYeymd.Value = Date.Now
        dtpYmd.Value = Date.Now

        chkNowSend.Checked = True
        cmbSaup.SelectedIndex = 0
        cmbJinchal.SelectedIndex = 0
        cmbJogun.SelectedIndex = 0
        ' cmbDetail was emptied above and is refilled here last; its selection is not set.
        Call _KakaoBizController.YeyakComboSet(cmbDetail)
    End Sub

    Private Sub chkChartAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkChartAll.CheckedChanged
        If chkChartAll.Checked Then
            txtChart01.Enabled = False
            txtChart02.Enabled = False
            ' Clearing the texts on disable keeps a hidden, stale chart range from being used as
            ' input.
            txtChart01.Text = ""
            txtChart02.Text = ""
        Else
            txtChart01.Enabled = True
            txtChart02.Enabled = True
        End If
    End Sub

    Private Sub chkRegionAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkRegionAll.CheckedChanged
        If chkRegionAll.Checked Then
            For i As Integer = 0 To 15
                chkListBoxRegion.Items(i).CheckState = CheckState.Checked
            Next
        Else
            For i As Integer = 0 To 15
                chkListBoxRegion.Items(i).CheckState = CType(-1, CheckState)
            Next

        End If
    End Sub

    Private Sub chkPostCode_CheckedChanged(sender As Object, e As EventArgs) Handles chkPostCode.CheckedChanged
        If chkPostCode.Checked Then
            ' Unchecking region-all raises its own handler, which resets the region items before
            ' the region panel is disabled.
            chkRegionAll.Checked = False
            pnlRegion.Enabled = False
            pnlPostcode.Enabled = True
        Else
            pnlRegion.Enabled = True
            pnlPostcode.Enabled = False
            ' Postal bounds are cleared when the postal filter is turned off, so only one of
            ' region or postal range carries values.
            txtSpost.Text = ""
            txtEpost.Text = ""
        End If
    End Sub

    Private Sub XtraTab_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTab.SelectedPageChanged
        ' Any tab change discards the user's filter inputs by calling Init.
        Call Init()
    End Sub

End Class
