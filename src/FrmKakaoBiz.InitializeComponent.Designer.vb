Partial Class FrmKakaoBiz
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmKakaoBiz))
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.pnlLeft = New DevExpress.XtraEditors.PanelControl()
        Me.pnlL02 = New DevExpress.XtraEditors.PanelControl()
        Me.pnlTab = New DevExpress.XtraEditors.PanelControl()
        Me.XtraTab = New DevExpress.XtraTab.XtraTabControl()
        Me.xTab3 = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpYearEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpYearSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEyear = New DevExpress.XtraEditors.TextEdit()
        Me.txtSyear = New DevExpress.XtraEditors.TextEdit()
        Me.chkAgeWoman = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAgeMan = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAgeAll = New DevExpress.XtraEditors.CheckEdit()
        Me.xTab1 = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlYY = New DevExpress.XtraEditors.PanelControl()
        Me.chkYY01 = New DevExpress.XtraEditors.CheckEdit()
        Me.lblYY = New DevExpress.XtraEditors.LabelControl()
        Me.chkYY02 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkYY03 = New DevExpress.XtraEditors.CheckEdit()
        Me.lblImg = New DevExpress.XtraEditors.LabelControl()
        Me.lblDateE = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDateS = New DevExpress.XtraEditors.LabelControl()
        Me.dtpEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.xTab2 = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbJupjongCode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.xTab4 = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpJYeymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpJYsymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.pnlPostcode = New DevExpress.XtraEditors.PanelControl()
        Me.btnEpost = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSpost = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEpost = New DevExpress.XtraEditors.TextEdit()
        Me.txtSpost = New DevExpress.XtraEditors.TextEdit()
        Me.pnlRegion = New DevExpress.XtraEditors.PanelControl()
        Me.chkRegionAll = New DevExpress.XtraEditors.CheckEdit()
        Me.chkListBoxRegion = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.chkPostCode = New DevExpress.XtraEditors.CheckEdit()
        Me.chkRegion = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.pnlL01 = New DevExpress.XtraEditors.PanelControl()
        Me.pnlChart = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtChart01 = New DevExpress.XtraEditors.TextEdit()
        Me.txtChart02 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.chkChartAll = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSaup = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbJinchal = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.chkWe = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIb = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAll = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDetailItem = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDetail = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDetail = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbJogun = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlMiddle = New DevExpress.XtraEditors.PanelControl()
        Me.pnlMSpr = New DevExpress.XtraEditors.PanelControl()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlMProgress = New DevExpress.XtraEditors.PanelControl()
        Me.pBar = New System.Windows.Forms.ProgressBar()
        Me.pnlRight = New DevExpress.XtraEditors.PanelControl()
        Me.pnlR01 = New DevExpress.XtraEditors.PanelControl()
        Me.pnlR01Middle = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSendMsg = New DevComponents.DotNetBar.ButtonX()
        Me.txtYeyakTime = New System.Windows.Forms.MaskedTextBox()
        Me.dtpYeyakYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.chkYeyakSend = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNowSend = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlR01Top = New DevExpress.XtraEditors.PanelControl()
        Me.chkTempList = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.btnTempSet = New DevComponents.DotNetBar.ButtonX()
        Me.txtMessage = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.pnlLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLeft.SuspendLayout()
        CType(Me.pnlL02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlL02.SuspendLayout()
        CType(Me.pnlTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTab.SuspendLayout()
        CType(Me.XtraTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTab.SuspendLayout()
        Me.xTab3.SuspendLayout()
        CType(Me.dtpYearEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpYearSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEyear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSyear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAgeWoman.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAgeMan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAgeAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xTab1.SuspendLayout()
        CType(Me.pnlYY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlYY.SuspendLayout()
        CType(Me.chkYY01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkYY02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkYY03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xTab2.SuspendLayout()
        CType(Me.cmbJupjongCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xTab4.SuspendLayout()
        CType(Me.dtpJYeymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpJYsymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlPostcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPostcode.SuspendLayout()
        CType(Me.txtEpost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSpost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlRegion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRegion.SuspendLayout()
        CType(Me.chkRegionAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkListBoxRegion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPostCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRegion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlL01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlL01.SuspendLayout()
        CType(Me.pnlChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlChart.SuspendLayout()
        CType(Me.txtChart01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChart02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkChartAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSaup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbJinchal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDetail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbJogun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlMiddle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMiddle.SuspendLayout()
        CType(Me.pnlMSpr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMSpr.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlMProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMProgress.SuspendLayout()
        CType(Me.pnlRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRight.SuspendLayout()
        CType(Me.pnlR01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlR01.SuspendLayout()
        CType(Me.pnlR01Middle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlR01Middle.SuspendLayout()
        CType(Me.dtpYeyakYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkYeyakSend.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNowSend.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlR01Top, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlR01Top.SuspendLayout()
        CType(Me.chkTempList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlLeft
        '
        Me.pnlLeft.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlLeft.Controls.Add(Me.pnlL02)
        Me.pnlLeft.Controls.Add(Me.pnlL01)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 0)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(245, 651)
        Me.pnlLeft.TabIndex = 0
        '
        'pnlL02
        '
        Me.pnlL02.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlL02.Appearance.Options.UseBackColor = True
        Me.pnlL02.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlL02.Controls.Add(Me.pnlTab)
        Me.pnlL02.Controls.Add(Me.LabelControl14)
        Me.pnlL02.Controls.Add(Me.LabelControl15)
        Me.pnlL02.Controls.Add(Me.SeparatorControl1)
        Me.pnlL02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlL02.Location = New System.Drawing.Point(0, 274)
        Me.pnlL02.Name = "pnlL02"
        Me.pnlL02.Size = New System.Drawing.Size(245, 377)
        Me.pnlL02.TabIndex = 1
        '
        'pnlTab
        '
        Me.pnlTab.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTab.Controls.Add(Me.XtraTab)
        Me.pnlTab.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlTab.Location = New System.Drawing.Point(0, 47)
        Me.pnlTab.Name = "pnlTab"
        Me.pnlTab.Size = New System.Drawing.Size(245, 330)
        Me.pnlTab.TabIndex = 16
        '
        'XtraTab
        '
        Me.XtraTab.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTab.Appearance.Options.UseFont = True
        Me.XtraTab.AppearancePage.Header.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTab.AppearancePage.Header.Options.UseFont = True
        Me.XtraTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTab.HeaderLocation = DevExpress.XtraTab.TabHeaderLocation.Top
        Me.XtraTab.Location = New System.Drawing.Point(0, 0)
        Me.XtraTab.Name = "XtraTab"
        Me.XtraTab.SelectedTabPage = Me.xTab3
        Me.XtraTab.Size = New System.Drawing.Size(245, 330)
        Me.XtraTab.TabIndex = 0
        Me.XtraTab.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xTab1, Me.xTab2, Me.xTab3, Me.xTab4})
        '
        'xTab3
        '
        Me.xTab3.Controls.Add(Me.LabelControl8)
        Me.xTab3.Controls.Add(Me.LabelControl25)
        Me.xTab3.Controls.Add(Me.LabelControl26)
        Me.xTab3.Controls.Add(Me.LabelControl27)
        Me.xTab3.Controls.Add(Me.dtpYearEymd)
        Me.xTab3.Controls.Add(Me.dtpYearSymd)
        Me.xTab3.Controls.Add(Me.LabelControl22)
        Me.xTab3.Controls.Add(Me.LabelControl21)
        Me.xTab3.Controls.Add(Me.txtEyear)
        Me.xTab3.Controls.Add(Me.txtSyear)
        Me.xTab3.Controls.Add(Me.chkAgeWoman)
        Me.xTab3.Controls.Add(Me.chkAgeMan)
        Me.xTab3.Controls.Add(Me.chkAgeAll)
        Me.xTab3.Name = "xTab3"
        Me.xTab3.Size = New System.Drawing.Size(217, 328)
        Me.xTab3.Text = "연령별"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.ImageOptions.Image = CType(resources.GetObject("LabelControl8.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl8.Location = New System.Drawing.Point(14, 144)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl8.TabIndex = 34
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Location = New System.Drawing.Point(25, 144)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(36, 15)
        Me.LabelControl25.TabIndex = 33
        Me.LabelControl25.Text = "종료일"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.ImageOptions.Image = CType(resources.GetObject("LabelControl26.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl26.Location = New System.Drawing.Point(14, 114)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl26.TabIndex = 32
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.Location = New System.Drawing.Point(25, 114)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(36, 15)
        Me.LabelControl27.TabIndex = 31
        Me.LabelControl27.Text = "시작일"
        '
        'dtpYearEymd
        '
        '
        '
        '
        Me.dtpYearEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpYearEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYearEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpYearEymd.ButtonDropDown.Visible = True
        Me.dtpYearEymd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpYearEymd.IsPopupCalendarOpen = False
        Me.dtpYearEymd.Location = New System.Drawing.Point(73, 141)
        '
        '
        '
        Me.dtpYearEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYearEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpYearEymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpYearEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpYearEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYearEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpYearEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpYearEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.dtpYearEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpYearEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYearEymd.MonthCalendar.DisplayMonth = New Date(2017, 5, 1, 0, 0, 0, 0)
        Me.dtpYearEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpYearEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYearEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpYearEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYearEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpYearEymd.Name = "dtpYearEymd"
        Me.dtpYearEymd.Size = New System.Drawing.Size(129, 23)
        Me.dtpYearEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpYearEymd.TabIndex = 30
        Me.dtpYearEymd.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        '
        'dtpYearSymd
        '
        '
        '
        '
        Me.dtpYearSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpYearSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYearSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpYearSymd.ButtonDropDown.Visible = True
        Me.dtpYearSymd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpYearSymd.IsPopupCalendarOpen = False
        Me.dtpYearSymd.Location = New System.Drawing.Point(73, 110)
        '
        '
        '
        Me.dtpYearSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYearSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpYearSymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpYearSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpYearSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYearSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpYearSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpYearSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.dtpYearSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpYearSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYearSymd.MonthCalendar.DisplayMonth = New Date(2017, 5, 1, 0, 0, 0, 0)
        Me.dtpYearSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpYearSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYearSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpYearSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYearSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpYearSymd.Name = "dtpYearSymd"
        Me.dtpYearSymd.Size = New System.Drawing.Size(129, 23)
        Me.dtpYearSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpYearSymd.TabIndex = 29
        Me.dtpYearSymd.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(29, 75)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl22.TabIndex = 28
        Me.LabelControl22.Text = "종료연령 :"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Location = New System.Drawing.Point(29, 47)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl21.TabIndex = 27
        Me.LabelControl21.Text = "시작연령 :"
        '
        'txtEyear
        '
        Me.txtEyear.Location = New System.Drawing.Point(101, 72)
        Me.txtEyear.Name = "txtEyear"
        Me.txtEyear.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEyear.Properties.Appearance.Options.UseFont = True
        Me.txtEyear.Size = New System.Drawing.Size(71, 22)
        Me.txtEyear.TabIndex = 26
        '
        'txtSyear
        '
        Me.txtSyear.Location = New System.Drawing.Point(101, 44)
        Me.txtSyear.Name = "txtSyear"
        Me.txtSyear.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSyear.Properties.Appearance.Options.UseFont = True
        Me.txtSyear.Size = New System.Drawing.Size(71, 22)
        Me.txtSyear.TabIndex = 25
        '
        'chkAgeWoman
        '
        Me.chkAgeWoman.Location = New System.Drawing.Point(131, 13)
        Me.chkAgeWoman.Name = "chkAgeWoman"
        Me.chkAgeWoman.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAgeWoman.Properties.Appearance.Options.UseFont = True
        Me.chkAgeWoman.Properties.Caption = "여자"
        Me.chkAgeWoman.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgRadio2
        Me.chkAgeWoman.Properties.RadioGroupIndex = 2
        Me.chkAgeWoman.Size = New System.Drawing.Size(48, 20)
        Me.chkAgeWoman.TabIndex = 23
        Me.chkAgeWoman.TabStop = False
        '
        'chkAgeMan
        '
        Me.chkAgeMan.Location = New System.Drawing.Point(81, 13)
        Me.chkAgeMan.Name = "chkAgeMan"
        Me.chkAgeMan.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAgeMan.Properties.Appearance.Options.UseFont = True
        Me.chkAgeMan.Properties.Caption = "남자"
        Me.chkAgeMan.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgRadio2
        Me.chkAgeMan.Properties.RadioGroupIndex = 2
        Me.chkAgeMan.Size = New System.Drawing.Size(48, 20)
        Me.chkAgeMan.TabIndex = 22
        Me.chkAgeMan.TabStop = False
        '
        'chkAgeAll
        '
        Me.chkAgeAll.EditValue = True
        Me.chkAgeAll.Location = New System.Drawing.Point(30, 13)
        Me.chkAgeAll.Name = "chkAgeAll"
        Me.chkAgeAll.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAgeAll.Properties.Appearance.Options.UseFont = True
        Me.chkAgeAll.Properties.Caption = "전체"
        Me.chkAgeAll.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgRadio2
        Me.chkAgeAll.Properties.RadioGroupIndex = 2
        Me.chkAgeAll.Size = New System.Drawing.Size(48, 20)
        Me.chkAgeAll.TabIndex = 21
        '
        'xTab1
        '
        Me.xTab1.Appearance.Header.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xTab1.Appearance.Header.Options.UseFont = True
        Me.xTab1.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xTab1.Appearance.PageClient.Options.UseBackColor = True
        Me.xTab1.Controls.Add(Me.pnlYY)
        Me.xTab1.Controls.Add(Me.lblImg)
        Me.xTab1.Controls.Add(Me.lblDateE)
        Me.xTab1.Controls.Add(Me.LabelControl16)
        Me.xTab1.Controls.Add(Me.lblDateS)
        Me.xTab1.Controls.Add(Me.dtpEymd)
        Me.xTab1.Controls.Add(Me.dtpSymd)
        Me.xTab1.Name = "xTab1"
        Me.xTab1.Size = New System.Drawing.Size(217, 328)
        Me.xTab1.Text = "기간"
        '
        'pnlYY
        '
        Me.pnlYY.Controls.Add(Me.chkYY01)
        Me.pnlYY.Controls.Add(Me.lblYY)
        Me.pnlYY.Controls.Add(Me.chkYY02)
        Me.pnlYY.Controls.Add(Me.chkYY03)
        Me.pnlYY.Location = New System.Drawing.Point(6, 84)
        Me.pnlYY.Name = "pnlYY"
        Me.pnlYY.Size = New System.Drawing.Size(207, 100)
        Me.pnlYY.TabIndex = 23
        Me.pnlYY.Visible = False
        '
        'chkYY01
        '
        Me.chkYY01.EditValue = True
        Me.chkYY01.Location = New System.Drawing.Point(70, 15)
        Me.chkYY01.Name = "chkYY01"
        Me.chkYY01.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkYY01.Properties.Appearance.Options.UseFont = True
        Me.chkYY01.Properties.Caption = "예약날짜 당일"
        Me.chkYY01.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgRadio2
        Me.chkYY01.Properties.RadioGroupIndex = 3
        Me.chkYY01.Size = New System.Drawing.Size(129, 20)
        Me.chkYY01.TabIndex = 19
        '
        'lblYY
        '
        Me.lblYY.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYY.Appearance.Options.UseFont = True
        Me.lblYY.Location = New System.Drawing.Point(6, 17)
        Me.lblYY.Name = "lblYY"
        Me.lblYY.Size = New System.Drawing.Size(59, 15)
        Me.lblYY.TabIndex = 22
        Me.lblYY.Text = "조회 설정 :"
        '
        'chkYY02
        '
        Me.chkYY02.Location = New System.Drawing.Point(70, 41)
        Me.chkYY02.Name = "chkYY02"
        Me.chkYY02.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkYY02.Properties.Appearance.Options.UseFont = True
        Me.chkYY02.Properties.Caption = "예약날짜포함 이후"
        Me.chkYY02.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgRadio2
        Me.chkYY02.Properties.RadioGroupIndex = 3
        Me.chkYY02.Size = New System.Drawing.Size(129, 20)
        Me.chkYY02.TabIndex = 20
        Me.chkYY02.TabStop = False
        '
        'chkYY03
        '
        Me.chkYY03.Location = New System.Drawing.Point(70, 67)
        Me.chkYY03.Name = "chkYY03"
        Me.chkYY03.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkYY03.Properties.Appearance.Options.UseFont = True
        Me.chkYY03.Properties.Caption = "기간설정"
        Me.chkYY03.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgRadio2
        Me.chkYY03.Properties.RadioGroupIndex = 3
        Me.chkYY03.Size = New System.Drawing.Size(129, 20)
        Me.chkYY03.TabIndex = 21
        Me.chkYY03.TabStop = False
        '
        'lblImg
        '
        Me.lblImg.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImg.Appearance.Options.UseFont = True
        Me.lblImg.ImageOptions.Image = CType(resources.GetObject("lblImg.ImageOptions.Image"), System.Drawing.Image)
        Me.lblImg.Location = New System.Drawing.Point(13, 49)
        Me.lblImg.Name = "lblImg"
        Me.lblImg.Size = New System.Drawing.Size(5, 15)
        Me.lblImg.TabIndex = 14
        '
        'lblDateE
        '
        Me.lblDateE.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateE.Appearance.Options.UseFont = True
        Me.lblDateE.Location = New System.Drawing.Point(24, 49)
        Me.lblDateE.Name = "lblDateE"
        Me.lblDateE.Size = New System.Drawing.Size(36, 15)
        Me.lblDateE.TabIndex = 13
        Me.lblDateE.Text = "종료일"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.ImageOptions.Image = CType(resources.GetObject("LabelControl16.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl16.Location = New System.Drawing.Point(13, 19)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl16.TabIndex = 12
        '
        'lblDateS
        '
        Me.lblDateS.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateS.Appearance.Options.UseFont = True
        Me.lblDateS.Location = New System.Drawing.Point(24, 19)
        Me.lblDateS.Name = "lblDateS"
        Me.lblDateS.Size = New System.Drawing.Size(36, 15)
        Me.lblDateS.TabIndex = 11
        Me.lblDateS.Text = "시작일"
        '
        'dtpEymd
        '
        '
        '
        '
        Me.dtpEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpEymd.ButtonDropDown.Visible = True
        Me.dtpEymd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEymd.IsPopupCalendarOpen = False
        Me.dtpEymd.Location = New System.Drawing.Point(72, 46)
        '
        '
        '
        Me.dtpEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpEymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.DisplayMonth = New Date(2017, 5, 1, 0, 0, 0, 0)
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(129, 23)
        Me.dtpEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpEymd.TabIndex = 10
        Me.dtpEymd.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        '
        'dtpSymd
        '
        '
        '
        '
        Me.dtpSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpSymd.ButtonDropDown.Visible = True
        Me.dtpSymd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSymd.IsPopupCalendarOpen = False
        Me.dtpSymd.Location = New System.Drawing.Point(72, 15)
        '
        '
        '
        Me.dtpSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpSymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.DisplayMonth = New Date(2017, 5, 1, 0, 0, 0, 0)
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(129, 23)
        Me.dtpSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpSymd.TabIndex = 9
        Me.dtpSymd.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        '
        'xTab2
        '
        Me.xTab2.Controls.Add(Me.LabelControl19)
        Me.xTab2.Controls.Add(Me.LabelControl20)
        Me.xTab2.Controls.Add(Me.cmbJupjongCode)
        Me.xTab2.Name = "xTab2"
        Me.xTab2.Size = New System.Drawing.Size(217, 328)
        Me.xTab2.Text = "예방접종"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.ImageOptions.Image = CType(resources.GetObject("LabelControl19.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl19.Location = New System.Drawing.Point(9, 15)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl19.TabIndex = 15
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(20, 15)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl20.TabIndex = 14
        Me.LabelControl20.Text = "접종코드"
        '
        'cmbJupjongCode
        '
        Me.cmbJupjongCode.Location = New System.Drawing.Point(80, 12)
        Me.cmbJupjongCode.Name = "cmbJupjongCode"
        Me.cmbJupjongCode.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbJupjongCode.Properties.Appearance.Options.UseFont = True
        Me.cmbJupjongCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbJupjongCode.Size = New System.Drawing.Size(121, 22)
        Me.cmbJupjongCode.TabIndex = 13
        '
        'xTab4
        '
        Me.xTab4.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xTab4.Appearance.PageClient.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.xTab4.Appearance.PageClient.Options.UseBackColor = True
        Me.xTab4.Controls.Add(Me.LabelControl28)
        Me.xTab4.Controls.Add(Me.LabelControl29)
        Me.xTab4.Controls.Add(Me.LabelControl30)
        Me.xTab4.Controls.Add(Me.LabelControl31)
        Me.xTab4.Controls.Add(Me.dtpJYeymd)
        Me.xTab4.Controls.Add(Me.dtpJYsymd)
        Me.xTab4.Controls.Add(Me.pnlPostcode)
        Me.xTab4.Controls.Add(Me.pnlRegion)
        Me.xTab4.Controls.Add(Me.chkPostCode)
        Me.xTab4.Controls.Add(Me.chkRegion)
        Me.xTab4.Name = "xTab4"
        Me.xTab4.Size = New System.Drawing.Size(217, 328)
        Me.xTab4.Text = "지역별"
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.ImageOptions.Image = CType(resources.GetObject("LabelControl28.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl28.Location = New System.Drawing.Point(15, 45)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl28.TabIndex = 32
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Location = New System.Drawing.Point(26, 45)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(36, 15)
        Me.LabelControl29.TabIndex = 31
        Me.LabelControl29.Text = "종료일"
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.ImageOptions.Image = CType(resources.GetObject("LabelControl30.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl30.Location = New System.Drawing.Point(15, 15)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl30.TabIndex = 30
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl31.Appearance.Options.UseFont = True
        Me.LabelControl31.Location = New System.Drawing.Point(26, 15)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(36, 15)
        Me.LabelControl31.TabIndex = 29
        Me.LabelControl31.Text = "시작일"
        '
        'dtpJYeymd
        '
        '
        '
        '
        Me.dtpJYeymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpJYeymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpJYeymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpJYeymd.ButtonDropDown.Visible = True
        Me.dtpJYeymd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpJYeymd.IsPopupCalendarOpen = False
        Me.dtpJYeymd.Location = New System.Drawing.Point(74, 42)
        '
        '
        '
        Me.dtpJYeymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpJYeymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpJYeymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpJYeymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpJYeymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpJYeymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpJYeymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpJYeymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.dtpJYeymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpJYeymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpJYeymd.MonthCalendar.DisplayMonth = New Date(2017, 5, 1, 0, 0, 0, 0)
        Me.dtpJYeymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpJYeymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpJYeymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpJYeymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpJYeymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpJYeymd.Name = "dtpJYeymd"
        Me.dtpJYeymd.Size = New System.Drawing.Size(129, 23)
        Me.dtpJYeymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpJYeymd.TabIndex = 28
        Me.dtpJYeymd.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        '
        'dtpJYsymd
        '
        '
        '
        '
        Me.dtpJYsymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpJYsymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpJYsymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpJYsymd.ButtonDropDown.Visible = True
        Me.dtpJYsymd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpJYsymd.IsPopupCalendarOpen = False
        Me.dtpJYsymd.Location = New System.Drawing.Point(74, 11)
        '
        '
        '
        Me.dtpJYsymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpJYsymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpJYsymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpJYsymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpJYsymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpJYsymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpJYsymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpJYsymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.dtpJYsymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpJYsymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpJYsymd.MonthCalendar.DisplayMonth = New Date(2017, 5, 1, 0, 0, 0, 0)
        Me.dtpJYsymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpJYsymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpJYsymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpJYsymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpJYsymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpJYsymd.Name = "dtpJYsymd"
        Me.dtpJYsymd.Size = New System.Drawing.Size(129, 23)
        Me.dtpJYsymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpJYsymd.TabIndex = 27
        Me.dtpJYsymd.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        '
        'pnlPostcode
        '
        Me.pnlPostcode.Controls.Add(Me.btnEpost)
        Me.pnlPostcode.Controls.Add(Me.btnSpost)
        Me.pnlPostcode.Controls.Add(Me.LabelControl23)
        Me.pnlPostcode.Controls.Add(Me.LabelControl24)
        Me.pnlPostcode.Controls.Add(Me.txtEpost)
        Me.pnlPostcode.Controls.Add(Me.txtSpost)
        Me.pnlPostcode.Location = New System.Drawing.Point(17, 249)
        Me.pnlPostcode.Name = "pnlPostcode"
        Me.pnlPostcode.Size = New System.Drawing.Size(185, 71)
        Me.pnlPostcode.TabIndex = 26
        '
        'btnEpost
        '
        Me.btnEpost.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEpost.Appearance.Options.UseFont = True
        Me.btnEpost.Location = New System.Drawing.Point(140, 37)
        Me.btnEpost.Name = "btnEpost"
        Me.btnEpost.Size = New System.Drawing.Size(34, 22)
        Me.btnEpost.TabIndex = 34
        Me.btnEpost.Text = "조회"
        '
        'btnSpost
        '
        Me.btnSpost.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpost.Appearance.Options.UseFont = True
        Me.btnSpost.Location = New System.Drawing.Point(140, 9)
        Me.btnSpost.Name = "btnSpost"
        Me.btnSpost.Size = New System.Drawing.Size(34, 22)
        Me.btnSpost.TabIndex = 33
        Me.btnSpost.Text = "조회"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Location = New System.Drawing.Point(8, 40)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(31, 15)
        Me.LabelControl23.TabIndex = 32
        Me.LabelControl23.Text = "종료 :"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Location = New System.Drawing.Point(8, 12)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(31, 15)
        Me.LabelControl24.TabIndex = 31
        Me.LabelControl24.Text = "시작 :"
        '
        'txtEpost
        '
        Me.txtEpost.Location = New System.Drawing.Point(45, 37)
        Me.txtEpost.Name = "txtEpost"
        Me.txtEpost.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEpost.Properties.Appearance.Options.UseFont = True
        Me.txtEpost.Size = New System.Drawing.Size(93, 22)
        Me.txtEpost.TabIndex = 30
        '
        'txtSpost
        '
        Me.txtSpost.Location = New System.Drawing.Point(45, 9)
        Me.txtSpost.Name = "txtSpost"
        Me.txtSpost.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpost.Properties.Appearance.Options.UseFont = True
        Me.txtSpost.Size = New System.Drawing.Size(93, 22)
        Me.txtSpost.TabIndex = 29
        '
        'pnlRegion
        '
        Me.pnlRegion.Controls.Add(Me.chkRegionAll)
        Me.pnlRegion.Controls.Add(Me.chkListBoxRegion)
        Me.pnlRegion.Location = New System.Drawing.Point(16, 107)
        Me.pnlRegion.Name = "pnlRegion"
        Me.pnlRegion.Size = New System.Drawing.Size(185, 113)
        Me.pnlRegion.TabIndex = 25
        '
        'chkRegionAll
        '
        Me.chkRegionAll.Location = New System.Drawing.Point(8, 3)
        Me.chkRegionAll.Name = "chkRegionAll"
        Me.chkRegionAll.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRegionAll.Properties.Appearance.Options.UseFont = True
        Me.chkRegionAll.Properties.Caption = "전체"
        Me.chkRegionAll.Size = New System.Drawing.Size(75, 20)
        Me.chkRegionAll.TabIndex = 1
        '
        'chkListBoxRegion
        '
        Me.chkListBoxRegion.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkListBoxRegion.Appearance.Options.UseFont = True
        Me.chkListBoxRegion.CheckOnClick = True
        Me.chkListBoxRegion.Location = New System.Drawing.Point(5, 26)
        Me.chkListBoxRegion.Name = "chkListBoxRegion"
        Me.chkListBoxRegion.Size = New System.Drawing.Size(175, 84)
        Me.chkListBoxRegion.TabIndex = 0
        '
        'chkPostCode
        '
        Me.chkPostCode.Location = New System.Drawing.Point(16, 227)
        Me.chkPostCode.Name = "chkPostCode"
        Me.chkPostCode.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPostCode.Properties.Appearance.Options.UseFont = True
        Me.chkPostCode.Properties.Caption = "우편번호별"
        Me.chkPostCode.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgRadio2
        Me.chkPostCode.Properties.RadioGroupIndex = 3
        Me.chkPostCode.Size = New System.Drawing.Size(98, 20)
        Me.chkPostCode.TabIndex = 24
        Me.chkPostCode.TabStop = False
        '
        'chkRegion
        '
        Me.chkRegion.EditValue = True
        Me.chkRegion.Location = New System.Drawing.Point(16, 81)
        Me.chkRegion.Name = "chkRegion"
        Me.chkRegion.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRegion.Properties.Appearance.Options.UseFont = True
        Me.chkRegion.Properties.Caption = "광역시도별"
        Me.chkRegion.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgRadio2
        Me.chkRegion.Properties.RadioGroupIndex = 3
        Me.chkRegion.Size = New System.Drawing.Size(93, 20)
        Me.chkRegion.TabIndex = 23
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.ImageOptions.Image = CType(resources.GetObject("LabelControl14.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl14.Location = New System.Drawing.Point(10, 19)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl14.TabIndex = 14
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(21, 20)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl15.TabIndex = 13
        Me.LabelControl15.Text = "추가조건"
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SeparatorControl1.Location = New System.Drawing.Point(0, 0)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Size = New System.Drawing.Size(245, 23)
        Me.SeparatorControl1.TabIndex = 15
        '
        'pnlL01
        '
        Me.pnlL01.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlL01.Appearance.Options.UseBackColor = True
        Me.pnlL01.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlL01.Controls.Add(Me.pnlChart)
        Me.pnlL01.Controls.Add(Me.cmbSaup)
        Me.pnlL01.Controls.Add(Me.cmbJinchal)
        Me.pnlL01.Controls.Add(Me.LabelControl17)
        Me.pnlL01.Controls.Add(Me.LabelControl18)
        Me.pnlL01.Controls.Add(Me.dtpYmd)
        Me.pnlL01.Controls.Add(Me.chkWe)
        Me.pnlL01.Controls.Add(Me.chkIb)
        Me.pnlL01.Controls.Add(Me.chkAll)
        Me.pnlL01.Controls.Add(Me.LabelControl9)
        Me.pnlL01.Controls.Add(Me.LabelControl10)
        Me.pnlL01.Controls.Add(Me.lblDetailItem)
        Me.pnlL01.Controls.Add(Me.LabelControl7)
        Me.pnlL01.Controls.Add(Me.LabelControl6)
        Me.pnlL01.Controls.Add(Me.LabelControl5)
        Me.pnlL01.Controls.Add(Me.lblDetail)
        Me.pnlL01.Controls.Add(Me.cmbDetail)
        Me.pnlL01.Controls.Add(Me.LabelControl4)
        Me.pnlL01.Controls.Add(Me.cmbJogun)
        Me.pnlL01.Controls.Add(Me.LabelControl3)
        Me.pnlL01.Controls.Add(Me.LabelControl2)
        Me.pnlL01.Controls.Add(Me.LabelControl1)
        Me.pnlL01.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlL01.Location = New System.Drawing.Point(0, 0)
        Me.pnlL01.Name = "pnlL01"
        Me.pnlL01.Size = New System.Drawing.Size(245, 274)
        Me.pnlL01.TabIndex = 0
        '
        'pnlChart
        '
        Me.pnlChart.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlChart.Controls.Add(Me.LabelControl13)
        Me.pnlChart.Controls.Add(Me.txtChart01)
        Me.pnlChart.Controls.Add(Me.txtChart02)
        Me.pnlChart.Controls.Add(Me.LabelControl12)
        Me.pnlChart.Controls.Add(Me.chkChartAll)
        Me.pnlChart.Controls.Add(Me.LabelControl11)
        Me.pnlChart.Location = New System.Drawing.Point(3, 144)
        Me.pnlChart.Name = "pnlChart"
        Me.pnlChart.Size = New System.Drawing.Size(236, 61)
        Me.pnlChart.TabIndex = 34
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(18, 8)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl13.TabIndex = 26
        Me.LabelControl13.Text = "차트번호"
        '
        'txtChart01
        '
        Me.txtChart01.Location = New System.Drawing.Point(9, 31)
        Me.txtChart01.Name = "txtChart01"
        Me.txtChart01.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChart01.Properties.Appearance.Options.UseFont = True
        Me.txtChart01.Size = New System.Drawing.Size(100, 22)
        Me.txtChart01.TabIndex = 22
        '
        'txtChart02
        '
        Me.txtChart02.Location = New System.Drawing.Point(125, 31)
        Me.txtChart02.Name = "txtChart02"
        Me.txtChart02.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChart02.Properties.Appearance.Options.UseFont = True
        Me.txtChart02.Size = New System.Drawing.Size(100, 22)
        Me.txtChart02.TabIndex = 23
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(113, 35)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(8, 15)
        Me.LabelControl12.TabIndex = 24
        Me.LabelControl12.Text = "~"
        '
        'chkChartAll
        '
        Me.chkChartAll.EditValue = True
        Me.chkChartAll.Location = New System.Drawing.Point(125, 6)
        Me.chkChartAll.Name = "chkChartAll"
        Me.chkChartAll.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkChartAll.Properties.Appearance.Options.UseFont = True
        Me.chkChartAll.Properties.Caption = "전체"
        Me.chkChartAll.Size = New System.Drawing.Size(53, 20)
        Me.chkChartAll.TabIndex = 25
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.ImageOptions.Image = CType(resources.GetObject("LabelControl11.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl11.Location = New System.Drawing.Point(7, 8)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl11.TabIndex = 27
        '
        'cmbSaup
        '
        Me.cmbSaup.Location = New System.Drawing.Point(91, 38)
        Me.cmbSaup.Name = "cmbSaup"
        Me.cmbSaup.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSaup.Properties.Appearance.Options.UseFont = True
        Me.cmbSaup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSaup.Size = New System.Drawing.Size(137, 22)
        Me.cmbSaup.TabIndex = 33
        '
        'cmbJinchal
        '
        Me.cmbJinchal.Location = New System.Drawing.Point(91, 64)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbJinchal.Properties.Appearance.Options.UseFont = True
        Me.cmbJinchal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbJinchal.Size = New System.Drawing.Size(137, 22)
        Me.cmbJinchal.TabIndex = 32
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.ImageOptions.Image = CType(resources.GetObject("LabelControl17.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl17.Location = New System.Drawing.Point(10, 239)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl17.TabIndex = 30
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(21, 239)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(24, 15)
        Me.LabelControl18.TabIndex = 29
        Me.LabelControl18.Text = "날짜"
        '
        'dtpYmd
        '
        '
        '
        '
        Me.dtpYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpYmd.ButtonDropDown.Visible = True
        Me.dtpYmd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpYmd.IsPopupCalendarOpen = False
        Me.dtpYmd.Location = New System.Drawing.Point(88, 236)
        '
        '
        '
        Me.dtpYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpYmd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.DisplayMonth = New Date(2017, 5, 1, 0, 0, 0, 0)
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtpYmd.Name = "dtpYmd"
        Me.dtpYmd.Size = New System.Drawing.Size(140, 23)
        Me.dtpYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpYmd.TabIndex = 28
        Me.dtpYmd.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        '
        'chkWe
        '
        Me.chkWe.Location = New System.Drawing.Point(189, 209)
        Me.chkWe.Name = "chkWe"
        Me.chkWe.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWe.Properties.Appearance.Options.UseFont = True
        Me.chkWe.Properties.Caption = "외래"
        Me.chkWe.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgRadio2
        Me.chkWe.Properties.RadioGroupIndex = 1
        Me.chkWe.Size = New System.Drawing.Size(48, 20)
        Me.chkWe.TabIndex = 20
        Me.chkWe.TabStop = False
        '
        'chkIb
        '
        Me.chkIb.Location = New System.Drawing.Point(139, 209)
        Me.chkIb.Name = "chkIb"
        Me.chkIb.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIb.Properties.Appearance.Options.UseFont = True
        Me.chkIb.Properties.Caption = "입원"
        Me.chkIb.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgRadio2
        Me.chkIb.Properties.RadioGroupIndex = 1
        Me.chkIb.Size = New System.Drawing.Size(48, 20)
        Me.chkIb.TabIndex = 19
        Me.chkIb.TabStop = False
        '
        'chkAll
        '
        Me.chkAll.EditValue = True
        Me.chkAll.Location = New System.Drawing.Point(88, 209)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAll.Properties.Appearance.Options.UseFont = True
        Me.chkAll.Properties.Caption = "전체"
        Me.chkAll.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgRadio2
        Me.chkAll.Properties.RadioGroupIndex = 1
        Me.chkAll.Size = New System.Drawing.Size(48, 20)
        Me.chkAll.TabIndex = 18
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.ImageOptions.Image = CType(resources.GetObject("LabelControl9.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl9.Location = New System.Drawing.Point(10, 211)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl9.TabIndex = 14
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(21, 211)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(53, 15)
        Me.LabelControl10.TabIndex = 13
        Me.LabelControl10.Text = "외래/입원"
        '
        'lblDetailItem
        '
        Me.lblDetailItem.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDetailItem.Appearance.Options.UseFont = True
        Me.lblDetailItem.ImageOptions.Image = CType(resources.GetObject("lblDetailItem.ImageOptions.Image"), System.Drawing.Image)
        Me.lblDetailItem.Location = New System.Drawing.Point(10, 119)
        Me.lblDetailItem.Name = "lblDetailItem"
        Me.lblDetailItem.Size = New System.Drawing.Size(5, 15)
        Me.lblDetailItem.TabIndex = 12
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.ImageOptions.Image = CType(resources.GetObject("LabelControl7.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl7.Location = New System.Drawing.Point(10, 93)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl7.TabIndex = 11
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.ImageOptions.Image = CType(resources.GetObject("LabelControl6.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl6.Location = New System.Drawing.Point(10, 67)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl6.TabIndex = 10
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.ImageOptions.Image = CType(resources.GetObject("LabelControl5.ImageOptions.Image"), System.Drawing.Image)
        Me.LabelControl5.Location = New System.Drawing.Point(10, 40)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(5, 15)
        Me.LabelControl5.TabIndex = 9
        '
        'lblDetail
        '
        Me.lblDetail.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDetail.Appearance.Options.UseFont = True
        Me.lblDetail.Location = New System.Drawing.Point(21, 119)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.Size = New System.Drawing.Size(48, 15)
        Me.lblDetail.TabIndex = 8
        Me.lblDetail.Text = "상세조건"
        '
        'cmbDetail
        '
        Me.cmbDetail.Location = New System.Drawing.Point(91, 116)
        Me.cmbDetail.Name = "cmbDetail"
        Me.cmbDetail.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDetail.Properties.Appearance.Options.UseFont = True
        Me.cmbDetail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDetail.Size = New System.Drawing.Size(137, 22)
        Me.cmbDetail.TabIndex = 7
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(21, 93)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl4.TabIndex = 6
        Me.LabelControl4.Text = "검색조건"
        '
        'cmbJogun
        '
        Me.cmbJogun.Location = New System.Drawing.Point(91, 90)
        Me.cmbJogun.Name = "cmbJogun"
        Me.cmbJogun.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbJogun.Properties.Appearance.Options.UseFont = True
        Me.cmbJogun.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbJogun.Size = New System.Drawing.Size(137, 22)
        Me.cmbJogun.TabIndex = 5
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(21, 67)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(36, 15)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "진료실"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(21, 40)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(36, 15)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "사업자"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(13, 13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(96, 15)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "[전송리스트 조회]"
        '
        'pnlMiddle
        '
        Me.pnlMiddle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlMiddle.Controls.Add(Me.pnlMSpr)
        Me.pnlMiddle.Controls.Add(Me.pnlMProgress)
        Me.pnlMiddle.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlMiddle.Location = New System.Drawing.Point(245, 0)
        Me.pnlMiddle.Name = "pnlMiddle"
        Me.pnlMiddle.Size = New System.Drawing.Size(565, 651)
        Me.pnlMiddle.TabIndex = 1
        '
        'pnlMSpr
        '
        Me.pnlMSpr.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlMSpr.Controls.Add(Me.sprList)
        Me.pnlMSpr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMSpr.Location = New System.Drawing.Point(0, 0)
        Me.pnlMSpr.Name = "pnlMSpr"
        Me.pnlMSpr.Size = New System.Drawing.Size(565, 631)
        Me.pnlMSpr.TabIndex = 1
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, Sheet1, Row 0, Column 0"
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprList.Location = New System.Drawing.Point(0, 0)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(565, 631)
        Me.sprList.TabIndex = 0
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprList.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 8
        Me.sprList_Sheet1.RowCount = 0
        Me.sprList_Sheet1.ActiveColumnIndex = -1
        Me.sprList_Sheet1.ActiveRowIndex = -1
        Me.sprList_Sheet1.ColumnFooter.Columns.Default.Width = CType(72.0!, Single)
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooter.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprList_Sheet1.ColumnFooter.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.ColumnFooter.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.Rows.Get(0).Locked = False
        Me.sprList_Sheet1.ColumnFooter.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Locked = False
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Locked = False
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Locked = False
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "이름"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Locked = False
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "연락처"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Locked = False
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Locked = False
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "성별"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Locked = False
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "예약날짜"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Locked = False
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "예약시간"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprList_Sheet1.ColumnHeader.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.ColumnHeader.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.Rows.Get(0).Locked = False
        Me.sprList_Sheet1.ColumnHeader.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Default.Width = CType(72.0!, Single)
        Me.sprList_Sheet1.Columns.Get(0).CellType = CheckBoxCellType2
        Me.sprList_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Label = "C"
        Me.sprList_Sheet1.Columns.Get(0).Tag = "C"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 18.0!
        Me.sprList_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.sprList_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(2).Label = "이름"
        Me.sprList_Sheet1.Columns.Get(2).Tag = "이름"
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 82.0!
        Me.sprList_Sheet1.Columns.Get(3).CellType = TextCellType1
        Me.sprList_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Label = "연락처"
        Me.sprList_Sheet1.Columns.Get(3).Tag = "연락처"
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 101.0!
        Me.sprList_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Label = "나이"
        Me.sprList_Sheet1.Columns.Get(4).Tag = "나이"
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 38.0!
        Me.sprList_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Label = "성별"
        Me.sprList_Sheet1.Columns.Get(5).Tag = "성별"
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 34.0!
        Me.sprList_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Label = "예약날짜"
        Me.sprList_Sheet1.Columns.Get(6).Tag = "예약날짜"
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Width = 82.0!
        Me.sprList_Sheet1.Columns.Get(7).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Label = "예약시간"
        Me.sprList_Sheet1.Columns.Get(7).Tag = "예약시간"
        Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Width = 82.0!
        Me.sprList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.Locked = False
        Me.sprList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet1.Protect = True
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.Rows.Default.Height = 26.0!
        Me.sprList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnlMProgress
        '
        Me.pnlMProgress.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlMProgress.Controls.Add(Me.pBar)
        Me.pnlMProgress.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlMProgress.Location = New System.Drawing.Point(0, 631)
        Me.pnlMProgress.Name = "pnlMProgress"
        Me.pnlMProgress.Size = New System.Drawing.Size(565, 20)
        Me.pnlMProgress.TabIndex = 2
        Me.pnlMProgress.Visible = False
        '
        'pBar
        '
        Me.pBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pBar.Location = New System.Drawing.Point(0, 0)
        Me.pBar.Name = "pBar"
        Me.pBar.Size = New System.Drawing.Size(565, 20)
        Me.pBar.TabIndex = 17
        '
        'pnlRight
        '
        Me.pnlRight.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlRight.Appearance.Options.UseBackColor = True
        Me.pnlRight.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlRight.Controls.Add(Me.pnlR01)
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRight.Location = New System.Drawing.Point(810, 0)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(314, 651)
        Me.pnlRight.TabIndex = 2
        '
        'pnlR01
        '
        Me.pnlR01.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlR01.Controls.Add(Me.pnlR01Middle)
        Me.pnlR01.Controls.Add(Me.pnlR01Top)
        Me.pnlR01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlR01.Location = New System.Drawing.Point(0, 0)
        Me.pnlR01.Name = "pnlR01"
        Me.pnlR01.Size = New System.Drawing.Size(314, 651)
        Me.pnlR01.TabIndex = 4
        '
        'pnlR01Middle
        '
        Me.pnlR01Middle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlR01Middle.Controls.Add(Me.LabelControl33)
        Me.pnlR01Middle.Controls.Add(Me.btnSendMsg)
        Me.pnlR01Middle.Controls.Add(Me.txtYeyakTime)
        Me.pnlR01Middle.Controls.Add(Me.dtpYeyakYmd)
        Me.pnlR01Middle.Controls.Add(Me.chkYeyakSend)
        Me.pnlR01Middle.Controls.Add(Me.chkNowSend)
        Me.pnlR01Middle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlR01Middle.Location = New System.Drawing.Point(0, 332)
        Me.pnlR01Middle.Name = "pnlR01Middle"
        Me.pnlR01Middle.Size = New System.Drawing.Size(314, 319)
        Me.pnlR01Middle.TabIndex = 81
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl33.Appearance.Options.UseFont = True
        Me.LabelControl33.Location = New System.Drawing.Point(16, 26)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(60, 15)
        Me.LabelControl33.TabIndex = 57
        Me.LabelControl33.Text = "[전송 시점]"
        '
        'btnSendMsg
        '
        Me.btnSendMsg.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSendMsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSendMsg.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSendMsg.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSendMsg.Location = New System.Drawing.Point(14, 110)
        Me.btnSendMsg.Name = "btnSendMsg"
        Me.btnSendMsg.Size = New System.Drawing.Size(278, 39)
        Me.btnSendMsg.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSendMsg.Symbol = ChrW(&HF00C)
        Me.btnSendMsg.SymbolSize = 15.0!
        Me.btnSendMsg.TabIndex = 28
        Me.btnSendMsg.Text = "전송하기"
        Me.btnSendMsg.TextColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        '
        'txtYeyakTime
        '
        Me.txtYeyakTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtYeyakTime.Enabled = False
        Me.txtYeyakTime.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYeyakTime.Location = New System.Drawing.Point(228, 72)
        Me.txtYeyakTime.Mask = "90:00"
        Me.txtYeyakTime.Name = "txtYeyakTime"
        Me.txtYeyakTime.Size = New System.Drawing.Size(64, 23)
        Me.txtYeyakTime.TabIndex = 32
        Me.txtYeyakTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtYeyakTime.ValidatingType = GetType(Date)
        '
        'dtpYeyakYmd
        '
        '
        '
        '
        Me.dtpYeyakYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpYeyakYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYeyakYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpYeyakYmd.ButtonDropDown.Visible = True
        Me.dtpYeyakYmd.Enabled = False
        Me.dtpYeyakYmd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpYeyakYmd.IsPopupCalendarOpen = False
        Me.dtpYeyakYmd.Location = New System.Drawing.Point(93, 72)
        '
        '
        '
        Me.dtpYeyakYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYeyakYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpYeyakYmd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpYeyakYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpYeyakYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYeyakYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpYeyakYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpYeyakYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.dtpYeyakYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpYeyakYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYeyakYmd.MonthCalendar.DisplayMonth = New Date(2023, 9, 1, 0, 0, 0, 0)
        Me.dtpYeyakYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpYeyakYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYeyakYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpYeyakYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYeyakYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtpYeyakYmd.Name = "dtpYeyakYmd"
        Me.dtpYeyakYmd.Size = New System.Drawing.Size(129, 23)
        Me.dtpYeyakYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpYeyakYmd.TabIndex = 6
        '
        'chkYeyakSend
        '
        Me.chkYeyakSend.Location = New System.Drawing.Point(14, 74)
        Me.chkYeyakSend.Name = "chkYeyakSend"
        Me.chkYeyakSend.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkYeyakSend.Properties.Appearance.Options.UseFont = True
        Me.chkYeyakSend.Properties.Caption = "예약전송"
        Me.chkYeyakSend.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgRadio2
        Me.chkYeyakSend.Properties.RadioGroupIndex = 11
        Me.chkYeyakSend.Size = New System.Drawing.Size(75, 20)
        Me.chkYeyakSend.TabIndex = 5
        Me.chkYeyakSend.TabStop = False
        '
        'chkNowSend
        '
        Me.chkNowSend.EditValue = True
        Me.chkNowSend.Location = New System.Drawing.Point(14, 48)
        Me.chkNowSend.Name = "chkNowSend"
        Me.chkNowSend.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNowSend.Properties.Appearance.Options.UseFont = True
        Me.chkNowSend.Properties.Caption = "바로전송"
        Me.chkNowSend.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgRadio2
        Me.chkNowSend.Properties.RadioGroupIndex = 11
        Me.chkNowSend.Size = New System.Drawing.Size(75, 20)
        Me.chkNowSend.TabIndex = 4
        '
        'pnlR01Top
        '
        Me.pnlR01Top.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlR01Top.Controls.Add(Me.chkTempList)
        Me.pnlR01Top.Controls.Add(Me.btnTempSet)
        Me.pnlR01Top.Controls.Add(Me.txtMessage)
        Me.pnlR01Top.Controls.Add(Me.PictureBox1)
        Me.pnlR01Top.Controls.Add(Me.LabelControl32)
        Me.pnlR01Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlR01Top.Location = New System.Drawing.Point(0, 0)
        Me.pnlR01Top.Name = "pnlR01Top"
        Me.pnlR01Top.Size = New System.Drawing.Size(314, 332)
        Me.pnlR01Top.TabIndex = 80
        '
        'chkTempList
        '
        Me.chkTempList.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTempList.Appearance.Options.UseFont = True
        Me.chkTempList.CheckOnClick = True
        Me.chkTempList.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.chkTempList.Location = New System.Drawing.Point(178, 40)
        Me.chkTempList.Name = "chkTempList"
        Me.chkTempList.Size = New System.Drawing.Size(130, 231)
        Me.chkTempList.TabIndex = 81
        '
        'btnTempSet
        '
        Me.btnTempSet.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTempSet.BackColor = System.Drawing.Color.Teal
        Me.btnTempSet.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnTempSet.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnTempSet.Location = New System.Drawing.Point(178, 277)
        Me.btnTempSet.Name = "btnTempSet"
        Me.btnTempSet.Size = New System.Drawing.Size(130, 36)
        Me.btnTempSet.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnTempSet.Symbol = ChrW(&HF013)
        Me.btnTempSet.SymbolSize = 15.0!
        Me.btnTempSet.TabIndex = 80
        Me.btnTempSet.Text = "템플릿관리"
        Me.btnTempSet.TextColor = System.Drawing.Color.White
        '
        'txtMessage
        '
        '
        '
        '
        Me.txtMessage.Border.Class = "TextBoxBorder"
        Me.txtMessage.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMessage.Location = New System.Drawing.Point(14, 55)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.PreventEnterBeep = True
        Me.txtMessage.Size = New System.Drawing.Size(150, 229)
        Me.txtMessage.TabIndex = 79
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(5, 14)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(168, 312)
        Me.PictureBox1.TabIndex = 55
        Me.PictureBox1.TabStop = False
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl32.Appearance.Options.UseFont = True
        Me.LabelControl32.Location = New System.Drawing.Point(177, 21)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(72, 15)
        Me.LabelControl32.TabIndex = 56
        Me.LabelControl32.Text = "[문구 템플릿]"
        '
        'FrmKakaoBiz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1124, 651)
        Me.Controls.Add(Me.pnlRight)
        Me.Controls.Add(Me.pnlMiddle)
        Me.Controls.Add(Me.pnlLeft)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmKakaoBiz"
        Me.Text = "카카오비즈메시지"
        CType(Me.pnlLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLeft.ResumeLayout(False)
        CType(Me.pnlL02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlL02.ResumeLayout(False)
        Me.pnlL02.PerformLayout()
        CType(Me.pnlTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTab.ResumeLayout(False)
        CType(Me.XtraTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTab.ResumeLayout(False)
        Me.xTab3.ResumeLayout(False)
        Me.xTab3.PerformLayout()
        CType(Me.dtpYearEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpYearSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEyear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSyear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAgeWoman.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAgeMan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAgeAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xTab1.ResumeLayout(False)
        Me.xTab1.PerformLayout()
        CType(Me.pnlYY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlYY.ResumeLayout(False)
        Me.pnlYY.PerformLayout()
        CType(Me.chkYY01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkYY02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkYY03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xTab2.ResumeLayout(False)
        Me.xTab2.PerformLayout()
        CType(Me.cmbJupjongCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xTab4.ResumeLayout(False)
        Me.xTab4.PerformLayout()
        CType(Me.dtpJYeymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpJYsymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlPostcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPostcode.ResumeLayout(False)
        Me.pnlPostcode.PerformLayout()
        CType(Me.txtEpost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSpost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlRegion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRegion.ResumeLayout(False)
        CType(Me.chkRegionAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkListBoxRegion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPostCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRegion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlL01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlL01.ResumeLayout(False)
        Me.pnlL01.PerformLayout()
        CType(Me.pnlChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlChart.ResumeLayout(False)
        Me.pnlChart.PerformLayout()
        CType(Me.txtChart01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChart02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkChartAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSaup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbJinchal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDetail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbJogun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlMiddle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMiddle.ResumeLayout(False)
        CType(Me.pnlMSpr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMSpr.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlMProgress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMProgress.ResumeLayout(False)
        CType(Me.pnlRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRight.ResumeLayout(False)
        CType(Me.pnlR01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlR01.ResumeLayout(False)
        CType(Me.pnlR01Middle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlR01Middle.ResumeLayout(False)
        Me.pnlR01Middle.PerformLayout()
        CType(Me.dtpYeyakYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkYeyakSend.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNowSend.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlR01Top, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlR01Top.ResumeLayout(False)
        Me.pnlR01Top.PerformLayout()
        CType(Me.chkTempList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
