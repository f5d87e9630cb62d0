Partial Class frmSMSSend
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.txtSendNo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX
        Me.txtSendName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx
        Me.btnSendResultList = New DevComponents.DotNetBar.ButtonX
        Me.chkNotDuplicate = New DevExpress.XtraEditors.CheckEdit
        Me.LabelX34 = New DevComponents.DotNetBar.LabelX
        Me.LabelX33 = New DevComponents.DotNetBar.LabelX
        Me.LabelX32 = New DevComponents.DotNetBar.LabelX
        Me.txtSendCount2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX31 = New DevComponents.DotNetBar.LabelX
        Me.btnGunsuChk = New DevComponents.DotNetBar.ButtonX
        Me.btnListDelivery = New DevComponents.DotNetBar.ButtonX
        Me.cmdSendAdd = New DevComponents.DotNetBar.ButtonX
        Me.probStat = New DevComponents.DotNetBar.Controls.ProgressBarX
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx
        Me.txtReserveTime = New System.Windows.Forms.MaskedTextBox
        Me.dtpReserveYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX
        Me.optReserve = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optnow = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.btn_Message_call = New DevComponents.DotNetBar.ButtonX
        Me.txtMessage = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX
        Me.txtMyungSu = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX
        Me.txtSendCount1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.spr_Message = New FarPoint.Win.Spread.FpSpread
        Me.spr_Message_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lab_SMS_Ment8 = New DevComponents.DotNetBar.LabelX
        Me.lab_SMS_Ment7 = New DevComponents.DotNetBar.LabelX
        Me.lab_SMS_Ment6 = New DevComponents.DotNetBar.LabelX
        Me.lab_SMS_Ment5 = New DevComponents.DotNetBar.LabelX
        Me.lab_SMS_Ment4 = New DevComponents.DotNetBar.LabelX
        Me.lab_SMS_Ment3 = New DevComponents.DotNetBar.LabelX
        Me.lab_SMS_Ment2 = New DevComponents.DotNetBar.LabelX
        Me.lab_SMS_Ment1 = New DevComponents.DotNetBar.LabelX
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.stcSMSlist = New DevComponents.DotNetBar.SuperTabControl
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.spr_Search = New FarPoint.Win.Spread.FpSpread
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btn_All_sChoice = New System.Windows.Forms.ToolStripMenuItem
        Me.btn_All_sCancel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.btn_sChoice_apply = New System.Windows.Forms.ToolStripMenuItem
        Me.spr_Search_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.sprWaitList = New FarPoint.Win.Spread.FpSpread
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btn_uChoice_delete = New System.Windows.Forms.ToolStripMenuItem
        Me.sprWaitList_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.lblGunsu = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem
        Me.PnJiyeok = New DevComponents.DotNetBar.PanelEx
        Me.Pnsido = New DevComponents.DotNetBar.PanelEx
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX
        Me.chkPostAll = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.cmbSSiDo = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cmbESiDo = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.optPost = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.optSido = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.PnPostb = New DevComponents.DotNetBar.PanelEx
        Me.cmdEPtSeek = New DevComponents.DotNetBar.ButtonX
        Me.cmdSPtSeek = New DevComponents.DotNetBar.ButtonX
        Me.txtEPost2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtEPost1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSPost2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSPost1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX
        Me.LabelX30 = New DevComponents.DotNetBar.LabelX
        Me.optMan = New System.Windows.Forms.RadioButton
        Me.optSexall = New System.Windows.Forms.RadioButton
        Me.optWoman = New System.Windows.Forms.RadioButton
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel
        Me.optall = New System.Windows.Forms.RadioButton
        Me.opteven = New System.Windows.Forms.RadioButton
        Me.optodd = New System.Windows.Forms.RadioButton
        Me.cmb_agee_DD = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cmb_agee_MM = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cmb_agee_YY = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cmb_ages_DD = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cmb_ages_MM = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cmb_ages_YY = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.StackPanel2 = New DevExpress.Utils.Layout.StackPanel
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX
        Me.PanelEx11 = New DevComponents.DotNetBar.PanelEx
        Me.txt_agee_YY = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txt_ages_YY = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX35 = New DevComponents.DotNetBar.LabelX
        Me.LabelX36 = New DevComponents.DotNetBar.LabelX
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX
        Me.panelSpr = New DevComponents.DotNetBar.PanelEx
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx
        Me.cmbJupjong = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LblJupJong = New DevComponents.DotNetBar.LabelX
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX
        Me.txtcode = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SprCode = New FarPoint.Win.Spread.FpSpread
        Me.SprCode_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.BtncodeSeek = New DevComponents.DotNetBar.ButtonX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx
        Me.cmbJogun1 = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LbJogun1 = New DevComponents.DotNetBar.LabelX
        Me.cmbJogun = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.PanelEx9 = New DevComponents.DotNetBar.PanelEx
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX
        Me.chkChartall = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.txtEChart = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSChart = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.dt_Receive_Endday = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.OPtIb = New System.Windows.Forms.RadioButton
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.dt_Receive_startday = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.OptWE = New System.Windows.Forms.RadioButton
        Me.OptWeib = New System.Windows.Forms.RadioButton
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.CmbSaup = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX
        Me.PanelEx10 = New DevComponents.DotNetBar.PanelEx
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX
        Me.TxtName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtHpPhone = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.OFD_list = New System.Windows.Forms.OpenFileDialog
        Me.VirtualServerModeSource1 = New DevExpress.Data.VirtualServerModeSource(Me.components)
        Me.PanelEx3.SuspendLayout()
        CType(Me.chkNotDuplicate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx7.SuspendLayout()
        CType(Me.dtpReserveYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_Message, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_Message_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.stcSMSlist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stcSMSlist.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        CType(Me.spr_Search, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.spr_Search_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.sprWaitList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.sprWaitList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.PnJiyeok.SuspendLayout()
        Me.Pnsido.SuspendLayout()
        Me.PnPostb.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel2.SuspendLayout()
        Me.PanelEx11.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.panelSpr.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        CType(Me.SprCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprCode_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx8.SuspendLayout()
        Me.PanelEx9.SuspendLayout()
        CType(Me.dt_Receive_Endday, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_Receive_startday, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx10.SuspendLayout()
        CType(Me.VirtualServerModeSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtSendNo
        '
        Me.txtSendNo.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSendNo.Border.Class = "TextBoxBorder"
        Me.txtSendNo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSendNo.DisabledBackColor = System.Drawing.Color.White
        Me.txtSendNo.ForeColor = System.Drawing.Color.Black
        Me.txtSendNo.Location = New System.Drawing.Point(240, 19)
        Me.txtSendNo.Name = "txtSendNo"
        Me.txtSendNo.PreventEnterBeep = True
        Me.txtSendNo.Size = New System.Drawing.Size(125, 21)
        Me.txtSendNo.TabIndex = 27
        Me.txtSendNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX17
        '
        Me.LabelX17.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.LabelX17.Location = New System.Drawing.Point(8, 23)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(84, 18)
        Me.LabelX17.TabIndex = 80
        Me.LabelX17.Text = "송신자/연락처"
        '
        'txtSendName
        '
        Me.txtSendName.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSendName.Border.Class = "TextBoxBorder"
        Me.txtSendName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSendName.DisabledBackColor = System.Drawing.Color.White
        Me.txtSendName.ForeColor = System.Drawing.Color.Black
        Me.txtSendName.Location = New System.Drawing.Point(109, 19)
        Me.txtSendName.Name = "txtSendName"
        Me.txtSendName.PreventEnterBeep = True
        Me.txtSendName.Size = New System.Drawing.Size(125, 21)
        Me.txtSendName.TabIndex = 26
        Me.txtSendName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx3.Controls.Add(Me.btnSendResultList)
        Me.PanelEx3.Controls.Add(Me.chkNotDuplicate)
        Me.PanelEx3.Controls.Add(Me.LabelX34)
        Me.PanelEx3.Controls.Add(Me.LabelX33)
        Me.PanelEx3.Controls.Add(Me.LabelX32)
        Me.PanelEx3.Controls.Add(Me.txtSendCount2)
        Me.PanelEx3.Controls.Add(Me.LabelX31)
        Me.PanelEx3.Controls.Add(Me.btnGunsuChk)
        Me.PanelEx3.Controls.Add(Me.btnListDelivery)
        Me.PanelEx3.Controls.Add(Me.cmdSendAdd)
        Me.PanelEx3.Controls.Add(Me.probStat)
        Me.PanelEx3.Controls.Add(Me.LabelX12)
        Me.PanelEx3.Controls.Add(Me.PanelEx7)
        Me.PanelEx3.Controls.Add(Me.btn_Message_call)
        Me.PanelEx3.Controls.Add(Me.txtMessage)
        Me.PanelEx3.Controls.Add(Me.LabelX24)
        Me.PanelEx3.Controls.Add(Me.txtSendNo)
        Me.PanelEx3.Controls.Add(Me.LabelX17)
        Me.PanelEx3.Controls.Add(Me.txtSendName)
        Me.PanelEx3.Controls.Add(Me.LabelX23)
        Me.PanelEx3.Controls.Add(Me.txtMyungSu)
        Me.PanelEx3.Controls.Add(Me.LabelX22)
        Me.PanelEx3.Controls.Add(Me.txtSendCount1)
        Me.PanelEx3.Controls.Add(Me.spr_Message)
        Me.PanelEx3.Controls.Add(Me.GroupPanel1)
        Me.PanelEx3.Controls.Add(Me.PictureBox1)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelEx3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.PanelEx3.Location = New System.Drawing.Point(743, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(381, 651)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 195
        '
        'btnSendResultList
        '
        Me.btnSendResultList.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSendResultList.BackColor = System.Drawing.Color.Aquamarine
        Me.btnSendResultList.ColorTable = CType(8, DevComponents.DotNetBar.eButtonColor)
        Me.btnSendResultList.Location = New System.Drawing.Point(210, 518)
        Me.btnSendResultList.Name = "btnSendResultList"
        Me.btnSendResultList.Size = New System.Drawing.Size(140, 23)
        Me.btnSendResultList.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnSendResultList.TabIndex = 162
        Me.btnSendResultList.Text = "전송결과리스트(전송후)"
        '
        'chkNotDuplicate
        '
        Me.chkNotDuplicate.Location = New System.Drawing.Point(20, 550)
        Me.chkNotDuplicate.Name = "chkNotDuplicate"
        Me.chkNotDuplicate.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNotDuplicate.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.chkNotDuplicate.Properties.Appearance.Options.UseFont = True
        Me.chkNotDuplicate.Properties.Appearance.Options.UseForeColor = True
        Me.chkNotDuplicate.Properties.Caption = "번호 중복시 1인만 전송 "
        Me.chkNotDuplicate.Size = New System.Drawing.Size(181, 20)
        Me.chkNotDuplicate.TabIndex = 158
        '
        'LabelX34
        '
        '
        '
        '
        Me.LabelX34.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX34.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.LabelX34.Location = New System.Drawing.Point(174, 520)
        Me.LabelX34.Name = "LabelX34"
        Me.LabelX34.Size = New System.Drawing.Size(15, 18)
        Me.LabelX34.TabIndex = 154
        Me.LabelX34.Text = "명"
        '
        'LabelX33
        '
        '
        '
        '
        Me.LabelX33.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX33.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.LabelX33.Location = New System.Drawing.Point(85, 520)
        Me.LabelX33.Name = "LabelX33"
        Me.LabelX33.Size = New System.Drawing.Size(46, 18)
        Me.LabelX33.TabIndex = 153
        Me.LabelX33.Text = "총 :"
        Me.LabelX33.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX32
        '
        '
        '
        '
        Me.LabelX32.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX32.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.LabelX32.Location = New System.Drawing.Point(174, 492)
        Me.LabelX32.Name = "LabelX32"
        Me.LabelX32.Size = New System.Drawing.Size(46, 18)
        Me.LabelX32.TabIndex = 152
        Me.LabelX32.Text = "장문 :"
        Me.LabelX32.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSendCount2
        '
        Me.txtSendCount2.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSendCount2.Border.Class = "TextBoxBorder"
        Me.txtSendCount2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSendCount2.DisabledBackColor = System.Drawing.Color.White
        Me.txtSendCount2.Enabled = False
        Me.txtSendCount2.ForeColor = System.Drawing.Color.Black
        Me.txtSendCount2.Location = New System.Drawing.Point(224, 489)
        Me.txtSendCount2.Name = "txtSendCount2"
        Me.txtSendCount2.PreventEnterBeep = True
        Me.txtSendCount2.Size = New System.Drawing.Size(34, 21)
        Me.txtSendCount2.TabIndex = 151
        Me.txtSendCount2.Text = "0"
        Me.txtSendCount2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX31
        '
        '
        '
        '
        Me.LabelX31.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX31.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.LabelX31.Location = New System.Drawing.Point(85, 492)
        Me.LabelX31.Name = "LabelX31"
        Me.LabelX31.Size = New System.Drawing.Size(46, 18)
        Me.LabelX31.TabIndex = 150
        Me.LabelX31.Text = "단문 :"
        Me.LabelX31.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnGunsuChk
        '
        Me.btnGunsuChk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnGunsuChk.BackColor = System.Drawing.Color.LightSalmon
        Me.btnGunsuChk.ColorTable = CType(8, DevComponents.DotNetBar.eButtonColor)
        Me.btnGunsuChk.Location = New System.Drawing.Point(280, 488)
        Me.btnGunsuChk.Name = "btnGunsuChk"
        Me.btnGunsuChk.Size = New System.Drawing.Size(70, 23)
        Me.btnGunsuChk.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnGunsuChk.TabIndex = 146
        Me.btnGunsuChk.Text = "건수확인"
        '
        'btnListDelivery
        '
        Me.btnListDelivery.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnListDelivery.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnListDelivery.CustomColorName = "MyColors01"
        Me.btnListDelivery.Font = New System.Drawing.Font("굴림", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnListDelivery.Location = New System.Drawing.Point(20, 576)
        Me.btnListDelivery.Name = "btnListDelivery"
        Me.btnListDelivery.Size = New System.Drawing.Size(341, 38)
        Me.btnListDelivery.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnListDelivery.TabIndex = 142
        Me.btnListDelivery.Text = "전송리스트 전달"
        '
        'cmdSendAdd
        '
        Me.cmdSendAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSendAdd.BackColor = System.Drawing.Color.Transparent
        Me.cmdSendAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSendAdd.CustomColorName = "MyColors02"
        Me.cmdSendAdd.Font = New System.Drawing.Font("굴림", 13.0!, System.Drawing.FontStyle.Bold)
        Me.cmdSendAdd.Location = New System.Drawing.Point(20, 576)
        Me.cmdSendAdd.Name = "cmdSendAdd"
        Me.cmdSendAdd.Size = New System.Drawing.Size(341, 38)
        Me.cmdSendAdd.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdSendAdd.TabIndex = 138
        Me.cmdSendAdd.Text = "메세지 전송"
        Me.cmdSendAdd.TextColor = System.Drawing.Color.White
        Me.cmdSendAdd.Visible = False
        '
        'probStat
        '
        '
        '
        '
        Me.probStat.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.probStat.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.probStat.Location = New System.Drawing.Point(0, 628)
        Me.probStat.Name = "probStat"
        Me.probStat.Size = New System.Drawing.Size(381, 23)
        Me.probStat.TabIndex = 1
        Me.probStat.TextVisible = True
        Me.probStat.Visible = False
        '
        'LabelX12
        '
        Me.LabelX12.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX12.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX12.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX12.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground
        Me.LabelX12.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX12.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX12.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX12.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX12.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX12.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Location = New System.Drawing.Point(8, 400)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(138, 23)
        Me.LabelX12.TabIndex = 133
        Me.LabelX12.Text = "전송방법 및 예약조건"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PanelEx7
        '
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx7.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx7.Controls.Add(Me.txtReserveTime)
        Me.PanelEx7.Controls.Add(Me.dtpReserveYmd)
        Me.PanelEx7.Controls.Add(Me.LabelX26)
        Me.PanelEx7.Controls.Add(Me.LabelX27)
        Me.PanelEx7.Controls.Add(Me.optReserve)
        Me.PanelEx7.Controls.Add(Me.optnow)
        Me.PanelEx7.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx7.Location = New System.Drawing.Point(8, 411)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(364, 68)
        Me.PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx7.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx7.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx7.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx7.Style.GradientAngle = 90
        Me.PanelEx7.TabIndex = 134
        '
        'txtReserveTime
        '
        Me.txtReserveTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtReserveTime.Enabled = False
        Me.txtReserveTime.Location = New System.Drawing.Point(202, 41)
        Me.txtReserveTime.Mask = "90:00"
        Me.txtReserveTime.Name = "txtReserveTime"
        Me.txtReserveTime.Size = New System.Drawing.Size(64, 21)
        Me.txtReserveTime.TabIndex = 31
        Me.txtReserveTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtReserveTime.ValidatingType = GetType(Date)
        '
        'dtpReserveYmd
        '
        '
        '
        '
        Me.dtpReserveYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpReserveYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpReserveYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpReserveYmd.ButtonDropDown.Visible = True
        Me.dtpReserveYmd.Enabled = False
        Me.dtpReserveYmd.IsPopupCalendarOpen = False
        Me.dtpReserveYmd.Location = New System.Drawing.Point(202, 16)
        '
        '
        '
        Me.dtpReserveYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpReserveYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpReserveYmd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpReserveYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpReserveYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpReserveYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpReserveYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpReserveYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpReserveYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpReserveYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpReserveYmd.MonthCalendar.DisplayMonth = New Date(2017, 5, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpReserveYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpReserveYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpReserveYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpReserveYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpReserveYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtpReserveYmd.Name = "dtpReserveYmd"
        Me.dtpReserveYmd.Size = New System.Drawing.Size(126, 21)
        Me.dtpReserveYmd.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpReserveYmd.TabIndex = 30
        Me.dtpReserveYmd.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Center
        '
        'LabelX26
        '
        Me.LabelX26.AutoSize = True
        Me.LabelX26.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX26.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX26.Location = New System.Drawing.Point(137, 44)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(60, 18)
        Me.LabelX26.TabIndex = 79
        Me.LabelX26.Text = "예약 시간"
        '
        'LabelX27
        '
        Me.LabelX27.AutoSize = True
        Me.LabelX27.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX27.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX27.Location = New System.Drawing.Point(137, 19)
        Me.LabelX27.Name = "LabelX27"
        Me.LabelX27.Size = New System.Drawing.Size(60, 18)
        Me.LabelX27.TabIndex = 80
        Me.LabelX27.Text = "예약 일자"
        '
        'optReserve
        '
        '
        '
        '
        Me.optReserve.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optReserve.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optReserve.Location = New System.Drawing.Point(16, 19)
        Me.optReserve.Name = "optReserve"
        Me.optReserve.Size = New System.Drawing.Size(100, 19)
        Me.optReserve.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.optReserve.TabIndex = 29
        Me.optReserve.Text = "예약 전송"
        '
        'optnow
        '
        '
        '
        '
        Me.optnow.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optnow.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optnow.Checked = True
        Me.optnow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optnow.CheckValue = "Y"
        Me.optnow.Location = New System.Drawing.Point(16, 41)
        Me.optnow.Name = "optnow"
        Me.optnow.Size = New System.Drawing.Size(100, 21)
        Me.optnow.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.optnow.TabIndex = 28
        Me.optnow.Text = "바로 전송"
        '
        'btn_Message_call
        '
        Me.btn_Message_call.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Message_call.BackColor = System.Drawing.Color.Transparent
        Me.btn_Message_call.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_Message_call.Location = New System.Drawing.Point(218, 355)
        Me.btn_Message_call.Name = "btn_Message_call"
        Me.btn_Message_call.Size = New System.Drawing.Size(147, 23)
        Me.btn_Message_call.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btn_Message_call.TabIndex = 79
        Me.btn_Message_call.Text = "메세지 등록 및 조회"
        '
        'txtMessage
        '
        '
        '
        '
        Me.txtMessage.Border.Class = "TextBoxBorder"
        Me.txtMessage.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMessage.Location = New System.Drawing.Point(218, 123)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.PreventEnterBeep = True
        Me.txtMessage.Size = New System.Drawing.Size(147, 229)
        Me.txtMessage.TabIndex = 78
        '
        'LabelX24
        '
        '
        '
        '
        Me.LabelX24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX24.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.LabelX24.Location = New System.Drawing.Point(8, 58)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(359, 18)
        Me.LabelX24.TabIndex = 77
        Me.LabelX24.Text = "1건당 한글은 40자, 영문은 80자 입니다."
        Me.LabelX24.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX23
        '
        '
        '
        '
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.LabelX23.Location = New System.Drawing.Point(22, 521)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(73, 18)
        Me.LabelX23.TabIndex = 76
        Me.LabelX23.Text = "전송인원"
        Me.LabelX23.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtMyungSu
        '
        Me.txtMyungSu.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtMyungSu.Border.Class = "TextBoxBorder"
        Me.txtMyungSu.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMyungSu.DisabledBackColor = System.Drawing.Color.White
        Me.txtMyungSu.Enabled = False
        Me.txtMyungSu.ForeColor = System.Drawing.Color.Black
        Me.txtMyungSu.Location = New System.Drawing.Point(135, 518)
        Me.txtMyungSu.Name = "txtMyungSu"
        Me.txtMyungSu.PreventEnterBeep = True
        Me.txtMyungSu.Size = New System.Drawing.Size(35, 21)
        Me.txtMyungSu.TabIndex = 32
        Me.txtMyungSu.Text = "0"
        Me.txtMyungSu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX22
        '
        '
        '
        '
        Me.LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX22.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.LabelX22.Location = New System.Drawing.Point(22, 492)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(73, 18)
        Me.LabelX22.TabIndex = 74
        Me.LabelX22.Text = "전송건수"
        Me.LabelX22.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtSendCount1
        '
        Me.txtSendCount1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSendCount1.Border.Class = "TextBoxBorder"
        Me.txtSendCount1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSendCount1.DisabledBackColor = System.Drawing.Color.White
        Me.txtSendCount1.Enabled = False
        Me.txtSendCount1.ForeColor = System.Drawing.Color.Black
        Me.txtSendCount1.Location = New System.Drawing.Point(135, 489)
        Me.txtSendCount1.Name = "txtSendCount1"
        Me.txtSendCount1.PreventEnterBeep = True
        Me.txtSendCount1.Size = New System.Drawing.Size(34, 21)
        Me.txtSendCount1.TabIndex = 33
        Me.txtSendCount1.Text = "0"
        Me.txtSendCount1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'spr_Message
        '
        Me.spr_Message.AccessibleDescription = ""
        Me.spr_Message.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spr_Message.Location = New System.Drawing.Point(4, 171)
        Me.spr_Message.Name = "spr_Message"
        Me.spr_Message.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Message_Sheet1})
        Me.spr_Message.Size = New System.Drawing.Size(201, 211)
        Me.spr_Message.TabIndex = 56
        '
        'spr_Message_Sheet1
        '
        Me.spr_Message_Sheet1.Reset()
        Me.spr_Message_Sheet1.SheetName = "Sheet1"
        Me.spr_Message_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_Message_Sheet1.ColumnCount = 10
        Me.spr_Message_Sheet1.RowCount = 57
        Me.spr_Message_Sheet1.Cells.Get(0, 0).Value = "☆"
        Me.spr_Message_Sheet1.Cells.Get(0, 1).Value = "★"
        Me.spr_Message_Sheet1.Cells.Get(0, 2).Value = "○"
        Me.spr_Message_Sheet1.Cells.Get(0, 3).Value = "●"
        Me.spr_Message_Sheet1.Cells.Get(0, 4).Value = "◎"
        Me.spr_Message_Sheet1.Cells.Get(0, 5).Value = "◇"
        Me.spr_Message_Sheet1.Cells.Get(0, 6).Value = "◆"
        Me.spr_Message_Sheet1.Cells.Get(0, 7).Value = "□"
        Me.spr_Message_Sheet1.Cells.Get(0, 8).Value = "■"
        Me.spr_Message_Sheet1.Cells.Get(0, 9).Value = "△"
        Me.spr_Message_Sheet1.Cells.Get(1, 0).Value = "▲"
        Me.spr_Message_Sheet1.Cells.Get(1, 1).Value = "▽"
        Me.spr_Message_Sheet1.Cells.Get(1, 2).Value = "▼"
        Me.spr_Message_Sheet1.Cells.Get(1, 3).Value = "→"
        Me.spr_Message_Sheet1.Cells.Get(1, 4).Value = "←"
        Me.spr_Message_Sheet1.Cells.Get(1, 5).Value = "↑"
        Me.spr_Message_Sheet1.Cells.Get(1, 6).Value = "↓"
        Me.spr_Message_Sheet1.Cells.Get(1, 7).Value = "↔"
        Me.spr_Message_Sheet1.Cells.Get(1, 8).Value = "〓"
        Me.spr_Message_Sheet1.Cells.Get(1, 9).Value = "≪"
        Me.spr_Message_Sheet1.Cells.Get(2, 0).Value = "≫"
        Me.spr_Message_Sheet1.Cells.Get(2, 1).Value = "√"
        Me.spr_Message_Sheet1.Cells.Get(2, 2).Value = "∽"
        Me.spr_Message_Sheet1.Cells.Get(2, 3).Value = "∝"
        Me.spr_Message_Sheet1.Cells.Get(2, 4).Value = "∵"
        Me.spr_Message_Sheet1.Cells.Get(2, 5).Value = "∫"
        Me.spr_Message_Sheet1.Cells.Get(2, 6).Value = "∬"
        Me.spr_Message_Sheet1.Cells.Get(2, 7).Value = "∈"
        Me.spr_Message_Sheet1.Cells.Get(2, 8).Value = "∋"
        Me.spr_Message_Sheet1.Cells.Get(2, 9).Value = "⊆"
        Me.spr_Message_Sheet1.Cells.Get(3, 0).Value = "⊇"
        Me.spr_Message_Sheet1.Cells.Get(3, 1).Value = "⊂"
        Me.spr_Message_Sheet1.Cells.Get(3, 2).Value = "⊃"
        Me.spr_Message_Sheet1.Cells.Get(3, 3).Value = "∪"
        Me.spr_Message_Sheet1.Cells.Get(3, 4).Value = "∩"
        Me.spr_Message_Sheet1.Cells.Get(3, 5).Value = "∧"
        Me.spr_Message_Sheet1.Cells.Get(3, 6).Value = "∨"
        Me.spr_Message_Sheet1.Cells.Get(3, 7).Value = "￢"
        Me.spr_Message_Sheet1.Cells.Get(3, 8).Value = "⇒"
        Me.spr_Message_Sheet1.Cells.Get(3, 9).Value = "⇔"
        Me.spr_Message_Sheet1.Cells.Get(4, 0).Value = "∀"
        Me.spr_Message_Sheet1.Cells.Get(4, 1).Value = "∃"
        Me.spr_Message_Sheet1.Cells.Get(4, 2).Value = "´"
        Me.spr_Message_Sheet1.Cells.Get(4, 3).Value = "～"
        Me.spr_Message_Sheet1.Cells.Get(4, 4).Value = "ˇ"
        Me.spr_Message_Sheet1.Cells.Get(4, 5).Value = "˘"
        Me.spr_Message_Sheet1.Cells.Get(4, 6).Value = "˝"
        Me.spr_Message_Sheet1.Cells.Get(4, 7).Value = "˚"
        Me.spr_Message_Sheet1.Cells.Get(4, 8).Value = "˙"
        Me.spr_Message_Sheet1.Cells.Get(4, 9).Value = "¸"
        Me.spr_Message_Sheet1.Cells.Get(5, 0).Value = "˛"
        Me.spr_Message_Sheet1.Cells.Get(5, 1).Value = "¡"
        Me.spr_Message_Sheet1.Cells.Get(5, 2).Value = "¿"
        Me.spr_Message_Sheet1.Cells.Get(5, 3).Value = "ː"
        Me.spr_Message_Sheet1.Cells.Get(5, 4).Value = "∮"
        Me.spr_Message_Sheet1.Cells.Get(5, 5).Value = "∑"
        Me.spr_Message_Sheet1.Cells.Get(5, 6).Value = "∏"
        Me.spr_Message_Sheet1.Cells.Get(5, 7).Value = "¤"
        Me.spr_Message_Sheet1.Cells.Get(5, 8).Value = "℉"
        Me.spr_Message_Sheet1.Cells.Get(5, 9).Value = "‰"
        Me.spr_Message_Sheet1.Cells.Get(6, 0).Value = "◁"
        Me.spr_Message_Sheet1.Cells.Get(6, 1).Value = "◀"
        Me.spr_Message_Sheet1.Cells.Get(6, 2).Value = "▷"
        Me.spr_Message_Sheet1.Cells.Get(6, 3).Value = "▶"
        Me.spr_Message_Sheet1.Cells.Get(6, 4).Value = "♤"
        Me.spr_Message_Sheet1.Cells.Get(6, 5).Value = "♠"
        Me.spr_Message_Sheet1.Cells.Get(6, 6).Value = "♡"
        Me.spr_Message_Sheet1.Cells.Get(6, 7).Value = "♥"
        Me.spr_Message_Sheet1.Cells.Get(6, 8).Value = "♧"
        Me.spr_Message_Sheet1.Cells.Get(6, 9).Value = "♣"
        Me.spr_Message_Sheet1.Cells.Get(7, 0).Value = "⊙"
        Me.spr_Message_Sheet1.Cells.Get(7, 1).Value = "◈"
        Me.spr_Message_Sheet1.Cells.Get(7, 2).Value = "▣"
        Me.spr_Message_Sheet1.Cells.Get(7, 3).Value = "◐"
        Me.spr_Message_Sheet1.Cells.Get(7, 4).Value = "◑"
        Me.spr_Message_Sheet1.Cells.Get(7, 5).Value = "▒"
        Me.spr_Message_Sheet1.Cells.Get(7, 6).Value = "▤"
        Me.spr_Message_Sheet1.Cells.Get(7, 7).Value = "▥"
        Me.spr_Message_Sheet1.Cells.Get(7, 8).Value = "▨"
        Me.spr_Message_Sheet1.Cells.Get(7, 9).Value = "▧"
        Me.spr_Message_Sheet1.Cells.Get(8, 0).Value = "▦"
        Me.spr_Message_Sheet1.Cells.Get(8, 1).Value = "▩"
        Me.spr_Message_Sheet1.Cells.Get(8, 2).Value = "♨"
        Me.spr_Message_Sheet1.Cells.Get(8, 3).Value = "☏"
        Me.spr_Message_Sheet1.Cells.Get(8, 4).Value = "☎"
        Me.spr_Message_Sheet1.Cells.Get(8, 5).Value = "☜"
        Me.spr_Message_Sheet1.Cells.Get(8, 6).Value = "☞"
        Me.spr_Message_Sheet1.Cells.Get(8, 7).Value = "¶"
        Me.spr_Message_Sheet1.Cells.Get(8, 8).Value = "†"
        Me.spr_Message_Sheet1.Cells.Get(8, 9).Value = "‡"
        Me.spr_Message_Sheet1.Cells.Get(9, 0).Value = "↕"
        Me.spr_Message_Sheet1.Cells.Get(9, 1).Value = "↗"
        Me.spr_Message_Sheet1.Cells.Get(9, 2).Value = "↙"
        Me.spr_Message_Sheet1.Cells.Get(9, 3).Value = "↖"
        Me.spr_Message_Sheet1.Cells.Get(9, 4).Value = "↘"
        Me.spr_Message_Sheet1.Cells.Get(9, 5).Value = "♭"
        Me.spr_Message_Sheet1.Cells.Get(9, 6).Value = "♩"
        Me.spr_Message_Sheet1.Cells.Get(9, 7).Value = "♪"
        Me.spr_Message_Sheet1.Cells.Get(9, 8).Value = "♬"
        Me.spr_Message_Sheet1.Cells.Get(9, 9).Value = "㉿"
        Me.spr_Message_Sheet1.Cells.Get(10, 0).Value = "㈜"
        Me.spr_Message_Sheet1.Cells.Get(10, 1).Value = "№"
        Me.spr_Message_Sheet1.Cells.Get(10, 2).Value = "㏇"
        Me.spr_Message_Sheet1.Cells.Get(10, 3).Value = "™"
        Me.spr_Message_Sheet1.Cells.Get(10, 4).Value = "㏂"
        Me.spr_Message_Sheet1.Cells.Get(10, 5).Value = "㏘"
        Me.spr_Message_Sheet1.Cells.Get(10, 6).Value = "℡"
        Me.spr_Message_Sheet1.Cells.Get(10, 7).Value = "！"
        Me.spr_Message_Sheet1.Cells.Get(10, 8).Value = """"
        Me.spr_Message_Sheet1.Cells.Get(10, 9).Value = "＃"
        Me.spr_Message_Sheet1.Cells.Get(11, 0).Value = "＄"
        Me.spr_Message_Sheet1.Cells.Get(11, 1).Value = "％"
        Me.spr_Message_Sheet1.Cells.Get(11, 2).Value = "＆"
        Me.spr_Message_Sheet1.Cells.Get(11, 3).Value = "＇"
        Me.spr_Message_Sheet1.Cells.Get(11, 4).Value = "（"
        Me.spr_Message_Sheet1.Cells.Get(11, 5).Value = "）"
        Me.spr_Message_Sheet1.Cells.Get(11, 6).Value = "＊"
        Me.spr_Message_Sheet1.Cells.Get(11, 7).Value = "＋"
        Me.spr_Message_Sheet1.Cells.Get(11, 8).Value = "，"
        Me.spr_Message_Sheet1.Cells.Get(11, 9).Value = "－"
        Me.spr_Message_Sheet1.Cells.Get(12, 0).Value = "．"
        Me.spr_Message_Sheet1.Cells.Get(12, 1).Value = "／"
        Me.spr_Message_Sheet1.Cells.Get(12, 2).Value = "："
        Me.spr_Message_Sheet1.Cells.Get(12, 3).Value = "；"
        Me.spr_Message_Sheet1.Cells.Get(12, 4).Value = "＜"
        Me.spr_Message_Sheet1.Cells.Get(12, 5).Value = "＝"
        Me.spr_Message_Sheet1.Cells.Get(12, 6).Value = "＞"
        Me.spr_Message_Sheet1.Cells.Get(12, 7).Value = "？"
        Me.spr_Message_Sheet1.Cells.Get(12, 8).Value = "＠"
        Me.spr_Message_Sheet1.Cells.Get(12, 9).Value = "［"
        Me.spr_Message_Sheet1.Cells.Get(13, 0).Value = "￦"
        Me.spr_Message_Sheet1.Cells.Get(13, 1).Value = "］"
        Me.spr_Message_Sheet1.Cells.Get(13, 2).Value = "＾"
        Me.spr_Message_Sheet1.Cells.Get(13, 3).Value = "＿"
        Me.spr_Message_Sheet1.Cells.Get(13, 4).Value = "｀"
        Me.spr_Message_Sheet1.Cells.Get(13, 5).Value = "｛"
        Me.spr_Message_Sheet1.Cells.Get(13, 6).Value = "｜"
        Me.spr_Message_Sheet1.Cells.Get(13, 7).Value = "｝"
        Me.spr_Message_Sheet1.Cells.Get(13, 8).Value = "。"
        Me.spr_Message_Sheet1.Cells.Get(13, 9).Value = "·"
        Me.spr_Message_Sheet1.Cells.Get(14, 0).Value = "‥"
        Me.spr_Message_Sheet1.Cells.Get(14, 1).Value = "…"
        Me.spr_Message_Sheet1.Cells.Get(14, 2).Value = "¨"
        Me.spr_Message_Sheet1.Cells.Get(14, 3).Value = "〃"
        Me.spr_Message_Sheet1.Cells.Get(14, 4).Value = CStr(ChrW(&HAD))
        Me.spr_Message_Sheet1.Cells.Get(14, 5).Value = "―"
        Me.spr_Message_Sheet1.Cells.Get(14, 6).Value = "∥"
        Me.spr_Message_Sheet1.Cells.Get(14, 7).Value = "＼"
        Me.spr_Message_Sheet1.Cells.Get(14, 8).Value = "∼"
        Me.spr_Message_Sheet1.Cells.Get(14, 9).Value = "‘"
        Me.spr_Message_Sheet1.Cells.Get(15, 0).Value = "’"
        Me.spr_Message_Sheet1.Cells.Get(15, 1).Value = """"
        Me.spr_Message_Sheet1.Cells.Get(15, 2).Value = """"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
End Class
