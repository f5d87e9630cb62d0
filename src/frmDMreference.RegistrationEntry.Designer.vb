Partial Class frmDMreference
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDMreference))
        Me.TxtHJuso.Multiline = True
        Me.TxtHJuso.Name = "TxtHJuso"
        Me.TxtHJuso.PreventEnterBeep = True
        Me.TxtHJuso.Size = New System.Drawing.Size(263, 18)
        Me.TxtHJuso.TabIndex = 1
        '
        'LabelX19
        '
        Me.LabelX19.AutoSize = True
        Me.LabelX19.BackColor = System.Drawing.Color.Transparent
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.Location = New System.Drawing.Point(11, 59)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(56, 18)
        Me.LabelX19.TabIndex = 107
        Me.LabelX19.Text = "우편번호"
        '
        'PanelEx14
        '
        Me.PanelEx14.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx14.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx14.Controls.Add(Me.CmbEtcHoching)
        Me.PanelEx14.Controls.Add(Me.TxtEmail)
        Me.PanelEx14.Controls.Add(Me.LabelX23)
        Me.PanelEx14.Controls.Add(Me.CmbWhere)
        Me.PanelEx14.Controls.Add(Me.LabelX24)
        Me.PanelEx14.Controls.Add(Me.LabelX14)
        Me.PanelEx14.Controls.Add(Me.TxtChamgo)
        Me.PanelEx14.Controls.Add(Me.LabelX21)
        Me.PanelEx14.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx14.Location = New System.Drawing.Point(3, 507)
        Me.PanelEx14.Name = "PanelEx14"
        Me.PanelEx14.Size = New System.Drawing.Size(368, 127)
        Me.PanelEx14.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx14.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx14.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx14.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx14.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx14.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx14.Style.GradientAngle = 90
        Me.PanelEx14.TabIndex = 1
        '
        'CmbEtcHoching
        '
        Me.CmbEtcHoching.DisplayMember = "Text"
        Me.CmbEtcHoching.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbEtcHoching.ForeColor = System.Drawing.Color.Black
        Me.CmbEtcHoching.FormattingEnabled = True
        Me.CmbEtcHoching.ItemHeight = 15
        Me.CmbEtcHoching.Location = New System.Drawing.Point(94, 38)
        Me.CmbEtcHoching.Name = "CmbEtcHoching"
        Me.CmbEtcHoching.Size = New System.Drawing.Size(118, 21)
        Me.CmbEtcHoching.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CmbEtcHoching.TabIndex = 0
        '
        'TxtEmail
        '
        Me.TxtEmail.BackColor = System.Drawing.Color.White
        Me.TxtEmail.Border.Class = "TextBoxBorder"
        Me.TxtEmail.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtEmail.DisabledBackColor = System.Drawing.Color.White
        Me.TxtEmail.ForeColor = System.Drawing.Color.Black
        Me.TxtEmail.Location = New System.Drawing.Point(94, 16)
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.PreventEnterBeep = True
        Me.TxtEmail.Size = New System.Drawing.Size(205, 21)
        Me.TxtEmail.TabIndex = 1
        '
        'LabelX23
        '
        Me.LabelX23.AutoSize = True
        Me.LabelX23.BackColor = System.Drawing.Color.Transparent
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.Location = New System.Drawing.Point(17, 20)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(45, 16)
        Me.LabelX23.TabIndex = 107
        Me.LabelX23.Text = "E-mail"
        '
        'CmbWhere
        '
        Me.CmbWhere.DisplayMember = "Text"
        Me.CmbWhere.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbWhere.ForeColor = System.Drawing.Color.Black
        Me.CmbWhere.FormattingEnabled = True
        Me.CmbWhere.ItemHeight = 15
        Me.CmbWhere.Location = New System.Drawing.Point(94, 60)
        Me.CmbWhere.Name = "CmbWhere"
        Me.CmbWhere.Size = New System.Drawing.Size(118, 21)
        Me.CmbWhere.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CmbWhere.TabIndex = 0
        '
        'LabelX24
        '
        Me.LabelX24.AutoSize = True
        Me.LabelX24.BackColor = System.Drawing.Color.Transparent
        Me.LabelX24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX24.Location = New System.Drawing.Point(17, 84)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(56, 18)
        Me.LabelX24.TabIndex = 106
        Me.LabelX24.Text = "참고사항"
        '
        'LabelX14
        '
        Me.LabelX14.AutoSize = True
        Me.LabelX14.BackColor = System.Drawing.Color.Transparent
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Location = New System.Drawing.Point(17, 63)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(44, 18)
        Me.LabelX14.TabIndex = 106
        Me.LabelX14.Text = "발송지"
        '
        'TxtChamgo
        '
        Me.TxtChamgo.BackColor = System.Drawing.Color.White
        Me.TxtChamgo.Border.Class = "TextBoxBorder"
        Me.TxtChamgo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtChamgo.DisabledBackColor = System.Drawing.Color.White
        Me.TxtChamgo.ForeColor = System.Drawing.Color.Black
        Me.TxtChamgo.Location = New System.Drawing.Point(94, 82)
        Me.TxtChamgo.Multiline = True
        Me.TxtChamgo.Name = "TxtChamgo"
        Me.TxtChamgo.PreventEnterBeep = True
        Me.TxtChamgo.Size = New System.Drawing.Size(263, 38)
        Me.TxtChamgo.TabIndex = 1
        '
        'LabelX21
        '
        Me.LabelX21.AutoSize = True
        Me.LabelX21.BackColor = System.Drawing.Color.Transparent
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX21.Location = New System.Drawing.Point(17, 41)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(56, 18)
        Me.LabelX21.TabIndex = 107
        Me.LabelX21.Text = "발송호칭"
        '
        'LabelX39
        '
        Me.LabelX39.BackgroundStyle.BackColorSchemePart = CType(41, DevComponents.DotNetBar.eColorSchemePart)
        Me.LabelX39.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX39.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX39.BackgroundStyle.BorderColorSchemePart = CType(2, DevComponents.DotNetBar.eColorSchemePart)
        Me.LabelX39.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX39.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX39.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX39.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX39.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX39.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX39.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX39.Location = New System.Drawing.Point(4, 11)
        Me.LabelX39.Name = "LabelX39"
        Me.LabelX39.Size = New System.Drawing.Size(75, 23)
        Me.LabelX39.TabIndex = 10
        Me.LabelX39.Text = "DM정보"
        Me.LabelX39.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PanelEx16
        '
        Me.PanelEx16.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx16.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx16.Controls.Add(Me.btn_DMSearch)
        Me.PanelEx16.Controls.Add(Me.ButtonX1)
        Me.PanelEx16.Controls.Add(Me.TxtName)
        Me.PanelEx16.Controls.Add(Me.LabelX9)
        Me.PanelEx16.Controls.Add(Me.CmbYear)
        Me.PanelEx16.Controls.Add(Me.LabelX10)
        Me.PanelEx16.Controls.Add(Me.cmbMonth)
        Me.PanelEx16.Controls.Add(Me.cmbDay)
        Me.PanelEx16.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx16.Location = New System.Drawing.Point(3, 106)
        Me.PanelEx16.Name = "PanelEx16"
        Me.PanelEx16.Size = New System.Drawing.Size(368, 57)
        Me.PanelEx16.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx16.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx16.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx16.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx16.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx16.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx16.Style.GradientAngle = 90
        Me.PanelEx16.TabIndex = 116
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.BackColor = System.Drawing.Color.Bisque
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(261, 10)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(78, 21)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ButtonX1.TabIndex = 109
        Me.ButtonX1.Text = "정보초기화"
        Me.ButtonX1.TextColor = System.Drawing.Color.Black
        '
        'TxtName
        '
        Me.TxtName.BackColor = System.Drawing.Color.White
        Me.TxtName.Border.Class = "TextBoxBorder"
        Me.TxtName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtName.DisabledBackColor = System.Drawing.Color.White
        Me.TxtName.ForeColor = System.Drawing.Color.Black
        Me.TxtName.Location = New System.Drawing.Point(92, 8)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.PreventEnterBeep = True
        Me.TxtName.Size = New System.Drawing.Size(154, 21)
        Me.TxtName.TabIndex = 1
        '
        'LabelX9
        '
        Me.LabelX9.AutoSize = True
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Location = New System.Drawing.Point(10, 13)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(31, 18)
        Me.LabelX9.TabIndex = 107
        Me.LabelX9.Text = "성명"
        '
        'CmbYear
        '
        Me.CmbYear.DisplayMember = "Text"
        Me.CmbYear.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbYear.ForeColor = System.Drawing.Color.Black
        Me.CmbYear.FormattingEnabled = True
        Me.CmbYear.ItemHeight = 15
        Me.CmbYear.Location = New System.Drawing.Point(92, 30)
        Me.CmbYear.Name = "CmbYear"
        Me.CmbYear.Size = New System.Drawing.Size(60, 21)
        Me.CmbYear.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CmbYear.TabIndex = 103
        '
        'LabelX10
        '
        Me.LabelX10.AutoSize = True
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Location = New System.Drawing.Point(10, 33)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(56, 18)
        Me.LabelX10.TabIndex = 107
        Me.LabelX10.Text = "생년월일"
        '
        'cmbMonth
        '
        Me.cmbMonth.DisplayMember = "Text"
        Me.cmbMonth.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbMonth.Enabled = False
        Me.cmbMonth.ForeColor = System.Drawing.Color.Black
        Me.cmbMonth.FormattingEnabled = True
        Me.cmbMonth.ItemHeight = 15
        Me.cmbMonth.Location = New System.Drawing.Point(154, 30)
        Me.cmbMonth.Name = "cmbMonth"
        Me.cmbMonth.Size = New System.Drawing.Size(45, 21)
        Me.cmbMonth.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbMonth.TabIndex = 102
        '
        'cmbDay
        '
        Me.cmbDay.DisplayMember = "Text"
        Me.cmbDay.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDay.Enabled = False
        Me.cmbDay.ForeColor = System.Drawing.Color.Black
        Me.cmbDay.FormattingEnabled = True
        Me.cmbDay.ItemHeight = 15
        Me.cmbDay.Location = New System.Drawing.Point(201, 30)
        Me.cmbDay.Name = "cmbDay"
        Me.cmbDay.Size = New System.Drawing.Size(45, 21)
        Me.cmbDay.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmbDay.TabIndex = 101
        '
        'PanelEx15
        '
        Me.PanelEx15.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx15.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx15.Controls.Add(Me.btnDel)
        Me.PanelEx15.Controls.Add(Me.LabelX13)
        Me.PanelEx15.Controls.Add(Me.CmbDm)
        Me.PanelEx15.Controls.Add(Me.CmdChart)
        Me.PanelEx15.Controls.Add(Me.TxtCode)
        Me.PanelEx15.Controls.Add(Me.LabelX8)
        Me.PanelEx15.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx15.Location = New System.Drawing.Point(4, 26)
        Me.PanelEx15.Name = "PanelEx15"
        Me.PanelEx15.Size = New System.Drawing.Size(366, 59)
        Me.PanelEx15.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx15.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx15.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx15.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx15.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx15.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx15.Style.GradientAngle = 90
        Me.PanelEx15.TabIndex = 9
        '
        'btnDel
        '
        Me.btnDel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDel.BackColor = System.Drawing.Color.PaleVioletRed
        Me.btnDel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnDel.Location = New System.Drawing.Point(245, 32)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(93, 21)
        Me.btnDel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btnDel.TabIndex = 110
        Me.btnDel.Text = "초기화"
        Me.btnDel.TextColor = System.Drawing.Color.White
        '
        'LabelX13
        '
        Me.LabelX13.AutoSize = True
        Me.LabelX13.BackColor = System.Drawing.Color.Transparent
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Location = New System.Drawing.Point(8, 13)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(83, 18)
        Me.LabelX13.TabIndex = 107
        Me.LabelX13.Text = "DM 대상 선택"
        '
        'CmbDm
        '
        Me.CmbDm.DisplayMember = "Text"
        Me.CmbDm.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbDm.ForeColor = System.Drawing.Color.Black
        Me.CmbDm.FormattingEnabled = True
        Me.CmbDm.ItemHeight = 15
        Me.CmbDm.Location = New System.Drawing.Point(93, 9)
        Me.CmbDm.Name = "CmbDm"
        Me.CmbDm.Size = New System.Drawing.Size(121, 21)
        Me.CmbDm.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CmbDm.TabIndex = 0
        '
        'CmdChart
        '
        Me.CmdChart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdChart.BackColor = System.Drawing.Color.SteelBlue
        Me.CmdChart.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdChart.Location = New System.Drawing.Point(245, 10)
        Me.CmdChart.Name = "CmdChart"
        Me.CmdChart.Size = New System.Drawing.Size(93, 21)
        Me.CmdChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CmdChart.TabIndex = 108
        Me.CmdChart.Text = "차트조회(&Q)"
        Me.CmdChart.TextColor = System.Drawing.Color.White
        '
        'TxtCode
        '
        Me.TxtCode.BackColor = System.Drawing.Color.White
        Me.TxtCode.Border.Class = "TextBoxBorder"
        Me.TxtCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtCode.ButtonCustom.Text = "DM조회(&V)"
        Me.TxtCode.ButtonCustom2.Text = "차트조회(&Q)"
        Me.TxtCode.DisabledBackColor = System.Drawing.Color.White
        Me.TxtCode.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.TxtCode.ForeColor = System.Drawing.Color.Black
        Me.TxtCode.Location = New System.Drawing.Point(93, 32)
        Me.TxtCode.Name = "TxtCode"
        Me.TxtCode.PreventEnterBeep = True
        Me.TxtCode.Size = New System.Drawing.Size(121, 22)
        Me.TxtCode.TabIndex = 1
        '
        'btn_DMSearch
        '
        Me.btn_DMSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_DMSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_DMSearch.Location = New System.Drawing.Point(261, 31)
        Me.btn_DMSearch.Name = "btn_DMSearch"
        Me.btn_DMSearch.Size = New System.Drawing.Size(75, 21)
        Me.btn_DMSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btn_DMSearch.TabIndex = 108
        Me.btn_DMSearch.Text = "DM조회(&V)"
        Me.btn_DMSearch.Visible = True
        '
        'LabelX8
        '
        Me.LabelX8.AutoSize = True
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(8, 35)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(56, 18)
        Me.LabelX8.TabIndex = 107
        Me.LabelX8.Text = "관리번호"
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "사용자등록"
        '
        'rb_Cover
        '
        Me.rb_Cover.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_Cover.Name = "rb_Cover"
        Me.rb_Cover.Text = "덮어씌움"
        Me.rb_Cover.Visible = False
        '
        'rb_Repeat
        '
        Me.rb_Repeat.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_Repeat.Checked = True
        Me.rb_Repeat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rb_Repeat.Name = "rb_Repeat"
        Me.rb_Repeat.Text = "중복체크"
        Me.rb_Repeat.Visible = False
        '
        'btnLineAdd
        '
        Me.btnLineAdd.BeginGroup = True
        Me.btnLineAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnLineAdd.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btnLineAdd.Name = "btnLineAdd"
        Me.btnLineAdd.Text = "라인추가"
        Me.btnLineAdd.Visible = False
        '
        'btnLindDelete
        '
        Me.btnLindDelete.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btnLindDelete.Name = "btnLindDelete"
        Me.btnLindDelete.Text = "라인삭제"
        Me.btnLindDelete.Visible = False
        '
        'frmDMreference
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1109, 615)
        Me.Controls.Add(Me.stabMain)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDMreference"
        Me.Text = "Form1"
        CType(Me.stabMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stabMain.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        CType(Me.sprDm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprDm_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        Me.PanelEx8.ResumeLayout(False)
        Me.PanelEx7.ResumeLayout(False)
        Me.PanelEx7.PerformLayout()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        CType(Me.tabDM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDM.ResumeLayout(False)
        Me.SuperTabControlPanel8.ResumeLayout(False)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        CType(Me.stabCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stabCode.ResumeLayout(False)
        Me.SuperTabControlPanel6.ResumeLayout(False)
        CType(Me.SprCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprCode_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel5.ResumeLayout(False)
        CType(Me.SprSk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprSk_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_eJinYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_sJinYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWeib.ResumeLayout(False)
        Me.pnlWeib.PerformLayout()
        Me.SuperTabControlPanel7.ResumeLayout(False)
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx13.ResumeLayout(False)
        Me.PanelEx13.PerformLayout()
        CType(Me.dt_steYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_eteYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx12.ResumeLayout(False)
        Me.PanelEx12.PerformLayout()
        Me.PanelEx10.ResumeLayout(False)
        Me.PanelEx10.PerformLayout()
        CType(Me.dt_sLYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_eLYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx11.ResumeLayout(False)
        Me.PanelEx11.PerformLayout()
        CType(Me.dt_sBirthday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_eBirthday, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx9.ResumeLayout(False)
        Me.PanelEx9.PerformLayout()
        CType(Me.dt_ymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel2.ResumeLayout(False)
        CType(Me.spr_dmRegistration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_dmRegistration_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx18.ResumeLayout(False)
        Me.PanelEx18.PerformLayout()
        Me.PanelEx17.ResumeLayout(False)
        Me.PanelEx17.PerformLayout()
        Me.PanelEx14.ResumeLayout(False)
        Me.PanelEx14.PerformLayout()
        Me.PanelEx16.ResumeLayout(False)
        Me.PanelEx16.PerformLayout()
        Me.PanelEx15.ResumeLayout(False)
        Me.PanelEx15.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
