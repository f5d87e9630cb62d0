Partial Class frmDMreference
    Inherits DevComponents.DotNetBar.OfficeForm

    'Component을 작성할 때 필요합니다.
    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    'Component 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Me.stabMain = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.BarDM = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.sprDm = New FarPoint.Win.Spread.FpSpread()
        Me.sprDm_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.Chk_Dup = New System.Windows.Forms.CheckBox()
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx()
        Me.cmbHoching = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblCall = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX37 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.CmbsYuhyung = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.CmbEYuhyung = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.chk_chart = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX()
        Me.txtSchart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtEchart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.tabDM = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel8 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.stabCode = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel6 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.CmbHcode = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txt_code = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmdSeek = New DevComponents.DotNetBar.ButtonX()
        Me.com_ysgubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.SprCode = New FarPoint.Win.Spread.FpSpread()
        Me.SprCode_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.SuperTabItem6 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.TXT_SK = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Com_skGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.SprSk = New FarPoint.Win.Spread.FpSpread()
        Me.SprSk_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.SuperTabItem5 = New DevComponents.DotNetBar.SuperTabItem()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txt_eIn = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_sIn = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chk_In = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.dt_eJinYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dt_sJinYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.pnlWeib = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.optWeibgu2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optWeibgu1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optWeibgu0 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.SuperTabItem4 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel7 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx13 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX36 = New DevComponents.DotNetBar.LabelX()
        Me.chk_TeYmd = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX35 = New DevComponents.DotNetBar.LabelX()
        Me.dt_steYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dt_eteYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.PanelEx12 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX32 = New DevComponents.DotNetBar.LabelX()
        Me.chk_Local = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX31 = New DevComponents.DotNetBar.LabelX()
        Me.txt_sLocal = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_eLocal = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx10 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX34 = New DevComponents.DotNetBar.LabelX()
        Me.chk_LYmd = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX33 = New DevComponents.DotNetBar.LabelX()
        Me.dt_sLYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dt_eLYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.PanelEx11 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX30 = New DevComponents.DotNetBar.LabelX()
        Me.chkBirth = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.dt_sBirthday = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dt_eBirthday = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.PanelEx9 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX()
        Me.com_Namegubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX()
        Me.txt_SName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_EName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.com_Saup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dt_ymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.spr_dmRegistration = New FarPoint.Win.Spread.FpSpread()
        Me.spr_dmRegistration_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX42 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX41 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx18 = New DevComponents.DotNetBar.PanelEx()
        Me.TxtJbunji = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtJikPost = New DevComponents.DotNetBar.Controls.MaskedTextBoxAdv()
        Me.LabelX43 = New DevComponents.DotNetBar.LabelX()
        Me.TxtJMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btn_jpost = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX44 = New DevComponents.DotNetBar.LabelX()
        Me.TxtJTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtFax = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX45 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX46 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX47 = New DevComponents.DotNetBar.LabelX()
        Me.TxtJJuso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX40 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX38 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx17 = New DevComponents.DotNetBar.PanelEx()
        Me.TxtHbunji = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtHomePost = New DevComponents.DotNetBar.Controls.MaskedTextBoxAdv()
        Me.CmdJPost = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.TxtHp = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtHTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.TxtHJuso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx14 = New DevComponents.DotNetBar.PanelEx()
        Me.CmbEtcHoching = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TxtEmail = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.CmbWhere = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.TxtChamgo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX39 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx16 = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.TxtName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.CmbYear = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.cmbMonth = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbDay = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.PanelEx15 = New DevComponents.DotNetBar.PanelEx()
        Me.btnDel = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.CmbDm = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.CmdChart = New DevComponents.DotNetBar.ButtonX()
        Me.TxtCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btn_DMSearch = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.rb_Cover = New DevComponents.DotNetBar.CheckBoxItem()
        Me.rb_Repeat = New DevComponents.DotNetBar.CheckBoxItem()
        Me.btnLineAdd = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLindDelete = New DevComponents.DotNetBar.ButtonItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.stabMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stabMain.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        CType(Me.sprDm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprDm_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx8.SuspendLayout()
        Me.PanelEx7.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.tabDM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDM.SuspendLayout()
        Me.SuperTabControlPanel8.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        CType(Me.stabCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stabCode.SuspendLayout()
        Me.SuperTabControlPanel6.SuspendLayout()
        CType(Me.SprCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprCode_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel5.SuspendLayout()
        CType(Me.SprSk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprSk_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_eJinYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_sJinYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWeib.SuspendLayout()
        Me.SuperTabControlPanel7.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        Me.PanelEx13.SuspendLayout()
        CType(Me.dt_steYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_eteYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx12.SuspendLayout()
        Me.PanelEx10.SuspendLayout()
        CType(Me.dt_sLYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_eLYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx11.SuspendLayout()
        CType(Me.dt_sBirthday, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_eBirthday, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx9.SuspendLayout()
        CType(Me.dt_ymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel2.SuspendLayout()
        CType(Me.spr_dmRegistration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_dmRegistration_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx4.SuspendLayout()
        Me.PanelEx18.SuspendLayout()
        Me.PanelEx17.SuspendLayout()
        Me.PanelEx14.SuspendLayout()
        Me.PanelEx16.SuspendLayout()
        Me.PanelEx15.SuspendLayout()
        Me.SuspendLayout()
        'stabMain
        Me.stabMain.ControlBox.CloseBox.Name = ""
        Me.stabMain.ControlBox.MenuBox.Name = ""
        Me.stabMain.ControlBox.Name = ""
        Me.stabMain.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.stabMain.ControlBox.MenuBox, Me.stabMain.ControlBox.CloseBox})
        Me.stabMain.Controls.Add(Me.SuperTabControlPanel1)
        Me.stabMain.Controls.Add(Me.SuperTabControlPanel2)
        Me.stabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.stabMain.Location = New System.Drawing.Point(0, 0)
        Me.stabMain.Name = "stabMain"
        Me.stabMain.ReorderTabsEnabled = True
        Me.stabMain.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.stabMain.SelectedTabIndex = 0
        Me.stabMain.Size = New System.Drawing.Size(1109, 615)
        Me.stabMain.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.stabMain.TabIndex = 0
        Me.stabMain.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2, Me.rb_Cover, Me.rb_Repeat, Me.btnLineAdd, Me.btnLindDelete})
        Me.stabMain.Text = "SuperTabControl1"
        'SuperTabControlPanel1
        Me.SuperTabControlPanel1.Controls.Add(Me.BarDM)
        Me.SuperTabControlPanel1.Controls.Add(Me.sprDm)
        Me.SuperTabControlPanel1.Controls.Add(Me.PanelEx3)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(1109, 587)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        'BarDM
        Me.BarDM.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.BarDM.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDM.Location = New System.Drawing.Point(273, 563)
        Me.BarDM.Name = "BarDM"
        Me.BarDM.Size = New System.Drawing.Size(836, 24)
        Me.BarDM.TabIndex = 23
        Me.BarDM.TextVisible = True
        Me.BarDM.Visible = False
        'sprDm
        Me.sprDm.AccessibleDescription = "sprDm, Sheet1, Row 0, Column 0, "
        Me.sprDm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprDm.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprDm.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprDm.HorizontalScrollBar.Name = ""
        Me.sprDm.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprDm.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprDm.Location = New System.Drawing.Point(273, 0)
        Me.sprDm.Name = "sprDm"
        Me.sprDm.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprDm_Sheet1})
        Me.sprDm.Size = New System.Drawing.Size(836, 587)
        Me.sprDm.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprDm.TabIndex = 19
        Me.sprDm.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprDm.VerticalScrollBar.Name = ""
        Me.sprDm.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
        'sprDm_Sheet1
        Me.sprDm_Sheet1.Reset()
        Me.sprDm_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprDm_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprDm_Sheet1.ColumnCount = 10
        Me.sprDm_Sheet1.RowCount = 0
        Me.sprDm_Sheet1.ActiveColumnIndex = -1
        Me.sprDm_Sheet1.ActiveRowIndex = -1
        Me.sprDm_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprDm_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDm_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDm_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDm_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprDm_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprDm_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDm_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDm_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDm_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDm_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprDm_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprDm_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDm_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprDm_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDm_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.sprDm_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDm_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "주민번호"
        Me.sprDm_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDm_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "우편번호"
        Me.sprDm_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDm_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "주소"
        Me.sprDm_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDm_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "전화번호"
        Me.sprDm_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDm_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "최종내원"
        Me.sprDm_Sheet1.ColumnHeader.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDm_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "휴대폰번호"
        Me.sprDm_Sheet1.ColumnHeader.Cells.Get(0, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDm_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "Email주소"
        Me.sprDm_Sheet1.ColumnHeader.Cells.Get(0, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDm_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "피보성명"
        Me.sprDm_Sheet1.ColumnHeader.Cells.Get(0, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDm_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDm_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDm_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDm_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprDm_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprDm_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDm_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDm_Sheet1.Columns.Get(0).Label = "차트번호"
        Me.sprDm_Sheet1.Columns.Get(0).Locked = True
        Me.sprDm_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDm_Sheet1.Columns.Get(0).Width = 77.0!
        Me.sprDm_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDm_Sheet1.Columns.Get(1).Label = "수진자명"
        Me.sprDm_Sheet1.Columns.Get(1).Locked = True
        Me.sprDm_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDm_Sheet1.Columns.Get(1).Width = 78.0!
        Me.sprDm_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDm_Sheet1.Columns.Get(2).Label = "주민번호"
        Me.sprDm_Sheet1.Columns.Get(2).Locked = True
        Me.sprDm_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDm_Sheet1.Columns.Get(2).Width = 103.0!
        Me.sprDm_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDm_Sheet1.Columns.Get(3).Label = "우편번호"
        Me.sprDm_Sheet1.Columns.Get(3).Locked = True
        Me.sprDm_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDm_Sheet1.Columns.Get(3).Width = 71.0!
        Me.sprDm_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprDm_Sheet1.Columns.Get(4).Label = "주소"
        Me.sprDm_Sheet1.Columns.Get(4).Locked = True
        Me.sprDm_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDm_Sheet1.Columns.Get(4).Width = 274.0!
        Me.sprDm_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDm_Sheet1.Columns.Get(5).Label = "전화번호"
        Me.sprDm_Sheet1.Columns.Get(5).Locked = True
        Me.sprDm_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDm_Sheet1.Columns.Get(5).Width = 90.0!
        Me.sprDm_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDm_Sheet1.Columns.Get(6).Label = "최종내원"
        Me.sprDm_Sheet1.Columns.Get(6).Locked = True
        Me.sprDm_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDm_Sheet1.Columns.Get(6).Width = 96.0!
        Me.sprDm_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDm_Sheet1.Columns.Get(7).Label = "휴대폰번호"
        Me.sprDm_Sheet1.Columns.Get(7).Locked = True
        Me.sprDm_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDm_Sheet1.Columns.Get(7).Width = 96.0!
        Me.sprDm_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDm_Sheet1.Columns.Get(8).Label = "Email주소"
        Me.sprDm_Sheet1.Columns.Get(8).Locked = True
        Me.sprDm_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDm_Sheet1.Columns.Get(8).Width = 200.0!
        Me.sprDm_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDm_Sheet1.Columns.Get(9).Label = "피보성명"
        Me.sprDm_Sheet1.Columns.Get(9).Locked = True
        Me.sprDm_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDm_Sheet1.Columns.Get(9).Width = 85.0!
        Me.sprDm_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDm_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDm_Sheet1.DefaultStyle.Locked = False
        Me.sprDm_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprDm_Sheet1.DisplayZero = False
        Me.sprDm_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDm_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDm_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDm_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprDm_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprDm_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDm_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprDm_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprDm_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprDm_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprDm_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprDm_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprDm_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprDm_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprDm_Sheet1.Protect = True
        Me.sprDm_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprDm_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDm_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDm_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDm_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprDm_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprDm_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDm_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprDm_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprDm_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprDm_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprDm_Sheet1.SheetCornerStyle.Locked = False
        Me.sprDm_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprDm_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprDm_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'PanelEx3
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx3.Controls.Add(Me.Chk_Dup)
        Me.PanelEx3.Controls.Add(Me.PanelEx8)
        Me.PanelEx3.Controls.Add(Me.PanelEx7)
        Me.PanelEx3.Controls.Add(Me.PanelEx2)
        Me.PanelEx3.Controls.Add(Me.tabDM)
        Me.PanelEx3.Controls.Add(Me.LabelX7)
        Me.PanelEx3.Controls.Add(Me.LabelX6)
        Me.PanelEx3.Controls.Add(Me.com_Saup)
        Me.PanelEx3.Controls.Add(Me.dt_ymd)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(273, 587)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 8
        'Chk_Dup
        Me.Chk_Dup.AutoSize = True
        Me.Chk_Dup.Location = New System.Drawing.Point(245, 53)
        Me.Chk_Dup.Name = "Chk_Dup"
        Me.Chk_Dup.Size = New System.Drawing.Size(15, 14)
        Me.Chk_Dup.TabIndex = 47
        Me.Chk_Dup.UseVisualStyleBackColor = True
        Me.Chk_Dup.Visible = False
        'PanelEx8
        Me.PanelEx8.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx8.Controls.Add(Me.cmbHoching)
        Me.PanelEx8.Controls.Add(Me.lblCall)
        Me.PanelEx8.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx8.Location = New System.Drawing.Point(9, 201)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(257, 30)
        Me.PanelEx8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx8.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx8.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.TabIndex = 34
        'cmbHoching
        Me.cmbHoching.DisplayMember = "Text"
        Me.cmbHoching.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbHoching.ForeColor = System.Drawing.Color.Black
        Me.cmbHoching.FormattingEnabled = True
        Me.cmbHoching.ItemHeight = 15
        Me.cmbHoching.Location = New System.Drawing.Point(131, 4)
        Me.cmbHoching.Name = "cmbHoching"
        Me.cmbHoching.Size = New System.Drawing.Size(120, 21)
        Me.cmbHoching.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbHoching.TabIndex = 10
        'lblCall
        Me.lblCall.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCall.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblCall.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.lblCall.Location = New System.Drawing.Point(8, 4)
        Me.lblCall.Name = "lblCall"
        Me.lblCall.Size = New System.Drawing.Size(39, 23)
        Me.lblCall.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.lblCall.TabIndex = 12
        Me.lblCall.Text = "호칭"
        'PanelEx7
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx7.Controls.Add(Me.LabelX3)
        Me.PanelEx7.Controls.Add(Me.LabelX37)
        Me.PanelEx7.Controls.Add(Me.LabelX2)
        Me.PanelEx7.Controls.Add(Me.CmbsYuhyung)
        Me.PanelEx7.Controls.Add(Me.CmbEYuhyung)
        Me.PanelEx7.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx7.Location = New System.Drawing.Point(9, 137)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(257, 56)
        Me.PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx7.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx7.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx7.Style.GradientAngle = 90
        Me.PanelEx7.TabIndex = 30
        'LabelX3
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(100, 30)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(31, 18)
        Me.LabelX3.TabIndex = 2
        Me.LabelX3.Text = "종료"
        'LabelX37
        Me.LabelX37.AutoSize = True
        Me.LabelX37.BackColor = System.Drawing.Color.Transparent
        Me.LabelX37.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX37.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.LabelX37.Location = New System.Drawing.Point(6, 8)
        Me.LabelX37.Name = "LabelX37"
        Me.LabelX37.Size = New System.Drawing.Size(44, 18)
        Me.LabelX37.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.LabelX37.TabIndex = 8
        Me.LabelX37.Text = "유형별"
        'LabelX2
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(100, 8)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(31, 18)
        Me.LabelX2.TabIndex = 2
        Me.LabelX2.Text = "시작"
        'CmbsYuhyung
        Me.CmbsYuhyung.DisplayMember = "Text"
        Me.CmbsYuhyung.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbsYuhyung.ForeColor = System.Drawing.Color.Black
        Me.CmbsYuhyung.FormattingEnabled = True
        Me.CmbsYuhyung.ItemHeight = 15
        Me.CmbsYuhyung.Location = New System.Drawing.Point(132, 4)
        Me.CmbsYuhyung.Name = "CmbsYuhyung"
        Me.CmbsYuhyung.Size = New System.Drawing.Size(120, 21)
        Me.CmbsYuhyung.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.CmbsYuhyung.TabIndex = 8
        'CmbEYuhyung
        Me.CmbEYuhyung.DisplayMember = "Text"
        Me.CmbEYuhyung.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbEYuhyung.ForeColor = System.Drawing.Color.Black
        Me.CmbEYuhyung.FormattingEnabled = True
        Me.CmbEYuhyung.ItemHeight = 15
        Me.CmbEYuhyung.Location = New System.Drawing.Point(132, 28)
        Me.CmbEYuhyung.Name = "CmbEYuhyung"
        Me.CmbEYuhyung.Size = New System.Drawing.Size(120, 21)
        Me.CmbEYuhyung.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.CmbEYuhyung.TabIndex = 9
        'PanelEx2
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx2.Controls.Add(Me.LabelX26)
        Me.PanelEx2.Controls.Add(Me.chk_chart)
        Me.PanelEx2.Controls.Add(Me.LabelX25)
        Me.PanelEx2.Controls.Add(Me.txtSchart)
        Me.PanelEx2.Controls.Add(Me.txtEchart)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Location = New System.Drawing.Point(9, 73)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(257, 56)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.TabIndex = 26
        'LabelX26
        Me.LabelX26.AutoSize = True
        Me.LabelX26.BackColor = System.Drawing.Color.Transparent
        Me.LabelX26.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX26.Location = New System.Drawing.Point(100, 32)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(31, 18)
        Me.LabelX26.TabIndex = 2
        Me.LabelX26.Text = "종료"
        'chk_chart
        Me.chk_chart.BackColor = System.Drawing.Color.Transparent
        Me.chk_chart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_chart.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chk_chart.Location = New System.Drawing.Point(6, 6)
        Me.chk_chart.Name = "chk_chart"
        Me.chk_chart.Size = New System.Drawing.Size(82, 23)
        Me.chk_chart.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chk_chart.TabIndex = 5
        Me.chk_chart.Text = "차트 번호"
        'LabelX25
        Me.LabelX25.AutoSize = True
        Me.LabelX25.BackColor = System.Drawing.Color.Transparent
        Me.LabelX25.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX25.Location = New System.Drawing.Point(100, 10)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(31, 18)
        Me.LabelX25.TabIndex = 2
        Me.LabelX25.Text = "시작"
        'txtSchart
        Me.txtSchart.BackColor = System.Drawing.Color.White
        Me.txtSchart.Border.Class = "TextBoxBorder"
        Me.txtSchart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSchart.ButtonCustom.Checked = True
        Me.txtSchart.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txtSchart.ButtonCustom.Visible = True
        Me.txtSchart.DisabledBackColor = System.Drawing.Color.White
        Me.txtSchart.Enabled = False
        Me.txtSchart.ForeColor = System.Drawing.Color.Black
        Me.txtSchart.Location = New System.Drawing.Point(132, 6)
        Me.txtSchart.MaxLength = 8
        Me.txtSchart.Name = "txtSchart"
        Me.txtSchart.PreventEnterBeep = True
        Me.txtSchart.Size = New System.Drawing.Size(120, 21)
        Me.txtSchart.TabIndex = 6
        Me.txtSchart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtEchart
        Me.txtEchart.BackColor = System.Drawing.Color.White
        Me.txtEchart.Border.Class = "TextBoxBorder"
        Me.txtEchart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtEchart.ButtonCustom.Checked = True
        Me.txtEchart.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txtEchart.ButtonCustom.Visible = True
        Me.txtEchart.DisabledBackColor = System.Drawing.Color.White
        Me.txtEchart.Enabled = False
        Me.txtEchart.ForeColor = System.Drawing.Color.Black
        Me.txtEchart.Location = New System.Drawing.Point(132, 30)
        Me.txtEchart.MaxLength = 8
        Me.txtEchart.Name = "txtEchart"
        Me.txtEchart.PreventEnterBeep = True
        Me.txtEchart.Size = New System.Drawing.Size(120, 21)
        Me.txtEchart.TabIndex = 7
        Me.txtEchart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'tabDM
        Me.tabDM.BackColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.tabDM.ControlBox.CloseBox.Name = ""
        Me.tabDM.ControlBox.MenuBox.Name = ""
        Me.tabDM.ControlBox.MenuBox.Visible = False
        Me.tabDM.ControlBox.Name = ""
        Me.tabDM.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabDM.ControlBox.MenuBox, Me.tabDM.ControlBox.CloseBox})
        Me.tabDM.Controls.Add(Me.SuperTabControlPanel7)
        Me.tabDM.Controls.Add(Me.SuperTabControlPanel8)
        Me.tabDM.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tabDM.ForeColor = System.Drawing.Color.Black
        Me.tabDM.Location = New System.Drawing.Point(0, 192)
        Me.tabDM.Name = "tabDM"
        Me.tabDM.ReorderTabsEnabled = True
        Me.tabDM.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabDM.SelectedTabIndex = 0
        Me.tabDM.Size = New System.Drawing.Size(273, 395)
        Me.tabDM.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabDM.TabIndex = 11
        Me.tabDM.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem3, Me.SuperTabItem4})
        Me.tabDM.Text = "SuperTabControl4"
        'SuperTabControlPanel8
        Me.SuperTabControlPanel8.Controls.Add(Me.PanelEx6)
        Me.SuperTabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel8.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel8.Name = "SuperTabControlPanel8"
        Me.SuperTabControlPanel8.Size = New System.Drawing.Size(273, 367)
        Me.SuperTabControlPanel8.TabIndex = 0
        Me.SuperTabControlPanel8.TabItem = Me.SuperTabItem4
        'PanelEx6
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx6.Controls.Add(Me.stabCode)
        Me.PanelEx6.Controls.Add(Me.LabelX5)
        Me.PanelEx6.Controls.Add(Me.LabelX4)
        Me.PanelEx6.Controls.Add(Me.txt_eIn)
        Me.PanelEx6.Controls.Add(Me.txt_sIn)
        Me.PanelEx6.Controls.Add(Me.chk_In)
        Me.PanelEx6.Controls.Add(Me.dt_eJinYmd)
        Me.PanelEx6.Controls.Add(Me.dt_sJinYmd)
        Me.PanelEx6.Controls.Add(Me.pnlWeib)
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx6.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(273, 367)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 12
        'stabCode
        Me.stabCode.BackColor = System.Drawing.Color.White
        Me.stabCode.ControlBox.CloseBox.Name = ""
        Me.stabCode.ControlBox.MenuBox.Name = ""
        Me.stabCode.ControlBox.Name = ""
        Me.stabCode.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.stabCode.ControlBox.MenuBox, Me.stabCode.ControlBox.CloseBox})
        Me.stabCode.Controls.Add(Me.SuperTabControlPanel5)
        Me.stabCode.Controls.Add(Me.SuperTabControlPanel6)
        Me.stabCode.ForeColor = System.Drawing.Color.Black
        Me.stabCode.Location = New System.Drawing.Point(6, 102)
        Me.stabCode.Name = "stabCode"
        Me.stabCode.ReorderTabsEnabled = True
        Me.stabCode.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.stabCode.SelectedTabIndex = 1
        Me.stabCode.Size = New System.Drawing.Size(260, 248)
        Me.stabCode.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.stabCode.TabIndex = 8
        Me.stabCode.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem5, Me.SuperTabItem6})
        Me.stabCode.Text = "SuperTabControl3"
        'SuperTabControlPanel6
        Me.SuperTabControlPanel6.Controls.Add(Me.CmbHcode)
        Me.SuperTabControlPanel6.Controls.Add(Me.txt_code)
        Me.SuperTabControlPanel6.Controls.Add(Me.cmdSeek)
        Me.SuperTabControlPanel6.Controls.Add(Me.com_ysgubun)
        Me.SuperTabControlPanel6.Controls.Add(Me.SprCode)
        Me.SuperTabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel6.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel6.Name = "SuperTabControlPanel6"
        Me.SuperTabControlPanel6.Size = New System.Drawing.Size(260, 220)
        Me.SuperTabControlPanel6.TabIndex = 0
        Me.SuperTabControlPanel6.TabItem = Me.SuperTabItem6
        'CmbHcode
        Me.CmbHcode.DisplayMember = "Text"
        Me.CmbHcode.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbHcode.FormattingEnabled = True
        Me.CmbHcode.ItemHeight = 15
        Me.CmbHcode.Location = New System.Drawing.Point(104, 10)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
