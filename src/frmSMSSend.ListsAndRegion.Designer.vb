Partial Class frmSMSSend
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.spr_Search.FocusRenderer = EnhancedFocusIndicatorRenderer1
        CType(Me.spr_Search.HorizontalScrollBar, FarPoint.Win.Spread.FpScrollBar).Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        CType(Me.spr_Search.HorizontalScrollBar, System.Windows.Forms.Control).Name = ""
        CType(Me.spr_Search.HorizontalScrollBar, FarPoint.Win.Spread.FpScrollBar).Renderer = EnhancedScrollBarRenderer1
        Me.spr_Search.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.spr_Search.Location = New System.Drawing.Point(0, 0)
        Me.spr_Search.Name = "spr_Search"
        Me.spr_Search.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Search_Sheet1})
        Me.spr_Search.Size = New System.Drawing.Size(501, 615)
        Me.spr_Search.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr_Search.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btn_All_sChoice, Me.btn_All_sCancel, Me.ToolStripMenuItem1, Me.btn_sChoice_apply})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(127, 76)
        '
        'btn_All_sChoice
        '
        Me.btn_All_sChoice.Name = "btn_All_sChoice"
        Me.btn_All_sChoice.Size = New System.Drawing.Size(126, 22)
        Me.btn_All_sChoice.Text = "전체 선택"
        '
        'btn_All_sCancel
        '
        Me.btn_All_sCancel.Name = "btn_All_sCancel"
        Me.btn_All_sCancel.Size = New System.Drawing.Size(126, 22)
        Me.btn_All_sCancel.Text = "전체 취소"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(123, 6)
        '
        'btn_sChoice_apply
        '
        Me.btn_sChoice_apply.Name = "btn_sChoice_apply"
        Me.btn_sChoice_apply.Size = New System.Drawing.Size(126, 22)
        Me.btn_sChoice_apply.Text = "선택 적용"
        '
        'spr_Search_Sheet1
        '
        Me.spr_Search_Sheet1.Reset()
        Me.spr_Search_Sheet1.SheetName = "Sheet1"
        Me.spr_Search_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_Search_Sheet1.ColumnCount = 8
        Me.spr_Search_Sheet1.RowCount = 0
        Me.spr_Search_Sheet1.ActiveColumnIndex = -1
        Me.spr_Search_Sheet1.ActiveRowIndex = -1
        Me.spr_Search_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.spr_Search_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Search_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Search_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Search_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Search_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_Search_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_Search_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Search_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Search_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Search_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Search_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Search_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Search_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_Search_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_Search_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Search_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 0).CellType = CheckBoxCellType2
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 0).Tag = "0"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " C"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "이름"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "연락처"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "성별"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "예약날짜"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "예약시간"
        Me.spr_Search_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Search_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Search_Sheet1.ColumnHeader.Rows.Get(0).Height = 19.0!
        Me.spr_Search_Sheet1.Columns.Get(0).CellType = CheckBoxCellType3
        Me.spr_Search_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Search_Sheet1.Columns.Get(0).Label = " C"
        Me.spr_Search_Sheet1.Columns.Get(0).Locked = False
        Me.spr_Search_Sheet1.Columns.Get(0).Tag = "0"
        Me.spr_Search_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Search_Sheet1.Columns.Get(0).Width = 19.0!
        Me.spr_Search_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Search_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.spr_Search_Sheet1.Columns.Get(1).Locked = True
        Me.spr_Search_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.spr_Search_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Search_Sheet1.Columns.Get(1).Width = 85.0!
        Me.spr_Search_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Search_Sheet1.Columns.Get(2).Label = "이름"
        Me.spr_Search_Sheet1.Columns.Get(2).Locked = True
        Me.spr_Search_Sheet1.Columns.Get(2).Tag = "이름"
        Me.spr_Search_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Search_Sheet1.Columns.Get(2).Width = 85.0!
        Me.spr_Search_Sheet1.Columns.Get(3).CellType = TextCellType1
        Me.spr_Search_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Search_Sheet1.Columns.Get(3).Label = "연락처"
        Me.spr_Search_Sheet1.Columns.Get(3).Locked = False
        Me.spr_Search_Sheet1.Columns.Get(3).Tag = "연락처"
        Me.spr_Search_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Search_Sheet1.Columns.Get(3).Width = 140.0!
        Me.spr_Search_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Search_Sheet1.Columns.Get(4).Label = "나이"
        Me.spr_Search_Sheet1.Columns.Get(4).Locked = True
        Me.spr_Search_Sheet1.Columns.Get(4).Tag = "나이"
        Me.spr_Search_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Search_Sheet1.Columns.Get(4).Width = 45.0!
        Me.spr_Search_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Search_Sheet1.Columns.Get(5).Label = "성별"
        Me.spr_Search_Sheet1.Columns.Get(5).Locked = True
        Me.spr_Search_Sheet1.Columns.Get(5).Tag = "성별"
        Me.spr_Search_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Search_Sheet1.Columns.Get(5).Width = 45.0!
        Me.spr_Search_Sheet1.Columns.Get(6).Label = "예약날짜"
        Me.spr_Search_Sheet1.Columns.Get(6).Tag = "예약날짜"
        Me.spr_Search_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Search_Sheet1.Columns.Get(6).Width = 66.0!
        Me.spr_Search_Sheet1.Columns.Get(7).Label = "예약시간"
        Me.spr_Search_Sheet1.Columns.Get(7).Tag = "예약시간"
        Me.spr_Search_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Search_Sheet1.Columns.Get(7).Width = 66.0!
        Me.spr_Search_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Search_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Search_Sheet1.DefaultStyle.Locked = False
        Me.spr_Search_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_Search_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Search_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Search_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Search_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr_Search_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_Search_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Search_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Search_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr_Search_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.spr_Search_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Search_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr_Search_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = Nothing
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = Nothing
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.spr_Search_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.spr_Search_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Search_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Search_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_Search_Sheet1.Protect = True
        Me.spr_Search_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_Search_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Search_Sheet1.RowHeader.Columns.Get(0).Width = 43.0!
        Me.spr_Search_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Search_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Search_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Search_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr_Search_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_Search_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Search_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Search_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Search_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Search_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Search_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Search_Sheet1.SheetCornerStyle.Locked = False
        Me.spr_Search_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_Search_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Search_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Search_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(40, 502)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton1.TabIndex = 110
        Me.RadioButton1.Text = "여자"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "회원리스트"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.PanelControl1)
        Me.SuperTabControlPanel2.Controls.Add(Me.PanelControl2)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 36)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(501, 615)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.sprWaitList)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(501, 592)
        Me.PanelControl1.TabIndex = 2
        '
        'sprWaitList
        '
        Me.sprWaitList.AccessibleDescription = "FpSpread3, Sheet1, Row 0, Column 0, "
        Me.sprWaitList.ContextMenuStrip = Me.ContextMenuStrip2
        Me.sprWaitList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprWaitList.FocusRenderer = EnhancedFocusIndicatorRenderer1
        CType(Me.sprWaitList.HorizontalScrollBar, FarPoint.Win.Spread.FpScrollBar).Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        CType(Me.sprWaitList.HorizontalScrollBar, System.Windows.Forms.Control).Name = ""
        CType(Me.sprWaitList.HorizontalScrollBar, FarPoint.Win.Spread.FpScrollBar).Renderer = EnhancedScrollBarRenderer2
        Me.sprWaitList.Location = New System.Drawing.Point(0, 0)
        Me.sprWaitList.Name = "sprWaitList"
        Me.sprWaitList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprWaitList_Sheet1})
        Me.sprWaitList.Size = New System.Drawing.Size(501, 592)
        Me.sprWaitList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprWaitList.TabIndex = 1
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btn_uChoice_delete})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(127, 26)
        '
        'btn_uChoice_delete
        '
        Me.btn_uChoice_delete.Name = "btn_uChoice_delete"
        Me.btn_uChoice_delete.Size = New System.Drawing.Size(126, 22)
        Me.btn_uChoice_delete.Text = "선택 삭제"
        '
        'sprWaitList_Sheet1
        '
        Me.sprWaitList_Sheet1.Reset()
        Me.sprWaitList_Sheet1.SheetName = "Sheet1"
        Me.sprWaitList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprWaitList_Sheet1.ColumnCount = 10
        Me.sprWaitList_Sheet1.RowCount = 0
        Me.sprWaitList_Sheet1.RowHeader.ColumnCount = 0
        Me.sprWaitList_Sheet1.ActiveColumnIndex = -1
        Me.sprWaitList_Sheet1.ActiveRowIndex = -1
        Me.sprWaitList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprWaitList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWaitList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWaitList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWaitList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWaitList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprWaitList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprWaitList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprWaitList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWaitList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWaitList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWaitList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWaitList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWaitList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprWaitList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprWaitList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprWaitList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWaitList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprWaitList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprWaitList_Sheet1.ColumnHeader.Cells.Get(0, 2).Tag = "name"
        Me.sprWaitList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "이름"
        Me.sprWaitList_Sheet1.ColumnHeader.Cells.Get(0, 3).Tag = "phone"
        Me.sprWaitList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "연락처"
        Me.sprWaitList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "전송여부"
        Me.sprWaitList_Sheet1.ColumnHeader.Cells.Get(0, 5).Tag = "ment01"
        Me.sprWaitList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "멘트1"
        Me.sprWaitList_Sheet1.ColumnHeader.Cells.Get(0, 6).Tag = "ment02"
        Me.sprWaitList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "멘트2"
        Me.sprWaitList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "예약날짜"
        Me.sprWaitList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "예약시간"
        Me.sprWaitList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "차트번호"
        Me.sprWaitList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWaitList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWaitList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWaitList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWaitList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprWaitList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprWaitList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprWaitList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWaitList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWaitList_Sheet1.Columns.Get(0).CellType = CheckBoxCellType4
        Me.sprWaitList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWaitList_Sheet1.Columns.Get(0).Label = "C"
        Me.sprWaitList_Sheet1.Columns.Get(0).Tag = "C"
        Me.sprWaitList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWaitList_Sheet1.Columns.Get(0).Visible = False
        Me.sprWaitList_Sheet1.Columns.Get(0).Width = 19.0!
        Me.sprWaitList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWaitList_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.sprWaitList_Sheet1.Columns.Get(1).Locked = True
        Me.sprWaitList_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.sprWaitList_Sheet1.Columns.Get(1).Visible = False
        Me.sprWaitList_Sheet1.Columns.Get(1).Width = 85.0!
        Me.sprWaitList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWaitList_Sheet1.Columns.Get(2).Label = "이름"
        Me.sprWaitList_Sheet1.Columns.Get(2).Locked = True
        Me.sprWaitList_Sheet1.Columns.Get(2).Tag = "name"
        Me.sprWaitList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWaitList_Sheet1.Columns.Get(2).Width = 62.0!
        Me.sprWaitList_Sheet1.Columns.Get(3).CellType = TextCellType2
        Me.sprWaitList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWaitList_Sheet1.Columns.Get(3).Label = "연락처"
        Me.sprWaitList_Sheet1.Columns.Get(3).Locked = False
        Me.sprWaitList_Sheet1.Columns.Get(3).Tag = "phone"
        Me.sprWaitList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWaitList_Sheet1.Columns.Get(3).Width = 104.0!
        Me.sprWaitList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWaitList_Sheet1.Columns.Get(4).Label = "전송여부"
        Me.sprWaitList_Sheet1.Columns.Get(4).Tag = "전송여부"
        Me.sprWaitList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWaitList_Sheet1.Columns.Get(4).Width = 57.0!
        Me.sprWaitList_Sheet1.Columns.Get(5).CellType = TextCellType3
        Me.sprWaitList_Sheet1.Columns.Get(5).Label = "멘트1"
        Me.sprWaitList_Sheet1.Columns.Get(5).Locked = False
        Me.sprWaitList_Sheet1.Columns.Get(5).Tag = "ment01"
        Me.sprWaitList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWaitList_Sheet1.Columns.Get(5).Width = 200.0!
        Me.sprWaitList_Sheet1.Columns.Get(6).CellType = TextCellType4
        Me.sprWaitList_Sheet1.Columns.Get(6).Label = "멘트2"
        Me.sprWaitList_Sheet1.Columns.Get(6).Locked = False
        Me.sprWaitList_Sheet1.Columns.Get(6).Tag = "ment02"
        Me.sprWaitList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWaitList_Sheet1.Columns.Get(6).Width = 200.0!
        Me.sprWaitList_Sheet1.Columns.Get(7).Label = "예약날짜"
        Me.sprWaitList_Sheet1.Columns.Get(7).Tag = "예약날짜"
        Me.sprWaitList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWaitList_Sheet1.Columns.Get(7).Width = 70.0!
        Me.sprWaitList_Sheet1.Columns.Get(8).Label = "예약시간"
        Me.sprWaitList_Sheet1.Columns.Get(8).Tag = "예약시간"
        Me.sprWaitList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWaitList_Sheet1.Columns.Get(8).Width = 70.0!
        Me.sprWaitList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprWaitList_Sheet1.Columns.Get(9).Label = "차트번호"
        Me.sprWaitList_Sheet1.Columns.Get(9).Tag = "차트번호"
        Me.sprWaitList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprWaitList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWaitList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWaitList_Sheet1.DefaultStyle.Locked = False
        Me.sprWaitList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprWaitList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWaitList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWaitList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWaitList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprWaitList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprWaitList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprWaitList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWaitList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWaitList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWaitList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWaitList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprWaitList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprWaitList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprWaitList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWaitList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprWaitList_Sheet1.Protect = True
        Me.sprWaitList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprWaitList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWaitList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWaitList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWaitList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWaitList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprWaitList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprWaitList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprWaitList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWaitList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWaitList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprWaitList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprWaitList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprWaitList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprWaitList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprWaitList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprWaitList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprWaitList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.lblGunsu)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 592)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(501, 23)
        Me.PanelControl2.TabIndex = 3
        '
        'lblGunsu
        '
        Me.lblGunsu.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGunsu.Appearance.Options.UseFont = True
        Me.lblGunsu.Location = New System.Drawing.Point(256, 4)
        Me.lblGunsu.Name = "lblGunsu"
        Me.lblGunsu.Size = New System.Drawing.Size(7, 15)
        Me.lblGunsu.TabIndex = 3
        Me.lblGunsu.Text = "0"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(169, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(79, 15)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "총 리스트 수 : "
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "전송리스트"
        '
        'PnJiyeok
        '
        Me.PnJiyeok.CanvasColor = System.Drawing.SystemColors.Control
        Me.PnJiyeok.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PnJiyeok.Controls.Add(Me.Pnsido)
        Me.PnJiyeok.Controls.Add(Me.LabelX2)
        Me.PnJiyeok.Controls.Add(Me.optPost)
        Me.PnJiyeok.Controls.Add(Me.optSido)
        Me.PnJiyeok.Controls.Add(Me.PnPostb)
        Me.PnJiyeok.DisabledBackColor = System.Drawing.Color.Empty
        Me.PnJiyeok.Location = New System.Drawing.Point(7, 57)
        Me.PnJiyeok.Name = "PnJiyeok"
        Me.PnJiyeok.Size = New System.Drawing.Size(215, 112)
        Me.PnJiyeok.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PnJiyeok.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PnJiyeok.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PnJiyeok.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PnJiyeok.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PnJiyeok.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PnJiyeok.Style.GradientAngle = 90
        Me.PnJiyeok.TabIndex = 138
        Me.PnJiyeok.Visible = False
        '
        'Pnsido
        '
        Me.Pnsido.CanvasColor = System.Drawing.SystemColors.Control
        Me.Pnsido.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Pnsido.Controls.Add(Me.LabelX16)
        Me.Pnsido.Controls.Add(Me.LabelX15)
        Me.Pnsido.Controls.Add(Me.chkPostAll)
        Me.Pnsido.Controls.Add(Me.cmbSSiDo)
        Me.Pnsido.Controls.Add(Me.cmbESiDo)
        Me.Pnsido.DisabledBackColor = System.Drawing.Color.Empty
        Me.Pnsido.Location = New System.Drawing.Point(3, 53)
        Me.Pnsido.Name = "Pnsido"
        Me.Pnsido.Size = New System.Drawing.Size(208, 56)
        Me.Pnsido.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Pnsido.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.Pnsido.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.Pnsido.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Pnsido.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.Pnsido.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Pnsido.Style.GradientAngle = 90
        Me.Pnsido.TabIndex = 111
        '
        'LabelX16
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Location = New System.Drawing.Point(55, 30)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(31, 23)
        Me.LabelX16.TabIndex = 4
        Me.LabelX16.Text = "종료"
        '
        'LabelX15
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Location = New System.Drawing.Point(55, 7)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(31, 23)
        Me.LabelX15.TabIndex = 3
        Me.LabelX15.Text = "시작"
        '
        'chkPostAll
        '
        Me.chkPostAll.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPostAll.Location = New System.Drawing.Point(6, 16)
        Me.chkPostAll.Name = "chkPostAll"
        Me.chkPostAll.Size = New System.Drawing.Size(51, 23)
        Me.chkPostAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPostAll.TabIndex = 2
        Me.chkPostAll.Text = "전체"
        '
        'cmbSSiDo
        '
        Me.cmbSSiDo.DisplayMember = "Text"
        Me.cmbSSiDo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSSiDo.FormattingEnabled = True
        Me.cmbSSiDo.ItemHeight = 15
        Me.cmbSSiDo.Location = New System.Drawing.Point(88, 6)
        Me.cmbSSiDo.Name = "cmbSSiDo"
        Me.cmbSSiDo.Size = New System.Drawing.Size(117, 21)
        Me.cmbSSiDo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbSSiDo.TabIndex = 1
        '
        'cmbESiDo
        '
        Me.cmbESiDo.DisplayMember = "Text"
        Me.cmbESiDo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbESiDo.FormattingEnabled = True
        Me.cmbESiDo.ItemHeight = 15
        Me.cmbESiDo.Location = New System.Drawing.Point(88, 30)
        Me.cmbESiDo.Name = "cmbESiDo"
        Me.cmbESiDo.Size = New System.Drawing.Size(117, 21)
        Me.cmbESiDo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbESiDo.TabIndex = 0
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.LightBlue
        Me.LabelX2.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX2.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.LabelX2.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX2.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX2.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(0, 0)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(52, 23)
        Me.LabelX2.TabIndex = 110
        Me.LabelX2.Text = "지역별"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'optPost
        '
        Me.optPost.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optPost.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optPost.Location = New System.Drawing.Point(108, 26)
        Me.optPost.Name = "optPost"
        Me.optPost.Size = New System.Drawing.Size(91, 23)
        Me.optPost.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optPost.TabIndex = 25
        Me.optPost.Text = "우편번호별"
        '
        'optSido
        '
        Me.optSido.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optSido.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optSido.Checked = True
        Me.optSido.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optSido.CheckValue = "Y"
        Me.optSido.Location = New System.Drawing.Point(25, 26)
        Me.optSido.Name = "optSido"
        Me.optSido.Size = New System.Drawing.Size(77, 23)
        Me.optSido.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.optSido.TabIndex = 24
        Me.optSido.Text = "광역시도"
        '
        'PnPostb
        '
        Me.PnPostb.CanvasColor = System.Drawing.SystemColors.Control
        Me.PnPostb.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PnPostb.Controls.Add(Me.cmdEPtSeek)
        Me.PnPostb.Controls.Add(Me.cmdSPtSeek)
        Me.PnPostb.Controls.Add(Me.txtEPost2)
        Me.PnPostb.Controls.Add(Me.txtEPost1)
        Me.PnPostb.Controls.Add(Me.txtSPost2)
        Me.PnPostb.Controls.Add(Me.txtSPost1)
        Me.PnPostb.Controls.Add(Me.LabelX25)
        Me.PnPostb.Controls.Add(Me.LabelX30)
        Me.PnPostb.DisabledBackColor = System.Drawing.Color.Empty
        Me.PnPostb.Location = New System.Drawing.Point(3, 53)
        Me.PnPostb.Name = "PnPostb"
        Me.PnPostb.Size = New System.Drawing.Size(208, 56)
        Me.PnPostb.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PnPostb.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PnPostb.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PnPostb.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PnPostb.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PnPostb.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PnPostb.Style.GradientAngle = 90
        Me.PnPostb.TabIndex = 145
        '
        'cmdEPtSeek
        '
        Me.cmdEPtSeek.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdEPtSeek.BackColor = System.Drawing.Color.Yellow
        Me.cmdEPtSeek.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdEPtSeek.Location = New System.Drawing.Point(137, 31)
        Me.cmdEPtSeek.Name = "cmdEPtSeek"
        Me.cmdEPtSeek.Size = New System.Drawing.Size(61, 19)
        Me.cmdEPtSeek.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdEPtSeek.TabIndex = 10
        Me.cmdEPtSeek.Text = "종료우편"
        '
        'cmdSPtSeek
        '
        Me.cmdSPtSeek.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSPtSeek.BackColor = System.Drawing.Color.Yellow
        Me.cmdSPtSeek.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSPtSeek.Location = New System.Drawing.Point(137, 7)
        Me.cmdSPtSeek.Name = "cmdSPtSeek"
        Me.cmdSPtSeek.Size = New System.Drawing.Size(61, 20)
        Me.cmdSPtSeek.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSPtSeek.TabIndex = 9
        Me.cmdSPtSeek.Text = "시작우편"
        '
        'txtEPost2
        '
        Me.txtEPost2.Border.Class = "TextBoxBorder"
        Me.txtEPost2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtEPost2.Location = New System.Drawing.Point(92, 30)
        Me.txtEPost2.Name = "txtEPost2"
        Me.txtEPost2.PreventEnterBeep = True
        Me.txtEPost2.Size = New System.Drawing.Size(41, 21)
        Me.txtEPost2.TabIndex = 8
        '
        'txtEPost1
        '
        Me.txtEPost1.Border.Class = "TextBoxBorder"
        Me.txtEPost1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtEPost1.Location = New System.Drawing.Point(48, 30)
        Me.txtEPost1.Name = "txtEPost1"
        Me.txtEPost1.PreventEnterBeep = True
        Me.txtEPost1.Size = New System.Drawing.Size(41, 21)
        Me.txtEPost1.TabIndex = 7
        '
        'txtSPost2
        '
        Me.txtSPost2.Border.Class = "TextBoxBorder"
        Me.txtSPost2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSPost2.Location = New System.Drawing.Point(92, 6)
        Me.txtSPost2.Name = "txtSPost2"
        Me.txtSPost2.PreventEnterBeep = True
        Me.txtSPost2.Size = New System.Drawing.Size(41, 21)
        Me.txtSPost2.TabIndex = 6
        '
        'txtSPost1
        '
        Me.txtSPost1.Border.Class = "TextBoxBorder"
        Me.txtSPost1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSPost1.Location = New System.Drawing.Point(48, 6)
        Me.txtSPost1.Name = "txtSPost1"
        Me.txtSPost1.PreventEnterBeep = True
        Me.txtSPost1.Size = New System.Drawing.Size(41, 21)
        Me.txtSPost1.TabIndex = 5
        '
        'LabelX25
        '
        Me.LabelX25.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX25.Location = New System.Drawing.Point(10, 30)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(31, 23)
        Me.LabelX25.TabIndex = 4
        Me.LabelX25.Text = "종료"
        '
        'LabelX30
        '
        Me.LabelX30.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX30.Location = New System.Drawing.Point(10, 8)
        Me.LabelX30.Name = "LabelX30"
        Me.LabelX30.Size = New System.Drawing.Size(31, 23)
        Me.LabelX30.TabIndex = 3
        Me.LabelX30.Text = "시작"
        '
        'optMan
        '
        Me.optMan.AutoSize = True
        Me.optMan.Location = New System.Drawing.Point(54, 3)
        Me.optMan.Name = "optMan"
        Me.optMan.Size = New System.Drawing.Size(45, 18)
        Me.optMan.TabIndex = 110
        Me.optMan.Text = "남자"
        Me.optMan.UseVisualStyleBackColor = True
        '
        'optSexall
        '
        Me.optSexall.AutoSize = True
        Me.optSexall.Checked = True
        Me.optSexall.Location = New System.Drawing.Point(3, 3)
        Me.optSexall.Name = "optSexall"
        Me.optSexall.Size = New System.Drawing.Size(45, 18)
        Me.optSexall.TabIndex = 110
        Me.optSexall.TabStop = True
        Me.optSexall.Text = "전체"
        Me.optSexall.UseVisualStyleBackColor = True
        '
        'optWoman
        '
        Me.optWoman.AutoSize = True
        Me.optWoman.Location = New System.Drawing.Point(105, 3)
        Me.optWoman.Name = "optWoman"
        Me.optWoman.Size = New System.Drawing.Size(45, 18)
        Me.optWoman.TabIndex = 110
        Me.optWoman.Text = "여자"
        Me.optWoman.UseVisualStyleBackColor = True
        '
        'PanelEx6
        '
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx6.Controls.Add(Me.StackPanel1)
        Me.PanelEx6.Controls.Add(Me.cmb_agee_DD)
        Me.PanelEx6.Controls.Add(Me.cmb_agee_MM)
        Me.PanelEx6.Controls.Add(Me.cmb_agee_YY)
        Me.PanelEx6.Controls.Add(Me.cmb_ages_DD)
        Me.PanelEx6.Controls.Add(Me.cmb_ages_MM)
        Me.PanelEx6.Controls.Add(Me.cmb_ages_YY)
        Me.PanelEx6.Controls.Add(Me.LabelX1)
        Me.PanelEx6.Controls.Add(Me.StackPanel2)
        Me.PanelEx6.Controls.Add(Me.LabelX20)
        Me.PanelEx6.Controls.Add(Me.LabelX21)
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Location = New System.Drawing.Point(7, 58)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(214, 109)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx6.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 108
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.optall)
        Me.StackPanel1.Controls.Add(Me.opteven)
        Me.StackPanel1.Controls.Add(Me.optodd)
    End Sub

End Class
