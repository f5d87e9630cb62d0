<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kakaoBizTempManager
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(kakaoBizTempManager))
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnReset = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.pnlM = New DevExpress.XtraEditors.PanelControl()
        Me.pnlM02 = New DevExpress.XtraEditors.PanelControl()
        Me.sprTemp = New FarPoint.Win.Spread.FpSpread(FarPoint.Win.Spread.LegacyBehaviors.None, resources.GetObject("pnlM02.Controls"))
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.삭제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.sprTemp_Sheet1 = Me.sprTemp.GetSheet(0)
        Me.pnlM01 = New DevExpress.XtraEditors.PanelControl()
        Me.chkStop = New DevExpress.XtraEditors.CheckEdit()
        Me.pnlAdd = New DevExpress.XtraEditors.PanelControl()
        Me.txtBuga = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBtnNum = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbYuhyung = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMessage = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBtnLink = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTitle = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBtnTitle = New DevExpress.XtraEditors.TextEdit()
        Me.txtCode = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBtnType = New DevExpress.XtraEditors.ComboBoxEdit()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.pnlM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlM.SuspendLayout()
        CType(Me.pnlM02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlM02.SuspendLayout()
        CType(Me.sprTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMS.SuspendLayout()
        CType(Me.pnlM01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlM01.SuspendLayout()
        CType(Me.chkStop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAdd.SuspendLayout()
        CType(Me.cmbBtnNum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbYuhyung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBtnTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBtnType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTop.Controls.Add(Me.LabelControl10)
        Me.pnlTop.Controls.Add(Me.LabelControl9)
        Me.pnlTop.Controls.Add(Me.btnExit)
        Me.pnlTop.Controls.Add(Me.btnReset)
        Me.pnlTop.Controls.Add(Me.btnSave)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(727, 58)
        Me.pnlTop.TabIndex = 0
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.Location = New System.Drawing.Point(23, 33)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(394, 15)
        Me.LabelControl10.TabIndex = 87
        Me.LabelControl10.Text = "(수정을 할 경우, 카카오에 심사 요청을 해야합니다. 관리자에 문의하세요)"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.Location = New System.Drawing.Point(12, 14)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(361, 15)
        Me.LabelControl9.TabIndex = 86
        Me.LabelControl9.Text = "※ 템플릿문구는 카카오에서 심사완료된 템플릿만 사용 가능합니다."
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExit.Location = New System.Drawing.Point(632, 12)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(89, 36)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnExit.Symbol = ChrW(&HF00D)
        Me.btnExit.SymbolSize = 15.0!
        Me.btnExit.TabIndex = 84
        Me.btnExit.Text = "종료(&X)"
        Me.btnExit.TextColor = System.Drawing.Color.White
        '
        'btnReset
        '
        Me.btnReset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnReset.BackColor = System.Drawing.Color.LightSeaGreen
        Me.btnReset.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnReset.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnReset.Location = New System.Drawing.Point(542, 12)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(89, 36)
        Me.btnReset.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnReset.Symbol = ChrW(&HF021)
        Me.btnReset.SymbolSize = 15.0!
        Me.btnReset.TabIndex = 83
        Me.btnReset.Text = "리셋(&R)"
        Me.btnReset.TextColor = System.Drawing.Color.White
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(104, Byte), Integer))
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSave.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSave.Location = New System.Drawing.Point(452, 12)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(89, 36)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSave.Symbol = ChrW(&HF00C)
        Me.btnSave.SymbolSize = 15.0!
        Me.btnSave.TabIndex = 81
        Me.btnSave.Text = "저장(&S)"
        Me.btnSave.TextColor = System.Drawing.Color.White
        '
        'pnlM
        '
        Me.pnlM.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlM.Controls.Add(Me.pnlM02)
        Me.pnlM.Controls.Add(Me.pnlM01)
        Me.pnlM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlM.Location = New System.Drawing.Point(0, 58)
        Me.pnlM.Name = "pnlM"
        Me.pnlM.Size = New System.Drawing.Size(727, 446)
        Me.pnlM.TabIndex = 1
        '
        'pnlM02
        '
        Me.pnlM02.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlM02.Controls.Add(Me.sprTemp)
        Me.pnlM02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlM02.Location = New System.Drawing.Point(450, 0)
        Me.pnlM02.Name = "pnlM02"
        Me.pnlM02.Size = New System.Drawing.Size(277, 446)
        Me.pnlM02.TabIndex = 92
        '
        'sprTemp
        '
        Me.sprTemp.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0"
        Me.sprTemp.ContextMenuStrip = Me.CMS
        Me.sprTemp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprTemp.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprTemp.Location = New System.Drawing.Point(0, 0)
        Me.sprTemp.Name = "sprTemp"
        Me.sprTemp.Size = New System.Drawing.Size(277, 446)
        Me.sprTemp.TabIndex = 0
        '
        'CMS
        '
        Me.CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.삭제ToolStripMenuItem})
        Me.CMS.Name = "CMS"
        Me.CMS.Size = New System.Drawing.Size(99, 26)
        '
        '삭제ToolStripMenuItem
        '
        Me.삭제ToolStripMenuItem.Name = "삭제ToolStripMenuItem"
        Me.삭제ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.삭제ToolStripMenuItem.Text = "삭제"
        '
        'pnlM01
        '
        Me.pnlM01.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlM01.Controls.Add(Me.cmbBtnType)
        Me.pnlM01.Controls.Add(Me.LabelControl11)
        Me.pnlM01.Controls.Add(Me.chkStop)
        Me.pnlM01.Controls.Add(Me.pnlAdd)
        Me.pnlM01.Controls.Add(Me.cmbBtnNum)
        Me.pnlM01.Controls.Add(Me.LabelControl6)
        Me.pnlM01.Controls.Add(Me.cmbYuhyung)
        Me.pnlM01.Controls.Add(Me.LabelControl3)
        Me.pnlM01.Controls.Add(Me.txtMessage)
        Me.pnlM01.Controls.Add(Me.txtBtnLink)
        Me.pnlM01.Controls.Add(Me.txtTitle)
        Me.pnlM01.Controls.Add(Me.LabelControl5)
        Me.pnlM01.Controls.Add(Me.LabelControl1)
        Me.pnlM01.Controls.Add(Me.LabelControl4)
        Me.pnlM01.Controls.Add(Me.LabelControl2)
        Me.pnlM01.Controls.Add(Me.txtBtnTitle)
        Me.pnlM01.Controls.Add(Me.txtCode)
        Me.pnlM01.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlM01.Location = New System.Drawing.Point(0, 0)
        Me.pnlM01.Name = "pnlM01"
        Me.pnlM01.Size = New System.Drawing.Size(450, 446)
        Me.pnlM01.TabIndex = 91
        '
        'chkStop
        '
        Me.chkStop.Location = New System.Drawing.Point(190, 20)
        Me.chkStop.Name = "chkStop"
        Me.chkStop.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStop.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.chkStop.Properties.Appearance.Options.UseFont = True
        Me.chkStop.Properties.Appearance.Options.UseForeColor = True
        Me.chkStop.Properties.Caption = "사용중지"
        Me.chkStop.Size = New System.Drawing.Size(75, 20)
        Me.chkStop.TabIndex = 94
        '
        'pnlAdd
        '
        Me.pnlAdd.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlAdd.Controls.Add(Me.txtBuga)
        Me.pnlAdd.Controls.Add(Me.LabelControl8)
        Me.pnlAdd.Controls.Add(Me.txtAd)
        Me.pnlAdd.Controls.Add(Me.LabelControl7)
        Me.pnlAdd.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlAdd.Location = New System.Drawing.Point(275, 0)
        Me.pnlAdd.Name = "pnlAdd"
        Me.pnlAdd.Size = New System.Drawing.Size(175, 446)
        Me.pnlAdd.TabIndex = 0
        '
        'txtBuga
        '
        '
        '
        '
        Me.txtBuga.Border.Class = "TextBoxBorder"
        Me.txtBuga.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBuga.Location = New System.Drawing.Point(9, 46)
        Me.txtBuga.Multiline = True
        Me.txtBuga.Name = "txtBuga"
        Me.txtBuga.PreventEnterBeep = True
        Me.txtBuga.Size = New System.Drawing.Size(150, 178)
        Me.txtBuga.TabIndex = 94
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(9, 237)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(67, 15)
        Me.LabelControl8.TabIndex = 97
        Me.LabelControl8.Text = "광고메시지 :"
        '
        'txtAd
        '
        '
        '
        '
        Me.txtAd.Border.Class = "TextBoxBorder"
        Me.txtAd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAd.Location = New System.Drawing.Point(9, 256)
        Me.txtAd.Multiline = True
        Me.txtAd.Name = "txtAd"
        Me.txtAd.PreventEnterBeep = True
        Me.txtAd.Size = New System.Drawing.Size(150, 178)
        Me.txtAd.TabIndex = 95
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(9, 22)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl7.TabIndex = 96
        Me.LabelControl7.Text = "부가정보 :"
        '
        'cmbBtnNum
        '
        Me.cmbBtnNum.Location = New System.Drawing.Point(110, 340)
        Me.cmbBtnNum.Name = "cmbBtnNum"
        Me.cmbBtnNum.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBtnNum.Properties.Appearance.Options.UseFont = True
        Me.cmbBtnNum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBtnNum.Size = New System.Drawing.Size(49, 22)
        Me.cmbBtnNum.TabIndex = 93
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(73, 78)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(31, 15)
        Me.LabelControl6.TabIndex = 92
        Me.LabelControl6.Text = "유형 :"
        '
        'cmbYuhyung
        '
        Me.cmbYuhyung.Location = New System.Drawing.Point(110, 75)
        Me.cmbYuhyung.Name = "cmbYuhyung"
        Me.cmbYuhyung.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbYuhyung.Properties.Appearance.Options.UseFont = True
        Me.cmbYuhyung.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbYuhyung.Size = New System.Drawing.Size(150, 22)
        Me.cmbYuhyung.TabIndex = 91
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(73, 22)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(31, 15)
        Me.LabelControl3.TabIndex = 85
        Me.LabelControl3.Text = "코드 :"
        '
        'txtMessage
        '
        '
        '
        '
        Me.txtMessage.Border.Class = "TextBoxBorder"
        Me.txtMessage.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMessage.Location = New System.Drawing.Point(110, 105)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.PreventEnterBeep = True
        Me.txtMessage.Size = New System.Drawing.Size(150, 229)
        Me.txtMessage.TabIndex = 80
        '
        'txtBtnLink
        '
        '
        '
        '
        Me.txtBtnLink.Border.Class = "TextBoxBorder"
        Me.txtBtnLink.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBtnLink.Location = New System.Drawing.Point(110, 394)
        Me.txtBtnLink.Multiline = True
        Me.txtBtnLink.Name = "txtBtnLink"
        Me.txtBtnLink.PreventEnterBeep = True
        Me.txtBtnLink.Size = New System.Drawing.Size(150, 40)
        Me.txtBtnLink.TabIndex = 90
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(110, 46)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Properties.Appearance.Options.UseFont = True
        Me.txtTitle.Size = New System.Drawing.Size(150, 22)
        Me.txtTitle.TabIndex = 81
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(49, 394)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl5.TabIndex = 89
        Me.LabelControl5.Text = "버튼링크 :"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(49, 49)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl1.TabIndex = 82
        Me.LabelControl1.Text = "템플릿명 :"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(24, 343)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(80, 15)
        Me.LabelControl4.TabIndex = 88
        Me.LabelControl4.Text = "버튼번호 / 명 :"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(9, 105)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(95, 15)
        Me.LabelControl2.TabIndex = 83
        Me.LabelControl2.Text = "템플릿 문구입력 :"
        '
        'txtBtnTitle
        '
        Me.txtBtnTitle.Location = New System.Drawing.Point(165, 340)
        Me.txtBtnTitle.Name = "txtBtnTitle"
        Me.txtBtnTitle.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBtnTitle.Properties.Appearance.Options.UseFont = True
        Me.txtBtnTitle.Size = New System.Drawing.Size(95, 22)
        Me.txtBtnTitle.TabIndex = 87
        '
        'txtCode
        '
        Me.txtCode.EditValue = ""
        Me.txtCode.Location = New System.Drawing.Point(110, 19)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode.Properties.Appearance.Options.UseFont = True
        Me.txtCode.Size = New System.Drawing.Size(74, 22)
        Me.txtCode.TabIndex = 84
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(49, 370)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl11.TabIndex = 95
        Me.LabelControl11.Text = "버튼타입 :"
        '
        'cmbBtnType
        '
        Me.cmbBtnType.Location = New System.Drawing.Point(110, 368)
        Me.cmbBtnType.Name = "cmbBtnType"
        Me.cmbBtnType.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBtnType.Properties.Appearance.Options.UseFont = True
        Me.cmbBtnType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBtnType.Size = New System.Drawing.Size(150, 22)
        Me.cmbBtnType.TabIndex = 96
        '
        'kakaoBizTempManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(727, 504)
        Me.Controls.Add(Me.pnlM)
        Me.Controls.Add(Me.pnlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "kakaoBizTempManager"
        Me.Text = "템플릿관리"
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        CType(Me.pnlM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlM.ResumeLayout(False)
        CType(Me.pnlM02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlM02.ResumeLayout(False)
        CType(Me.sprTemp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMS.ResumeLayout(False)
        CType(Me.pnlM01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlM01.ResumeLayout(False)
        Me.pnlM01.PerformLayout()
        CType(Me.chkStop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAdd.ResumeLayout(False)
        Me.pnlAdd.PerformLayout()
        CType(Me.cmbBtnNum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbYuhyung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBtnTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBtnType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlM As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlM02 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlM01 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMessage As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtBtnLink As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBtnTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sprTemp As FarPoint.Win.Spread.FpSpread
    Friend WithEvents pnlAdd As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtBuga As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAd As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbBtnNum As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbYuhyung As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnReset As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chkStop As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CMS As ContextMenuStrip
    Friend WithEvents 삭제ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents sprTemp_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents cmbBtnType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
End Class
