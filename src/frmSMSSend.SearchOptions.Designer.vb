Partial Class frmSMSSend
    Inherits DevComponents.DotNetBar.OfficeForm

    '''''' <summary>
    '''''' 디자이너 지원에 필요한 메서드입니다. 
    '''''' 이 메서드의 내용을 코드 편집기로 수정하지 마십시오.
    '''''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()

        'dt_Receive_startday
        Me.dt_Receive_startday.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_Receive_startday.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square

        Me.dt_Receive_startday.MonthCalendar.TodayButtonVisible = True
        Me.dt_Receive_startday.Name = "dt_Receive_startday"
        Me.dt_Receive_startday.Size = New System.Drawing.Size(129, 21)
        Me.dt_Receive_startday.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dt_Receive_startday.TabIndex = 9
        Me.dt_Receive_startday.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Left
        'OptWE
        Me.OptWE.AutoSize = True
        Me.OptWE.Enabled = False
        Me.OptWE.Location = New System.Drawing.Point(178, 139)
        Me.OptWE.Name = "OptWE"
        Me.OptWE.Size = New System.Drawing.Size(47, 16)
        Me.OptWE.TabIndex = 8
        Me.OptWE.TabStop = True
        Me.OptWE.Text = "외래"
        Me.OptWE.UseVisualStyleBackColor = True
        'OptWeib
        Me.OptWeib.AutoSize = True
        Me.OptWeib.Checked = True
        Me.OptWeib.Enabled = False
        Me.OptWeib.Location = New System.Drawing.Point(72, 139)
        Me.OptWeib.Name = "OptWeib"
        Me.OptWeib.Size = New System.Drawing.Size(47, 16)
        Me.OptWeib.TabIndex = 6
        Me.OptWeib.TabStop = True
        Me.OptWeib.Text = "전체"
        Me.OptWeib.UseVisualStyleBackColor = True
        'LabelX9
        Me.LabelX9.AutoSize = True
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Location = New System.Drawing.Point(5, 166)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(44, 18)
        Me.LabelX9.TabIndex = 46
        Me.LabelX9.Text = "시작일"
        'LabelX8
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(5, 139)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(82, 18)
        Me.LabelX8.TabIndex = 91
        Me.LabelX8.Text = "외래/입원"
        'LabelX6
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(5, 50)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(82, 18)
        Me.LabelX6.TabIndex = 87
        Me.LabelX6.Text = "진찰실"
        'cmbJinchal
        Me.cmbJinchal.DisplayMember = "Text"
        Me.cmbJinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinchal.ForeColor = System.Drawing.Color.Black

        Me.cmbJinchal.FormattingEnabled = True
        Me.cmbJinchal.ItemHeight = 15
        Me.cmbJinchal.Location = New System.Drawing.Point(93, 47)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(127, 21)
        Me.cmbJinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbJinchal.TabIndex = 3
        'LabelX5
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(5, 22)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(82, 18)
        Me.LabelX5.TabIndex = 86
        Me.LabelX5.Text = "사업자"
        'CmbSaup
        Me.CmbSaup.DisplayMember = "Text"
        Me.CmbSaup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbSaup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSaup.ForeColor = System.Drawing.Color.Black
        Me.CmbSaup.FormattingEnabled = True
        Me.CmbSaup.ItemHeight = 16
        Me.CmbSaup.Location = New System.Drawing.Point(93, 19)
        Me.CmbSaup.Name = "CmbSaup"
        Me.CmbSaup.Size = New System.Drawing.Size(127, 22)
        Me.CmbSaup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmbSaup.TabIndex = 2
        'LabelX18
        Me.LabelX18.BackColor = System.Drawing.Color.White
        Me.LabelX18.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX18.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX18.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.LabelX18.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX18.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX18.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX18.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX18.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX18.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.Location = New System.Drawing.Point(7, 16)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(88, 23)
        Me.LabelX18.TabIndex = 95
        Me.LabelX18.Text = "입력리스트"
        Me.LabelX18.TextAlignment = System.Drawing.StringAlignment.Center
        'PanelEx10
        Me.PanelEx10.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx10.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx10.Controls.Add(Me.LabelX28)
        Me.PanelEx10.Controls.Add(Me.LabelX29)
        Me.PanelEx10.Controls.Add(Me.TxtName)
        Me.PanelEx10.Controls.Add(Me.txtHpPhone)
        Me.PanelEx10.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx10.Location = New System.Drawing.Point(7, 26)
        Me.PanelEx10.Name = "PanelEx10"
        Me.PanelEx10.Size = New System.Drawing.Size(228, 79)
        Me.PanelEx10.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx10.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx10.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx10.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx10.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx10.Style.GradientAngle = 90
        Me.PanelEx10.TabIndex = 95
        'LabelX28
        Me.LabelX28.BackColor = System.Drawing.Color.Transparent
        Me.LabelX28.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX28.ImagePosition = DevComponents.DotNetBar.eImagePosition.Far
        Me.LabelX28.Location = New System.Drawing.Point(5, 21)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(70, 18)
        Me.LabelX28.TabIndex = 92
        Me.LabelX28.Text = "수신자성명"
        'LabelX29
        Me.LabelX29.BackColor = System.Drawing.Color.Transparent
        Me.LabelX29.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX29.ImagePosition = DevComponents.DotNetBar.eImagePosition.Far
        Me.LabelX29.Location = New System.Drawing.Point(5, 48)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(83, 18)
        Me.LabelX29.TabIndex = 94
        Me.LabelX29.Text = "수신자연락처"
        'TxtName
        Me.TxtName.BackColor = System.Drawing.Color.White
        Me.TxtName.Border.Class = "TextBoxBorder"
        Me.TxtName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtName.DisabledBackColor = System.Drawing.Color.White
        Me.TxtName.ForeColor = System.Drawing.Color.Black

        Me.TxtName.Location = New System.Drawing.Point(94, 18)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.PreventEnterBeep = True
        Me.TxtName.Size = New System.Drawing.Size(125, 21)
        Me.TxtName.TabIndex = 0
        Me.TxtName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtHpPhone
        Me.txtHpPhone.BackColor = System.Drawing.Color.White
        Me.txtHpPhone.Border.Class = "TextBoxBorder"
        Me.txtHpPhone.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHpPhone.DisabledBackColor = System.Drawing.Color.White
        Me.txtHpPhone.ForeColor = System.Drawing.Color.Black
        Me.txtHpPhone.Location = New System.Drawing.Point(94, 45)
        Me.txtHpPhone.MaxLength = 11
        Me.txtHpPhone.Name = "txtHpPhone"
        Me.txtHpPhone.PreventEnterBeep = True
        Me.txtHpPhone.Size = New System.Drawing.Size(125, 21)
        Me.txtHpPhone.TabIndex = 1
        Me.txtHpPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'OFD_list
        Me.OFD_list.FileName = "OpenFileDialog1"
        'frmSMSSend
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1124, 651)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.PanelEx2)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Name = "frmSMSSend"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmSMSSend"
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.chkNotDuplicate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx7.ResumeLayout(False)
        Me.PanelEx7.PerformLayout()
        CType(Me.dtpReserveYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Message, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Message_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.stcSMSlist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stcSMSlist.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.SuperTabControlPanel1.PerformLayout()
        CType(Me.spr_Search, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.spr_Search_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.sprWaitList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.sprWaitList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        Me.PnJiyeok.ResumeLayout(False)
        Me.Pnsido.ResumeLayout(False)
        Me.PnPostb.ResumeLayout(False)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        Me.StackPanel1.PerformLayout()
        CType(Me.StackPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel2.ResumeLayout(False)
        Me.StackPanel2.PerformLayout()
        Me.PanelEx11.ResumeLayout(False)
        Me.PanelEx11.PerformLayout()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        Me.panelSpr.ResumeLayout(False)
        Me.panelSpr.PerformLayout()
        Me.PanelEx5.ResumeLayout(False)
        CType(Me.SprCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprCode_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx8.ResumeLayout(False)
        Me.PanelEx8.PerformLayout()
        Me.PanelEx9.ResumeLayout(False)
        CType(Me.dt_Receive_Endday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_Receive_startday, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx10.ResumeLayout(False)
        CType(Me.VirtualServerModeSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
