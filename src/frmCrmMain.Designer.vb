<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCrmMain
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCrmMain))
        Me.tabCRM = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pnlSMS = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.ItemPanel2 = New DevComponents.DotNetBar.ItemPanel()
        Me.btnSMSAutosend = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSMSMessage = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnSMSsend = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnSMSCharge = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnSMSResult = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNoSendList = New DevComponents.DotNetBar.ButtonItem()
        Me.Container = New DevComponents.DotNetBar.ItemContainer()
        Me.btnKaKaoBiz = New DevComponents.DotNetBar.ButtonItem()
        Me.tabiSMS = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pnlBody = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.ItemPanel1 = New DevComponents.DotNetBar.ItemPanel()
        Me.btnDMInput = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDMOrder = New DevComponents.DotNetBar.ButtonItem()
        Me.tabiDM = New DevComponents.DotNetBar.SuperTabItem()
        Me.Bar2 = New DevComponents.DotNetBar.PanelEx()
        Me.btnNew = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btnExcel = New DevComponents.DotNetBar.ButtonX()
        Me.btnExcelSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExcelOpen = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        CType(Me.tabCRM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCRM.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.Bar2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabCRM
        '
        Me.tabCRM.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.tabCRM.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.tabCRM.ControlBox.MenuBox.Name = ""
        Me.tabCRM.ControlBox.Name = ""
        Me.tabCRM.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabCRM.ControlBox.MenuBox, Me.tabCRM.ControlBox.CloseBox})
        Me.tabCRM.ControlBox.Visible = False
        Me.tabCRM.Controls.Add(Me.SuperTabControlPanel2)
        Me.tabCRM.Controls.Add(Me.SuperTabControlPanel1)
        Me.tabCRM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabCRM.Location = New System.Drawing.Point(0, 62)
        Me.tabCRM.Name = "tabCRM"
        Me.tabCRM.ReorderTabsEnabled = True
        Me.tabCRM.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabCRM.SelectedTabIndex = 0
        Me.tabCRM.Size = New System.Drawing.Size(1185, 560)
        Me.tabCRM.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabCRM.TabIndex = 246
        Me.tabCRM.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabiDM, Me.tabiSMS})
        Me.tabCRM.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.pnlSMS)
        Me.SuperTabControlPanel2.Controls.Add(Me.PanelEx5)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(1185, 532)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.tabiSMS
        '
        'pnlSMS
        '
        Me.pnlSMS.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlSMS.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.pnlSMS.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlSMS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSMS.Location = New System.Drawing.Point(120, 0)
        Me.pnlSMS.Name = "pnlSMS"
        Me.pnlSMS.Size = New System.Drawing.Size(1065, 532)
        Me.pnlSMS.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlSMS.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlSMS.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlSMS.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlSMS.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlSMS.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlSMS.Style.GradientAngle = 90
        Me.pnlSMS.TabIndex = 12
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.PanelEx5.Controls.Add(Me.ItemPanel2)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx5.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(120, 532)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx5.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 11
        Me.PanelEx5.Text = "PanelEx5"
        '
        'ItemPanel2
        '
        Me.ItemPanel2.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.ItemPanel2.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemPanel2.BackgroundStyle.BorderBottomWidth = 1
        Me.ItemPanel2.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ItemPanel2.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemPanel2.BackgroundStyle.BorderLeftWidth = 1
        Me.ItemPanel2.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemPanel2.BackgroundStyle.BorderRightWidth = 1
        Me.ItemPanel2.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemPanel2.BackgroundStyle.BorderTopWidth = 1
        Me.ItemPanel2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemPanel2.ContainerControlProcessDialogKey = True
        Me.ItemPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemPanel2.DragDropSupport = True
        Me.ItemPanel2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSMSAutosend, Me.btnSMSMessage, Me.BtnSMSsend, Me.BtnSMSCharge, Me.BtnSMSResult, Me.btnNoSendList, Me.Container})
        Me.ItemPanel2.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemPanel2.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.ItemPanel2.Location = New System.Drawing.Point(0, 0)
        Me.ItemPanel2.Name = "ItemPanel2"
        Me.ItemPanel2.Size = New System.Drawing.Size(120, 532)
        Me.ItemPanel2.TabIndex = 12
        Me.ItemPanel2.Text = "ItemPanel2"
        '
        'btnSMSAutosend
        '
        Me.btnSMSAutosend.Name = "btnSMSAutosend"
        Me.btnSMSAutosend.Text = "자동전송"
        '
        'btnSMSMessage
        '
        Me.btnSMSMessage.Name = "btnSMSMessage"
        Me.btnSMSMessage.Text = "메세지등록"
        '
        'BtnSMSsend
        '
        Me.BtnSMSsend.BeginGroup = True
        Me.BtnSMSsend.Name = "BtnSMSsend"
        Me.BtnSMSsend.Text = "SMS전송"
        '
        'BtnSMSCharge
        '
        Me.BtnSMSCharge.BeginGroup = True
        Me.BtnSMSCharge.Name = "BtnSMSCharge"
        Me.BtnSMSCharge.Text = "요금조회"
        Me.BtnSMSCharge.Visible = True
        '
        'BtnSMSResult
        '
        Me.BtnSMSResult.BeginGroup = True
        Me.BtnSMSResult.Name = "BtnSMSResult"
        Me.BtnSMSResult.Text = "전송결과"
        '
        'btnNoSendList
        '
        Me.btnNoSendList.Name = "btnNoSendList"
        Me.btnNoSendList.Text = "미전송리스트(예약)"
        Me.btnNoSendList.Visible = True
        '
        'Container
        '
        Me.Container.BackgroundStyle.BackColor = System.Drawing.Color.Gold
        Me.Container.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Container.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.Container.Name = "Container"
        Me.Container.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnKaKaoBiz})
        Me.Container.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnKaKaoBiz
        '
        Me.btnKaKaoBiz.Name = "btnKaKaoBiz"
        Me.btnKaKaoBiz.Text = "카카오비즈메시지"
        Me.btnKaKaoBiz.Visible = False
        '
        'tabiSMS
        '
        Me.tabiSMS.AttachedControl = Me.SuperTabControlPanel2
        Me.tabiSMS.GlobalItem = False
        Me.tabiSMS.Name = "tabiSMS"
        Me.tabiSMS.Text = "SMS관리"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.pnlBody)
        Me.SuperTabControlPanel1.Controls.Add(Me.PanelEx2)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(1185, 532)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.tabiDM
        '
        'pnlBody
        '
        Me.pnlBody.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlBody.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.pnlBody.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(120, 0)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Size = New System.Drawing.Size(1065, 532)
        Me.pnlBody.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlBody.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlBody.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlBody.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlBody.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlBody.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlBody.Style.GradientAngle = 90
        Me.pnlBody.TabIndex = 4
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.PanelEx2.Controls.Add(Me.ItemPanel1)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(120, 532)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 0
        Me.PanelEx2.Text = "PanelEx2"
        '
        'ItemPanel1
        '
        Me.ItemPanel1.BackgroundStyle.Class = "ItemPanel"
        Me.ItemPanel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemPanel1.ContainerControlProcessDialogKey = True
        Me.ItemPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemPanel1.DragDropSupport = True
        Me.ItemPanel1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDMInput, Me.btnDMOrder})
        Me.ItemPanel1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemPanel1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.ItemPanel1.Location = New System.Drawing.Point(0, 0)
        Me.ItemPanel1.Name = "ItemPanel1"
        Me.ItemPanel1.Size = New System.Drawing.Size(120, 532)
        Me.ItemPanel1.TabIndex = 8
        Me.ItemPanel1.Text = "ItemPanel1"
        '
        'btnDMInput
        '
        Me.btnDMInput.Name = "btnDMInput"
        Me.btnDMInput.Text = "DM등록"
        '
        'btnDMOrder
        '
        Me.btnDMOrder.Name = "btnDMOrder"
        Me.btnDMOrder.Text = "DM명단출력"
        '
        'tabiDM
        '
        Me.tabiDM.AttachedControl = Me.SuperTabControlPanel1
        Me.tabiDM.GlobalItem = False
        Me.tabiDM.Name = "tabiDM"
        Me.tabiDM.Text = "DM관리"
        '
        'Bar2
        '
        Me.Bar2.CanvasColor = System.Drawing.SystemColors.Control
        Me.Bar2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.Bar2.Controls.Add(Me.btnNew)
        Me.Bar2.Controls.Add(Me.LabelX3)
        Me.Bar2.Controls.Add(Me.btnSearch)
        Me.Bar2.Controls.Add(Me.btnSave)
        Me.Bar2.Controls.Add(Me.btnCancel)
        Me.Bar2.Controls.Add(Me.LabelX1)
        Me.Bar2.Controls.Add(Me.btnPrint)
        Me.Bar2.Controls.Add(Me.btnExcel)
        Me.Bar2.Controls.Add(Me.LabelX2)
        Me.Bar2.Controls.Add(Me.btnExit)
        Me.Bar2.DisabledBackColor = System.Drawing.Color.Empty
        Me.Bar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar2.Location = New System.Drawing.Point(0, 0)
        Me.Bar2.Margin = New System.Windows.Forms.Padding(0)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.Size = New System.Drawing.Size(1185, 62)
        Me.Bar2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Bar2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Bar2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Bar2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.Bar2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Bar2.Style.GradientAngle = 90
        Me.Bar2.TabIndex = 250
        '
        'btnNew
        '
        Me.btnNew.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNew.BackColor = System.Drawing.Color.Transparent
        Me.btnNew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnNew.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnNew.CustomColorName = "MyColors1"
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNew.EnableMarkup = False
        Me.btnNew.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnNew.Location = New System.Drawing.Point(618, 0)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(87, 62)
        Me.btnNew.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnNew.SubItemsExpandWidth = 0
        Me.btnNew.Symbol = ChrW(&HF016)
        Me.btnNew.TabIndex = 10
        Me.btnNew.Text = "신규(&N)"
        Me.btnNew.Visible = False
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.CausesValidation = False
        Me.LabelX3.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelX3.Image = CType(resources.GetObject("LabelX3.Image"), System.Drawing.Image)
        Me.LabelX3.Location = New System.Drawing.Point(705, 0)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(10, 62)
        Me.LabelX3.TabIndex = 18
        Me.LabelX3.Visible = False
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSearch.CustomColorName = "MyColors1"
        Me.btnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSearch.EnableMarkup = False
        Me.btnSearch.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSearch.Location = New System.Drawing.Point(715, 0)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 62)
        Me.btnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSearch.SubItemsExpandWidth = 0
        Me.btnSearch.Symbol = "57400"
        Me.btnSearch.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnSearch.TabIndex = 9
        Me.btnSearch.Text = "조회(&F)"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSave.CustomColorName = "MyColors1"
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.EnableMarkup = False
        Me.btnSave.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSave.Location = New System.Drawing.Point(790, 0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 62)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSave.SubItemsExpandWidth = 0
        Me.btnSave.Symbol = ChrW(&HF0C7)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "저장(&S)"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancel.CustomColorName = "MyColors1"
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.EnableMarkup = False
        Me.btnCancel.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnCancel.Location = New System.Drawing.Point(865, 0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 62)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancel.SubItemsExpandWidth = 0
        Me.btnCancel.Symbol = ChrW(&HF01E)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "취소(&C)"
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.CausesValidation = False
        Me.LabelX1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelX1.Image = CType(resources.GetObject("LabelX1.Image"), System.Drawing.Image)
        Me.LabelX1.Location = New System.Drawing.Point(940, 0)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(10, 62)
        Me.LabelX1.TabIndex = 16
        '
        'btnPrint
        '
        Me.btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnPrint.CustomColorName = "MyColors1"
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPrint.EnableMarkup = False
        Me.btnPrint.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnPrint.Location = New System.Drawing.Point(950, 0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 62)
        Me.btnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPrint.SubItemsExpandWidth = 0
        Me.btnPrint.Symbol = ChrW(&HF02F)
        Me.btnPrint.TabIndex = 6
        Me.btnPrint.Text = "출력"
        '
        'btnExcel
        '
        Me.btnExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExcel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExcel.CustomColorName = "MyColors1"
        Me.btnExcel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExcel.EnableMarkup = False
        Me.btnExcel.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnExcel.Location = New System.Drawing.Point(1025, 0)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(75, 62)
        Me.btnExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnExcel.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnExcelSave, Me.btnExcelOpen})
        Me.btnExcel.SubItemsExpandWidth = 10
        Me.btnExcel.Symbol = ChrW(&HF1C3)
        Me.btnExcel.TabIndex = 5
        Me.btnExcel.Text = "Excel"
        '
        'btnExcelSave
        '
        Me.btnExcelSave.GlobalItem = False
        Me.btnExcelSave.Name = "btnExcelSave"
        Me.btnExcelSave.Text = "저장하기"
        '
        'btnExcelOpen
        '
        Me.btnExcelOpen.GlobalItem = False
        Me.btnExcelOpen.Name = "btnExcelOpen"
        Me.btnExcelOpen.Text = "불러오기"
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.CausesValidation = False
        Me.LabelX2.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelX2.Image = CType(resources.GetObject("LabelX2.Image"), System.Drawing.Image)
        Me.LabelX2.Location = New System.Drawing.Point(1100, 0)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(10, 62)
        Me.LabelX2.TabIndex = 17
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.CustomColorName = "MyColors1"
        Me.btnExit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExit.EnableMarkup = False
        Me.btnExit.HoverImage = CType(resources.GetObject("btnExit.HoverImage"), System.Drawing.Image)
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnExit.Location = New System.Drawing.Point(1110, 0)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.PressedImage = CType(resources.GetObject("btnExit.PressedImage"), System.Drawing.Image)
        Me.btnExit.Size = New System.Drawing.Size(75, 62)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnExit.SubItemsExpandWidth = 0
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "종료(&X)"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.GlobalItem = False
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "ButtonItem1"
        '
        'frmCrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1185, 622)
        Me.Controls.Add(Me.tabCRM)
        Me.Controls.Add(Me.Bar2)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCrmMain"
        Me.Text = "고객관리"
        CType(Me.tabCRM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCRM.ResumeLayout(False)
        Me.SuperTabControlPanel2.ResumeLayout(False)
        Me.PanelEx5.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.Bar2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabCRM As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents pnlBody As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ItemPanel1 As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents btnDMInput As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDMOrder As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents tabiDM As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents pnlSMS As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ItemPanel2 As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents btnSMSAutosend As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSMSMessage As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnSMSsend As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnSMSCharge As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnSMSResult As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents tabiSMS As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents Bar2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExcelSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExcelOpen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Container As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents btnKaKaoBiz As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNoSendList As DevComponents.DotNetBar.ButtonItem
End Class
