Partial Class frmDMreference
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim EnhancedScrollBarRenderer37 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedFocusIndicatorRenderer35 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer38 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Me.CmbHcode.Name = "CmbHcode"
        Me.CmbHcode.Size = New System.Drawing.Size(143, 21)
        Me.CmbHcode.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CmbHcode.TabIndex = 36
        Me.CmbHcode.Visible = False
        '
        'txt_code
        '
        Me.txt_code.Border.Class = "TextBoxBorder"
        Me.txt_code.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_code.Location = New System.Drawing.Point(104, 10)
        Me.txt_code.Name = "txt_code"
        Me.txt_code.PreventEnterBeep = True
        Me.txt_code.Size = New System.Drawing.Size(90, 21)
        Me.txt_code.TabIndex = 34
        '
        'cmdSeek
        '
        Me.cmdSeek.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSeek.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.cmdSeek.Location = New System.Drawing.Point(196, 10)
        Me.cmdSeek.Name = "cmdSeek"
        Me.cmdSeek.Size = New System.Drawing.Size(51, 21)
        Me.cmdSeek.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmdSeek.TabIndex = 35
        Me.cmdSeek.Text = "조회"
        '
        'com_ysgubun
        '
        Me.com_ysgubun.DisplayMember = "Text"
        Me.com_ysgubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_ysgubun.ForeColor = System.Drawing.Color.Black
        Me.com_ysgubun.FormattingEnabled = True
        Me.com_ysgubun.ItemHeight = 15
        Me.com_ysgubun.Location = New System.Drawing.Point(7, 10)
        Me.com_ysgubun.Name = "com_ysgubun"
        Me.com_ysgubun.Size = New System.Drawing.Size(95, 21)
        Me.com_ysgubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_ysgubun.TabIndex = 33
        '
        'SprCode
        '
        Me.SprCode.AccessibleDescription = "Spr_Code, Sheet1, Row 0, Column 0, "
        Me.SprCode.FocusRenderer = EnhancedFocusIndicatorRenderer35
        Me.SprCode.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprCode.HorizontalScrollBar.Name = ""
        Me.SprCode.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer37
        Me.SprCode.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.SprCode.Location = New System.Drawing.Point(6, 37)
        Me.SprCode.Name = "SprCode"
        Me.SprCode.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SprCode_Sheet1})
        Me.SprCode.Size = New System.Drawing.Size(243, 180)
        Me.SprCode.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.SprCode.TabIndex = 8
        '
        'SprCode_Sheet1
        '
        Me.SprCode_Sheet1.Reset()
        Me.SprCode_Sheet1.SheetName = "Sheet1"
        Me.SprCode_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.SprCode_Sheet1.ColumnCount = 2
        Me.SprCode_Sheet1.RowCount = 0
        Me.SprCode_Sheet1.ActiveColumnIndex = -1
        Me.SprCode_Sheet1.ActiveRowIndex = -1
        Me.SprCode_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.SprCode_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCode_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.SprCode_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.SprCode_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCode_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCode_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.SprCode_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.SprCode_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCode_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.SprCode_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.SprCode_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCode_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.SprCode_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.SprCode_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCode_Sheet1.Columns.Get(0).Label = "코드"
        Me.SprCode_Sheet1.Columns.Get(0).Width = 71.0!
        Me.SprCode_Sheet1.Columns.Get(1).Label = "명칭"
        Me.SprCode_Sheet1.Columns.Get(1).Width = 132.0!
        Me.SprCode_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.DefaultStyle.Locked = False
        Me.SprCode_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.SprCode_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCode_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.SprCode_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.SprCode_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCode_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.SprCode_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SprCode_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprCode_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.SprCode_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.SprCode_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprCode_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SprCode_Sheet1.GrayAreaBackColor = System.Drawing.Color.Transparent
        Me.SprCode_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.SprCode_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.SprCode_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCode_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.SprCode_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.SprCode_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCode_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCode_Sheet1.SheetCornerStyle.Locked = False
        Me.SprCode_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.SprCode_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCode_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'SuperTabItem6
        '
        Me.SuperTabItem6.AttachedControl = Me.SuperTabControlPanel6
        Me.SuperTabItem6.GlobalItem = False
        Me.SuperTabItem6.Name = "SuperTabItem6"
        Me.SuperTabItem6.Text = "수가코드"
        '
        'SuperTabControlPanel5
        '
        Me.SuperTabControlPanel5.Controls.Add(Me.TXT_SK)
        Me.SuperTabControlPanel5.Controls.Add(Me.Com_skGubun)
        Me.SuperTabControlPanel5.Controls.Add(Me.SprSk)
        Me.SuperTabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel5.Location = New System.Drawing.Point(0, 25)
        Me.SuperTabControlPanel5.Name = "SuperTabControlPanel5"
        Me.SuperTabControlPanel5.Size = New System.Drawing.Size(260, 223)
        Me.SuperTabControlPanel5.TabIndex = 1
        Me.SuperTabControlPanel5.TabItem = Me.SuperTabItem5
        '
        'TXT_SK
        '
        Me.TXT_SK.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TXT_SK.Border.Class = "TextBoxBorder"
        Me.TXT_SK.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TXT_SK.ButtonCustom.Text = "조회"
        Me.TXT_SK.ButtonCustom.Visible = True
        Me.TXT_SK.DisabledBackColor = System.Drawing.Color.White
        Me.TXT_SK.ForeColor = System.Drawing.Color.Black
        '
        '
        '
        Me.TXT_SK.Location = New System.Drawing.Point(103, 10)
        Me.TXT_SK.Name = "TXT_SK"
        Me.TXT_SK.PreventEnterBeep = True
        Me.TXT_SK.Size = New System.Drawing.Size(145, 21)
        Me.TXT_SK.TabIndex = 32
        '
        'Com_skGubun
        '
        Me.Com_skGubun.DisplayMember = "Text"
        Me.Com_skGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Com_skGubun.Enabled = False
        Me.Com_skGubun.ForeColor = System.Drawing.Color.Black
        Me.Com_skGubun.FormattingEnabled = True
        Me.Com_skGubun.ItemHeight = 15
        Me.Com_skGubun.Location = New System.Drawing.Point(7, 10)
        Me.Com_skGubun.Name = "Com_skGubun"
        Me.Com_skGubun.Size = New System.Drawing.Size(95, 21)
        Me.Com_skGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Com_skGubun.TabIndex = 31
        '
        'SprSk
        '
        Me.SprSk.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, "
        Me.SprSk.FocusRenderer = EnhancedFocusIndicatorRenderer35
        Me.SprSk.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprSk.HorizontalScrollBar.Name = ""
        Me.SprSk.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer38
        Me.SprSk.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.SprSk.Location = New System.Drawing.Point(6, 37)
        Me.SprSk.Name = "SprSk"
        Me.SprSk.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SprSk_Sheet1})
        Me.SprSk.Size = New System.Drawing.Size(243, 180)
        Me.SprSk.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.SprSk.TabIndex = 4
        '
        'SprSk_Sheet1
        '
        Me.SprSk_Sheet1.Reset()
        Me.SprSk_Sheet1.SheetName = "Sheet1"
        Me.SprSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.SprSk_Sheet1.ColumnCount = 2
        Me.SprSk_Sheet1.RowCount = 0
        Me.SprSk_Sheet1.ActiveColumnIndex = -1
        Me.SprSk_Sheet1.ActiveRowIndex = -1
        Me.SprSk_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.SprSk_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprSk_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprSk_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprSk_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.SprSk_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.SprSk_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprSk_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprSk_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprSk_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprSk_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.SprSk_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.SprSk_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprSk_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.SprSk_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.SprSk_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprSk_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprSk_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprSk_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.SprSk_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.SprSk_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprSk_Sheet1.Columns.Get(0).Label = "코드"
        Me.SprSk_Sheet1.Columns.Get(0).Width = 71.0!
        Me.SprSk_Sheet1.Columns.Get(1).Label = "명칭"
        Me.SprSk_Sheet1.Columns.Get(1).Width = 132.0!
        Me.SprSk_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprSk_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprSk_Sheet1.DefaultStyle.Locked = False
        Me.SprSk_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.SprSk_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprSk_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprSk_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprSk_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.SprSk_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.SprSk_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprSk_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.SprSk_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SprSk_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprSk_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.SprSk_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.SprSk_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprSk_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.SprSk_Sheet1.GrayAreaBackColor = System.Drawing.Color.Transparent
        Me.SprSk_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.SprSk_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.SprSk_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprSk_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprSk_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprSk_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.SprSk_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.SprSk_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprSk_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprSk_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprSk_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprSk_Sheet1.SheetCornerStyle.Locked = False
        Me.SprSk_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.SprSk_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'SuperTabItem5
        '
        Me.SuperTabItem5.AttachedControl = Me.SuperTabControlPanel5
        Me.SuperTabItem5.GlobalItem = False
        Me.SuperTabItem5.Name = "SuperTabItem5"
        Me.SuperTabItem5.Text = "상병코드"
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = True
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(188, 80)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(31, 18)
        Me.LabelX5.TabIndex = 7
        Me.LabelX5.Text = "최대"
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(100, 80)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(31, 18)
        Me.LabelX4.TabIndex = 6
        Me.LabelX4.Text = "최소"
        '
        'txt_eIn
        '
        Me.txt_eIn.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_eIn.Border.Class = "TextBoxBorder"
        Me.txt_eIn.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_eIn.DisabledBackColor = System.Drawing.Color.White
        Me.txt_eIn.Enabled = False
        Me.txt_eIn.ForeColor = System.Drawing.Color.Black
        '
        '
        '
        Me.txt_eIn.Location = New System.Drawing.Point(220, 77)
        Me.txt_eIn.Name = "txt_eIn"
        Me.txt_eIn.PreventEnterBeep = True
        Me.txt_eIn.Size = New System.Drawing.Size(46, 21)
        Me.txt_eIn.TabIndex = 30
        '
        'txt_sIn
        '
        Me.txt_sIn.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_sIn.Border.Class = "TextBoxBorder"
        Me.txt_sIn.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_sIn.DisabledBackColor = System.Drawing.Color.White
        Me.txt_sIn.Enabled = False
        Me.txt_sIn.ForeColor = System.Drawing.Color.Black
        '
        '
        '
        Me.txt_sIn.Location = New System.Drawing.Point(133, 77)
        Me.txt_sIn.Name = "txt_sIn"
        Me.txt_sIn.PreventEnterBeep = True
        Me.txt_sIn.Size = New System.Drawing.Size(46, 21)
        Me.txt_sIn.TabIndex = 29
        '
        'chk_In
        '
        Me.chk_In.AutoSize = True
        Me.chk_In.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_In.Location = New System.Drawing.Point(10, 79)
        Me.chk_In.Name = "chk_In"
        Me.chk_In.Size = New System.Drawing.Size(76, 18)
        Me.chk_In.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_In.TabIndex = 28
        Me.chk_In.Text = "방문횟수"
        '
        'dt_eJinYmd
        '
        '
        '
        '
        Me.dt_eJinYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_eJinYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eJinYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dt_eJinYmd.ButtonDropDown.Visible = True
        Me.dt_eJinYmd.IsPopupCalendarOpen = False
        Me.dt_eJinYmd.Location = New System.Drawing.Point(149, 49)
        '
        '
        '
        Me.dt_eJinYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eJinYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_eJinYmd.MonthCalendar.ClearButtonVisible = True
        Me.dt_eJinYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt_eJinYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_eJinYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt_eJinYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_eJinYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_eJinYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_eJinYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eJinYmd.MonthCalendar.DisplayMonth = New Date(2017, 6, 1, 0, 0, 0, 0)
        Me.dt_eJinYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_eJinYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_eJinYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_eJinYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eJinYmd.MonthCalendar.TodayButtonVisible = True
        Me.dt_eJinYmd.Name = "dt_eJinYmd"
        Me.dt_eJinYmd.Size = New System.Drawing.Size(117, 21)
        Me.dt_eJinYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.dt_eJinYmd.TabIndex = 27
        '
        'dt_sJinYmd
        '
        '
        '
        '
        Me.dt_sJinYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_sJinYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sJinYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dt_sJinYmd.ButtonDropDown.Visible = True
        Me.dt_sJinYmd.IsPopupCalendarOpen = False
        Me.dt_sJinYmd.Location = New System.Drawing.Point(6, 49)
        '
        '
        '
        Me.dt_sJinYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sJinYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_sJinYmd.MonthCalendar.ClearButtonVisible = True
        Me.dt_sJinYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt_sJinYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_sJinYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt_sJinYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_sJinYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_sJinYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_sJinYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sJinYmd.MonthCalendar.DisplayMonth = New Date(2017, 6, 1, 0, 0, 0, 0)
        Me.dt_sJinYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_sJinYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_sJinYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_sJinYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sJinYmd.MonthCalendar.TodayButtonVisible = True
        Me.dt_sJinYmd.Name = "dt_sJinYmd"
        Me.dt_sJinYmd.Size = New System.Drawing.Size(117, 21)
        Me.dt_sJinYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.dt_sJinYmd.TabIndex = 26
        '
        'pnlWeib
        '
        Me.pnlWeib.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlWeib.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.pnlWeib.Controls.Add(Me.LabelX1)
        Me.pnlWeib.Controls.Add(Me.optWeibgu2)
        Me.pnlWeib.Controls.Add(Me.optWeibgu1)
        Me.pnlWeib.Controls.Add(Me.optWeibgu0)
        Me.pnlWeib.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlWeib.Location = New System.Drawing.Point(6, 12)
        Me.pnlWeib.Name = "pnlWeib"
        Me.pnlWeib.Size = New System.Drawing.Size(260, 29)
        Me.pnlWeib.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlWeib.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlWeib.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlWeib.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlWeib.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlWeib.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlWeib.Style.GradientAngle = 90
        Me.pnlWeib.TabIndex = 22
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(3, 5)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(61, 18)
        Me.LabelX1.TabIndex = 3
        Me.LabelX1.Text = "입원/외래"
        '
        'optWeibgu2
        '
        Me.optWeibgu2.AutoSize = True
        Me.optWeibgu2.BackColor = System.Drawing.Color.Transparent
        Me.optWeibgu2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optWeibgu2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optWeibgu2.Location = New System.Drawing.Point(200, 5)
        Me.optWeibgu2.Name = "optWeibgu2"
        Me.optWeibgu2.Size = New System.Drawing.Size(51, 18)
        Me.optWeibgu2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.optWeibgu2.TabIndex = 4
        Me.optWeibgu2.Text = "외래"
        '
        'optWeibgu1
        '
        Me.optWeibgu1.AutoSize = True
        Me.optWeibgu1.BackColor = System.Drawing.Color.Transparent
        Me.optWeibgu1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optWeibgu1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optWeibgu1.Location = New System.Drawing.Point(143, 5)
        Me.optWeibgu1.Name = "optWeibgu1"
        Me.optWeibgu1.Size = New System.Drawing.Size(51, 18)
        Me.optWeibgu1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.optWeibgu1.TabIndex = 3
        Me.optWeibgu1.Text = "입원"
        '
        'optWeibgu0
        '
        Me.optWeibgu0.AutoSize = True
        Me.optWeibgu0.BackColor = System.Drawing.Color.Transparent
        Me.optWeibgu0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optWeibgu0.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optWeibgu0.Checked = True
        Me.optWeibgu0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optWeibgu0.CheckValue = "Y"
        Me.optWeibgu0.Location = New System.Drawing.Point(85, 5)
        Me.optWeibgu0.Name = "optWeibgu0"
        Me.optWeibgu0.Size = New System.Drawing.Size(51, 18)
        Me.optWeibgu0.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.optWeibgu0.TabIndex = 2
        Me.optWeibgu0.Text = "전체"
        '
        'SuperTabItem4
        '
        Me.SuperTabItem4.AttachedControl = Me.SuperTabControlPanel8
        Me.SuperTabItem4.GlobalItem = False
        Me.SuperTabItem4.Name = "SuperTabItem4"
        Me.SuperTabItem4.Text = "진료내역"
        '
        'SuperTabControlPanel7
        '
        Me.SuperTabControlPanel7.Controls.Add(Me.PanelEx5)
        Me.SuperTabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel7.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel7.Name = "SuperTabControlPanel7"
        Me.SuperTabControlPanel7.Size = New System.Drawing.Size(273, 367)
        Me.SuperTabControlPanel7.TabIndex = 1
        Me.SuperTabControlPanel7.TabItem = Me.SuperTabItem3
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx5.Controls.Add(Me.PanelEx13)
        Me.PanelEx5.Controls.Add(Me.PanelEx12)
        Me.PanelEx5.Controls.Add(Me.PanelEx10)
        Me.PanelEx5.Controls.Add(Me.PanelEx11)
        Me.PanelEx5.Controls.Add(Me.PanelEx9)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx5.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(273, 367)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 11
        '
        'PanelEx13
        '
        Me.PanelEx13.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx13.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx13.Controls.Add(Me.LabelX36)
        Me.PanelEx13.Controls.Add(Me.chk_TeYmd)
        Me.PanelEx13.Controls.Add(Me.LabelX35)
        Me.PanelEx13.Controls.Add(Me.dt_steYmd)
        Me.PanelEx13.Controls.Add(Me.dt_eteYmd)
        Me.PanelEx13.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx13.Location = New System.Drawing.Point(9, 275)
        Me.PanelEx13.Name = "PanelEx13"
        Me.PanelEx13.Size = New System.Drawing.Size(257, 56)
        Me.PanelEx13.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx13.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx13.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx13.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx13.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx13.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx13.Style.GradientAngle = 90
        Me.PanelEx13.TabIndex = 42
        '
        'LabelX36
        '
        Me.LabelX36.AutoSize = True
        Me.LabelX36.BackColor = System.Drawing.Color.Transparent
        Me.LabelX36.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX36.Location = New System.Drawing.Point(91, 30)
        Me.LabelX36.Name = "LabelX36"
        Me.LabelX36.Size = New System.Drawing.Size(31, 18)
        Me.LabelX36.TabIndex = 3
        Me.LabelX36.Text = "종료"
        '
        'chk_TeYmd
        '
        Me.chk_TeYmd.BackColor = System.Drawing.Color.Transparent
        Me.chk_TeYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_TeYmd.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chk_TeYmd.Location = New System.Drawing.Point(6, 4)
        Me.chk_TeYmd.Name = "chk_TeYmd"
        Me.chk_TeYmd.Size = New System.Drawing.Size(82, 23)
        Me.chk_TeYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_TeYmd.TabIndex = 23
        Me.chk_TeYmd.Text = "퇴원일"
        '
        'LabelX35
        '
        Me.LabelX35.AutoSize = True
        Me.LabelX35.BackColor = System.Drawing.Color.Transparent
        Me.LabelX35.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX35.Location = New System.Drawing.Point(91, 8)
        Me.LabelX35.Name = "LabelX35"
        Me.LabelX35.Size = New System.Drawing.Size(31, 18)
        Me.LabelX35.TabIndex = 4
        Me.LabelX35.Text = "시작"
        '
        'dt_steYmd
        '
        '
        '
        '
        Me.dt_steYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_steYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_steYmd.ButtonCustom.Text = "시작"
        Me.dt_steYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dt_steYmd.ButtonDropDown.Visible = True
        Me.dt_steYmd.Enabled = False
        Me.dt_steYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dt_steYmd.IsPopupCalendarOpen = False
        Me.dt_steYmd.Location = New System.Drawing.Point(132, 5)
        '
        '
        '
        Me.dt_steYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_steYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_steYmd.MonthCalendar.ClearButtonVisible = True
        Me.dt_steYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt_steYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_steYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt_steYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_steYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_steYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_steYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_steYmd.MonthCalendar.DisplayMonth = New Date(2017, 6, 1, 0, 0, 0, 0)
        Me.dt_steYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_steYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_steYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_steYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_steYmd.MonthCalendar.TodayButtonVisible = True
        Me.dt_steYmd.Name = "dt_steYmd"
        Me.dt_steYmd.Size = New System.Drawing.Size(120, 21)
        Me.dt_steYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.dt_steYmd.TabIndex = 24
        '
        'dt_eteYmd
        '
        '
        '
        '
        Me.dt_eteYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_eteYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eteYmd.ButtonCustom.Text = "종료"
        Me.dt_eteYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dt_eteYmd.ButtonDropDown.Visible = True
        Me.dt_eteYmd.Enabled = False
        Me.dt_eteYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dt_eteYmd.IsPopupCalendarOpen = False
        Me.dt_eteYmd.Location = New System.Drawing.Point(132, 29)
        '
        '
        '
        Me.dt_eteYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eteYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_eteYmd.MonthCalendar.ClearButtonVisible = True
        Me.dt_eteYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt_eteYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_eteYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt_eteYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_eteYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_eteYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_eteYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eteYmd.MonthCalendar.DisplayMonth = New Date(2017, 6, 1, 0, 0, 0, 0)
        Me.dt_eteYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_eteYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_eteYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_eteYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eteYmd.MonthCalendar.TodayButtonVisible = True
        Me.dt_eteYmd.Name = "dt_eteYmd"
        Me.dt_eteYmd.Size = New System.Drawing.Size(120, 21)
        Me.dt_eteYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.dt_eteYmd.TabIndex = 25
        '
        'PanelEx12
        '
        Me.PanelEx12.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx12.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx12.Controls.Add(Me.LabelX32)
        Me.PanelEx12.Controls.Add(Me.chk_Local)
        Me.PanelEx12.Controls.Add(Me.LabelX31)
        Me.PanelEx12.Controls.Add(Me.txt_sLocal)
        Me.PanelEx12.Controls.Add(Me.txt_eLocal)
        Me.PanelEx12.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx12.Location = New System.Drawing.Point(9, 145)
        Me.PanelEx12.Name = "PanelEx12"
        Me.PanelEx12.Size = New System.Drawing.Size(257, 56)
        Me.PanelEx12.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx12.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx12.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx12.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx12.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx12.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx12.Style.GradientAngle = 90
        Me.PanelEx12.TabIndex = 42
        '
        'LabelX32
        '
        Me.LabelX32.AutoSize = True
        Me.LabelX32.BackColor = System.Drawing.Color.Transparent
        Me.LabelX32.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX32.Location = New System.Drawing.Point(92, 30)
        Me.LabelX32.Name = "LabelX32"
        Me.LabelX32.Size = New System.Drawing.Size(31, 18)
        Me.LabelX32.TabIndex = 3
        Me.LabelX32.Text = "종료"
        '
        'chk_Local
        '
        Me.chk_Local.BackColor = System.Drawing.Color.Transparent
        Me.chk_Local.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Local.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chk_Local.Location = New System.Drawing.Point(6, 4)
        Me.chk_Local.Name = "chk_Local"
        Me.chk_Local.Size = New System.Drawing.Size(82, 23)
        Me.chk_Local.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_Local.TabIndex = 17
        Me.chk_Local.Text = "지역별"
        '
        'LabelX31
        '
        Me.LabelX31.AutoSize = True
        Me.LabelX31.BackColor = System.Drawing.Color.Transparent
        Me.LabelX31.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX31.Location = New System.Drawing.Point(92, 8)
        Me.LabelX31.Name = "LabelX31"
        Me.LabelX31.Size = New System.Drawing.Size(31, 18)
        Me.LabelX31.TabIndex = 4
        Me.LabelX31.Text = "시작"
        '
        'txt_sLocal
        '
        Me.txt_sLocal.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_sLocal.Border.Class = "TextBoxBorder"
        Me.txt_sLocal.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_sLocal.ButtonCustom.Checked = True
        Me.txt_sLocal.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_sLocal.ButtonCustom.Visible = True
        Me.txt_sLocal.DisabledBackColor = System.Drawing.Color.White
        Me.txt_sLocal.Enabled = False
        Me.txt_sLocal.ForeColor = System.Drawing.Color.Black
        '
        '
        '
        Me.txt_sLocal.Location = New System.Drawing.Point(132, 5)
        Me.txt_sLocal.Name = "txt_sLocal"
        Me.txt_sLocal.PreventEnterBeep = True
        Me.txt_sLocal.Size = New System.Drawing.Size(120, 21)
        Me.txt_sLocal.TabIndex = 18
        Me.txt_sLocal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_eLocal
        '
        Me.txt_eLocal.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_eLocal.Border.Class = "TextBoxBorder"
        Me.txt_eLocal.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_eLocal.ButtonCustom.Checked = True
        Me.txt_eLocal.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_eLocal.ButtonCustom.Visible = True
        Me.txt_eLocal.DisabledBackColor = System.Drawing.Color.White
        Me.txt_eLocal.Enabled = False
        Me.txt_eLocal.ForeColor = System.Drawing.Color.Black
        '
        '
        '
        Me.txt_eLocal.Location = New System.Drawing.Point(132, 29)
        Me.txt_eLocal.Name = "txt_eLocal"
        Me.txt_eLocal.PreventEnterBeep = True
        Me.txt_eLocal.Size = New System.Drawing.Size(120, 21)
        Me.txt_eLocal.TabIndex = 19
        Me.txt_eLocal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PanelEx10
        '
        Me.PanelEx10.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx10.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx10.Controls.Add(Me.LabelX34)
        Me.PanelEx10.Controls.Add(Me.chk_LYmd)
        Me.PanelEx10.Controls.Add(Me.LabelX33)
        Me.PanelEx10.Controls.Add(Me.dt_sLYmd)
        Me.PanelEx10.Controls.Add(Me.dt_eLYmd)
        Me.PanelEx10.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx10.Location = New System.Drawing.Point(9, 210)
        Me.PanelEx10.Name = "PanelEx10"
        Me.PanelEx10.Size = New System.Drawing.Size(257, 56)
        Me.PanelEx10.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx10.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx10.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx10.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx10.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx10.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx10.Style.GradientAngle = 90
        Me.PanelEx10.TabIndex = 38
        '
        'LabelX34
        '
        Me.LabelX34.AutoSize = True
        Me.LabelX34.BackColor = System.Drawing.Color.Transparent
        Me.LabelX34.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX34.Location = New System.Drawing.Point(90, 30)
        Me.LabelX34.Name = "LabelX34"
        Me.LabelX34.Size = New System.Drawing.Size(31, 18)
        Me.LabelX34.TabIndex = 3
        Me.LabelX34.Text = "종료"
        '
        'chk_LYmd
        '
        Me.chk_LYmd.BackColor = System.Drawing.Color.Transparent
        Me.chk_LYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_LYmd.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chk_LYmd.Location = New System.Drawing.Point(6, 4)
        Me.chk_LYmd.Name = "chk_LYmd"
        Me.chk_LYmd.Size = New System.Drawing.Size(82, 23)
        Me.chk_LYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_LYmd.TabIndex = 20
        Me.chk_LYmd.Text = "최종내원"
        '
        'LabelX33
        '
        Me.LabelX33.AutoSize = True
        Me.LabelX33.BackColor = System.Drawing.Color.Transparent
        Me.LabelX33.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX33.Location = New System.Drawing.Point(90, 8)
        Me.LabelX33.Name = "LabelX33"
        Me.LabelX33.Size = New System.Drawing.Size(31, 18)
        Me.LabelX33.TabIndex = 4
        Me.LabelX33.Text = "시작"
        '
        'dt_sLYmd
        '
        '
        '
        '
        Me.dt_sLYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_sLYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sLYmd.ButtonCustom.Text = "시작"
        Me.dt_sLYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dt_sLYmd.ButtonDropDown.Visible = True
        Me.dt_sLYmd.Enabled = False
        Me.dt_sLYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dt_sLYmd.IsPopupCalendarOpen = False
        Me.dt_sLYmd.Location = New System.Drawing.Point(131, 5)
        '
        '
        '
        Me.dt_sLYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sLYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_sLYmd.MonthCalendar.ClearButtonVisible = True
        Me.dt_sLYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt_sLYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_sLYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt_sLYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_sLYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_sLYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_sLYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sLYmd.MonthCalendar.DisplayMonth = New Date(2017, 6, 1, 0, 0, 0, 0)
        Me.dt_sLYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_sLYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_sLYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_sLYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sLYmd.MonthCalendar.TodayButtonVisible = True
        Me.dt_sLYmd.Name = "dt_sLYmd"
        Me.dt_sLYmd.Size = New System.Drawing.Size(120, 21)
        Me.dt_sLYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.dt_sLYmd.TabIndex = 21
        '
        'dt_eLYmd
        '
        '
        '
        '
        Me.dt_eLYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_eLYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eLYmd.ButtonCustom.Text = "종료"
        Me.dt_eLYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dt_eLYmd.ButtonDropDown.Visible = True
        Me.dt_eLYmd.Enabled = False
        Me.dt_eLYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dt_eLYmd.IsPopupCalendarOpen = False
        Me.dt_eLYmd.Location = New System.Drawing.Point(131, 29)
        '
        '
        '
        Me.dt_eLYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eLYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_eLYmd.MonthCalendar.ClearButtonVisible = True
        Me.dt_eLYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt_eLYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_eLYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt_eLYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_eLYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_eLYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_eLYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eLYmd.MonthCalendar.DisplayMonth = New Date(2017, 6, 1, 0, 0, 0, 0)
        Me.dt_eLYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_eLYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_eLYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_eLYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eLYmd.MonthCalendar.TodayButtonVisible = True
        Me.dt_eLYmd.Name = "dt_eLYmd"
        Me.dt_eLYmd.Size = New System.Drawing.Size(120, 21)
        Me.dt_eLYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.dt_eLYmd.TabIndex = 22
        '
        'PanelEx11
        '
        Me.PanelEx11.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx11.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx11.Controls.Add(Me.LabelX30)
        Me.PanelEx11.Controls.Add(Me.chkBirth)
        Me.PanelEx11.Controls.Add(Me.LabelX29)
        Me.PanelEx11.Controls.Add(Me.dt_sBirthday)
        Me.PanelEx11.Controls.Add(Me.dt_eBirthday)
        Me.PanelEx11.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx11.Location = New System.Drawing.Point(9, 80)
        Me.PanelEx11.Name = "PanelEx11"
        Me.PanelEx11.Size = New System.Drawing.Size(257, 56)
        Me.PanelEx11.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx11.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx11.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx11.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx11.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx11.Style.GradientAngle = 90
        Me.PanelEx11.TabIndex = 42
        '
        'LabelX30
        '
        Me.LabelX30.AutoSize = True
        Me.LabelX30.BackColor = System.Drawing.Color.Transparent
        Me.LabelX30.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX30.Location = New System.Drawing.Point(92, 31)
        Me.LabelX30.Name = "LabelX30"
        Me.LabelX30.Size = New System.Drawing.Size(31, 18)
        Me.LabelX30.TabIndex = 3
        Me.LabelX30.Text = "종료"
        '
        'chkBirth
        '
        Me.chkBirth.BackColor = System.Drawing.Color.Transparent
        Me.chkBirth.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkBirth.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkBirth.Location = New System.Drawing.Point(6, 5)
        Me.chkBirth.Name = "chkBirth"
        Me.chkBirth.Size = New System.Drawing.Size(82, 23)
        Me.chkBirth.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chkBirth.TabIndex = 14
        Me.chkBirth.Text = "생년월일"
        '
        'LabelX29
        '
        Me.LabelX29.AutoSize = True
        Me.LabelX29.BackColor = System.Drawing.Color.Transparent
        Me.LabelX29.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX29.Location = New System.Drawing.Point(92, 9)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(31, 18)
        Me.LabelX29.TabIndex = 4
        Me.LabelX29.Text = "시작"
        '
        'dt_sBirthday
        '
        '
        '
        '
        Me.dt_sBirthday.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_sBirthday.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sBirthday.ButtonCustom.Text = "시작"
        Me.dt_sBirthday.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dt_sBirthday.ButtonDropDown.Visible = True
        Me.dt_sBirthday.Enabled = False
        Me.dt_sBirthday.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dt_sBirthday.IsPopupCalendarOpen = False
        Me.dt_sBirthday.Location = New System.Drawing.Point(131, 5)
        '
        '
        '
        Me.dt_sBirthday.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sBirthday.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_sBirthday.MonthCalendar.ClearButtonVisible = True
        Me.dt_sBirthday.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt_sBirthday.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_sBirthday.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt_sBirthday.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_sBirthday.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_sBirthday.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_sBirthday.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sBirthday.MonthCalendar.DisplayMonth = New Date(2017, 6, 1, 0, 0, 0, 0)
        Me.dt_sBirthday.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_sBirthday.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_sBirthday.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_sBirthday.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sBirthday.MonthCalendar.TodayButtonVisible = True
        Me.dt_sBirthday.Name = "dt_sBirthday"
        Me.dt_sBirthday.Size = New System.Drawing.Size(120, 21)
        Me.dt_sBirthday.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.dt_sBirthday.TabIndex = 15
        '
        'dt_eBirthday
        '
        '
        '
        '
        Me.dt_eBirthday.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_eBirthday.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eBirthday.ButtonCustom.Text = "종료"
        Me.dt_eBirthday.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dt_eBirthday.ButtonDropDown.Visible = True
        Me.dt_eBirthday.Enabled = False
        Me.dt_eBirthday.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dt_eBirthday.IsPopupCalendarOpen = False
        Me.dt_eBirthday.Location = New System.Drawing.Point(131, 29)
        '
        '
        '
        Me.dt_eBirthday.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eBirthday.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_eBirthday.MonthCalendar.ClearButtonVisible = True
        Me.dt_eBirthday.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt_eBirthday.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_eBirthday.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt_eBirthday.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_eBirthday.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_eBirthday.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_eBirthday.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eBirthday.MonthCalendar.DisplayMonth = New Date(2017, 6, 1, 0, 0, 0, 0)
        Me.dt_eBirthday.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_eBirthday.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_eBirthday.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_eBirthday.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eBirthday.MonthCalendar.TodayButtonVisible = True
        Me.dt_eBirthday.Name = "dt_eBirthday"
        Me.dt_eBirthday.Size = New System.Drawing.Size(120, 21)
        Me.dt_eBirthday.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.dt_eBirthday.TabIndex = 16
        '
        'PanelEx9
        '
        Me.PanelEx9.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx9.Controls.Add(Me.LabelX27)
        Me.PanelEx9.Controls.Add(Me.com_Namegubun)
        Me.PanelEx9.Controls.Add(Me.LabelX28)
        Me.PanelEx9.Controls.Add(Me.txt_SName)
        Me.PanelEx9.Controls.Add(Me.txt_EName)
        Me.PanelEx9.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx9.Location = New System.Drawing.Point(9, 15)
        Me.PanelEx9.Name = "PanelEx9"
        Me.PanelEx9.Size = New System.Drawing.Size(257, 56)
        Me.PanelEx9.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx9.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx9.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx9.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx9.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx9.Style.GradientAngle = 90
        Me.PanelEx9.TabIndex = 34
        '
        'LabelX27
        '
        Me.LabelX27.AutoSize = True
        Me.LabelX27.BackColor = System.Drawing.Color.Transparent
        Me.LabelX27.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX27.Location = New System.Drawing.Point(95, 31)
        Me.LabelX27.Name = "LabelX27"
        Me.LabelX27.Size = New System.Drawing.Size(31, 18)
        Me.LabelX27.TabIndex = 3
        Me.LabelX27.Text = "종료"
        '
        'com_Namegubun
        '
        Me.com_Namegubun.DisplayMember = "Text"
        Me.com_Namegubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Namegubun.ForeColor = System.Drawing.Color.Black
        Me.com_Namegubun.FormattingEnabled = True
        Me.com_Namegubun.ItemHeight = 15
        Me.com_Namegubun.Location = New System.Drawing.Point(4, 5)
        Me.com_Namegubun.Name = "com_Namegubun"
        Me.com_Namegubun.Size = New System.Drawing.Size(86, 21)
        Me.com_Namegubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_Namegubun.TabIndex = 11
        '
        'LabelX28
        '
        Me.LabelX28.AutoSize = True
        Me.LabelX28.BackColor = System.Drawing.Color.Transparent
        Me.LabelX28.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX28.Location = New System.Drawing.Point(95, 9)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(31, 18)
        Me.LabelX28.TabIndex = 4
        Me.LabelX28.Text = "시작"
        '
        'txt_SName
        '
        Me.txt_SName.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_SName.Border.Class = "TextBoxBorder"
        Me.txt_SName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_SName.ButtonCustom.Checked = True
        Me.txt_SName.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_SName.ButtonCustom.Visible = True
        Me.txt_SName.DisabledBackColor = System.Drawing.Color.White
        Me.txt_SName.Enabled = False
        Me.txt_SName.ForeColor = System.Drawing.Color.Black
        '
        '
        '
        Me.txt_SName.Location = New System.Drawing.Point(132, 5)
        Me.txt_SName.Name = "txt_SName"
        Me.txt_SName.PreventEnterBeep = True
        Me.txt_SName.Size = New System.Drawing.Size(120, 21)
        Me.txt_SName.TabIndex = 12
        Me.txt_SName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_EName
        '
        Me.txt_EName.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_EName.Border.Class = "TextBoxBorder"
        Me.txt_EName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_EName.ButtonCustom.Checked = True
        Me.txt_EName.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_EName.ButtonCustom.Visible = True
        Me.txt_EName.DisabledBackColor = System.Drawing.Color.White
        Me.txt_EName.Enabled = False
        Me.txt_EName.ForeColor = System.Drawing.Color.Black
        '
        '
        '
        Me.txt_EName.Location = New System.Drawing.Point(132, 29)
        Me.txt_EName.Name = "txt_EName"
        Me.txt_EName.PreventEnterBeep = True
        Me.txt_EName.Size = New System.Drawing.Size(120, 21)
        Me.txt_EName.TabIndex = 13
        Me.txt_EName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SuperTabItem3
        '
        Me.SuperTabItem3.AttachedControl = Me.SuperTabControlPanel7
        Me.SuperTabItem3.GlobalItem = False
        Me.SuperTabItem3.Name = "SuperTabItem3"
        Me.SuperTabItem3.Text = "인적사항"
        '
        'LabelX7
        '
        Me.LabelX7.AutoSize = True
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(17, 45)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(44, 18)
        Me.LabelX7.TabIndex = 9
        Me.LabelX7.Text = "사업자"
        '
        'LabelX6
        '
        Me.LabelX6.AutoSize = True
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(17, 22)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(56, 18)
        Me.LabelX6.TabIndex = 8
        Me.LabelX6.Text = "출력일자"
        '
        'com_Saup
        '
        Me.com_Saup.DisplayMember = "Text"
        Me.com_Saup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Saup.ForeColor = System.Drawing.Color.Black
        Me.com_Saup.FormattingEnabled = True
        Me.com_Saup.ItemHeight = 15
        Me.com_Saup.Location = New System.Drawing.Point(89, 45)
        Me.com_Saup.Name = "com_Saup"
        Me.com_Saup.Size = New System.Drawing.Size(121, 21)
        Me.com_Saup.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_Saup.TabIndex = 1
        '
        'dt_ymd
        '
        '
        '
        '
        Me.dt_ymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_ymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_ymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dt_ymd.ButtonDropDown.Visible = True
        Me.dt_ymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dt_ymd.IsPopupCalendarOpen = False
        Me.dt_ymd.Location = New System.Drawing.Point(89, 20)
        '
        '
        '
        Me.dt_ymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_ymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_ymd.MonthCalendar.ClearButtonVisible = True
        Me.dt_ymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt_ymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_ymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt_ymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_ymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_ymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_ymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_ymd.MonthCalendar.DisplayMonth = New Date(2017, 6, 1, 0, 0, 0, 0)
        Me.dt_ymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_ymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_ymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_ymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_ymd.MonthCalendar.TodayButtonVisible = True
        Me.dt_ymd.Name = "dt_ymd"
        Me.dt_ymd.Size = New System.Drawing.Size(121, 21)
        Me.dt_ymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.dt_ymd.TabIndex = 0
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "자료이동"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.spr_dmRegistration)
        Me.SuperTabControlPanel2.Controls.Add(Me.PanelEx4)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(1109, 587)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        '
        'spr_dmRegistration
        '
        Me.spr_dmRegistration.AccessibleDescription = "spr_dmRegistration, Sheet1, Row 0, Column 0, "
        Me.spr_dmRegistration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr_dmRegistration.FocusRenderer = EnhancedFocusIndicatorRenderer35
    End Sub

End Class
