<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSMSMessage
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSMSMessage))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.sprSMSMsg = New FarPoint.Win.Spread.FpSpread()
        Me.sprSMSMsg_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.FpS_Message = New FarPoint.Win.Spread.FpSpread()
        Me.FpS_Message_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtMsgMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtMsgCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMessage = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lab_SMS_Ment8 = New DevComponents.DotNetBar.LabelX()
        Me.lab_SMS_Ment7 = New DevComponents.DotNetBar.LabelX()
        Me.lab_SMS_Ment6 = New DevComponents.DotNetBar.LabelX()
        Me.lab_SMS_Ment5 = New DevComponents.DotNetBar.LabelX()
        Me.lab_SMS_Ment4 = New DevComponents.DotNetBar.LabelX()
        Me.lab_SMS_Ment3 = New DevComponents.DotNetBar.LabelX()
        Me.lab_SMS_Ment2 = New DevComponents.DotNetBar.LabelX()
        Me.lab_SMS_Ment1 = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.cmdSend = New DevComponents.DotNetBar.ButtonX()
        Me.btn_Save = New DevComponents.DotNetBar.ButtonX()
        Me.btn_Delete = New DevComponents.DotNetBar.ButtonX()
        Me.cmdCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btn_Exit = New DevComponents.DotNetBar.ButtonX()
        Me.chkKibon = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PanelEx1.SuspendLayout()
        CType(Me.sprSMSMsg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSMSMsg_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx5.SuspendLayout()
        CType(Me.FpS_Message, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpS_Message_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx1.Controls.Add(Me.sprSMSMsg)
        Me.PanelEx1.Controls.Add(Me.PanelEx5)
        Me.PanelEx1.Controls.Add(Me.PanelEx2)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(628, 570)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 211
        Me.PanelEx1.Text = "PanelEx1"
        '
        'sprSMSMsg
        '
        Me.sprSMSMsg.AccessibleDescription = ""
        Me.sprSMSMsg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSMSMsg.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.sprSMSMsg.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSMSMsg.HorizontalScrollBar.Name = ""
        Me.sprSMSMsg.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.sprSMSMsg.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprSMSMsg.Location = New System.Drawing.Point(0, 360)
        Me.sprSMSMsg.Name = "sprSMSMsg"
        Me.sprSMSMsg.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSMSMsg_Sheet1})
        Me.sprSMSMsg.Size = New System.Drawing.Size(628, 210)
        Me.sprSMSMsg.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprSMSMsg.TabIndex = 207
        Me.sprSMSMsg.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSMSMsg.VerticalScrollBar.Name = ""
        Me.sprSMSMsg.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
        '
        'sprSMSMsg_Sheet1
        '
        Me.sprSMSMsg_Sheet1.Reset()
        Me.sprSMSMsg_Sheet1.SheetName = "Sheet1"
        Me.sprSMSMsg_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '데이터 원본 준비.
        Me.sprSMSMsg_Sheet1.ColumnCount = 4
        Me.sprSMSMsg_Sheet1.RowCount = 0
        Me.sprSMSMsg_Sheet1.ActiveColumnIndex = -1
        Me.sprSMSMsg_Sheet1.ActiveRowIndex = -1
        Me.sprSMSMsg_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprSMSMsg_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSMSMsg_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSMSMsg_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSMSMsg_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSMSMsg_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSMSMsg_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprSMSMsg_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSMSMsg_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSMSMsg_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSMSMsg_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSMSMsg_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSMSMsg_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSMSMsg_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSMSMsg_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSMSMsg_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSMSMsg_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSMSMsg_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "기본"
        Me.sprSMSMsg_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.sprSMSMsg_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "명칭"
        Me.sprSMSMsg_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "메세지"
        Me.sprSMSMsg_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSMSMsg_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSMSMsg_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSMSMsg_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSMSMsg_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSMSMsg_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprSMSMsg_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSMSMsg_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSMSMsg_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSMSMsg_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprSMSMsg_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSMSMsg_Sheet1.Columns.Get(0).Label = "기본"
        Me.sprSMSMsg_Sheet1.Columns.Get(0).Tag = "기본"
        Me.sprSMSMsg_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSMSMsg_Sheet1.Columns.Get(0).Width = 30.0!
        Me.sprSMSMsg_Sheet1.Columns.Get(1).Label = "코드"
        Me.sprSMSMsg_Sheet1.Columns.Get(1).Locked = True
        Me.sprSMSMsg_Sheet1.Columns.Get(1).Tag = "코드"
        Me.sprSMSMsg_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSMSMsg_Sheet1.Columns.Get(1).Width = 79.0!
        Me.sprSMSMsg_Sheet1.Columns.Get(2).Label = "명칭"
        Me.sprSMSMsg_Sheet1.Columns.Get(2).Locked = True
        Me.sprSMSMsg_Sheet1.Columns.Get(2).Tag = "명칭"
        Me.sprSMSMsg_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSMSMsg_Sheet1.Columns.Get(2).Width = 79.0!
        Me.sprSMSMsg_Sheet1.Columns.Get(3).Label = "메세지"
        Me.sprSMSMsg_Sheet1.Columns.Get(3).Locked = True
        Me.sprSMSMsg_Sheet1.Columns.Get(3).Tag = "메세지"
        Me.sprSMSMsg_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSMSMsg_Sheet1.Columns.Get(3).Width = 380.0!
        Me.sprSMSMsg_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSMSMsg_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSMSMsg_Sheet1.DefaultStyle.Locked = False
        Me.sprSMSMsg_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSMSMsg_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSMSMsg_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSMSMsg_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSMSMsg_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSMSMsg_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprSMSMsg_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSMSMsg_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSMSMsg_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSMSMsg_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSMSMsg_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSMSMsg_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSMSMsg_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprSMSMsg_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSMSMsg_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSMSMsg_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprSMSMsg_Sheet1.Protect = True
        Me.sprSMSMsg_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSMSMsg_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSMSMsg_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSMSMsg_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSMSMsg_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSMSMsg_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSMSMsg_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprSMSMsg_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSMSMsg_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSMSMsg_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSMSMsg_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSMSMsg_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSMSMsg_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSMSMsg_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSMSMsg_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprSMSMsg_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSMSMsg_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprSMSMsg_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx5.Controls.Add(Me.FpS_Message)
        Me.PanelEx5.Controls.Add(Me.GroupBox6)
        Me.PanelEx5.Controls.Add(Me.txtMessage)
        Me.PanelEx5.Controls.Add(Me.GroupBox2)
        Me.PanelEx5.Controls.Add(Me.PictureBox1)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx5.Location = New System.Drawing.Point(0, 52)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(628, 308)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.Color = System.Drawing.Color.Navy
        Me.PanelEx5.Style.BorderSide = CType(4, DevComponents.DotNetBar.eBorderSide)
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 206
        '
        'FpS_Message
        '
        Me.FpS_Message.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, ☆"
        Me.FpS_Message.AllowRowMove = True
        Me.FpS_Message.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FpS_Message.ClipboardPasteToFill = True
        Me.FpS_Message.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.FpS_Message.Location = New System.Drawing.Point(404, 6)
        Me.FpS_Message.Name = "FpS_Message"
        Me.FpS_Message.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.FpS_Message_Sheet1})
        Me.FpS_Message.Size = New System.Drawing.Size(205, 295)
        Me.FpS_Message.TabIndex = 59
        '
        'FpS_Message_Sheet1
        '
        Me.FpS_Message_Sheet1.Reset()
        Me.FpS_Message_Sheet1.SheetName = "Sheet1"
        Me.FpS_Message_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.FpS_Message_Sheet1.ColumnCount = 10
        Me.FpS_Message_Sheet1.RowCount = 57
        Me.FpS_Message_Sheet1.Cells.Get(0, 0).Value = "☆"
        Me.FpS_Message_Sheet1.Cells.Get(0, 1).Value = "★"
        Me.FpS_Message_Sheet1.Cells.Get(0, 2).Value = "○"
        Me.FpS_Message_Sheet1.Cells.Get(0, 3).Value = "●"
        Me.FpS_Message_Sheet1.Cells.Get(0, 4).Value = "◎"
        Me.FpS_Message_Sheet1.Cells.Get(0, 5).Value = "◇"
        Me.FpS_Message_Sheet1.Cells.Get(0, 6).Value = "◆"
        Me.FpS_Message_Sheet1.Cells.Get(0, 7).Value = "□"
        Me.FpS_Message_Sheet1.Cells.Get(0, 8).Value = "■"
        Me.FpS_Message_Sheet1.Cells.Get(0, 9).Value = "△"
        Me.FpS_Message_Sheet1.Cells.Get(1, 0).Value = "▲"
        Me.FpS_Message_Sheet1.Cells.Get(1, 1).Value = "▽"
        Me.FpS_Message_Sheet1.Cells.Get(1, 2).Value = "▼"
        Me.FpS_Message_Sheet1.Cells.Get(1, 3).Value = "→"
        Me.FpS_Message_Sheet1.Cells.Get(1, 4).Value = "←"
        Me.FpS_Message_Sheet1.Cells.Get(1, 5).Value = "↑"
        Me.FpS_Message_Sheet1.Cells.Get(1, 6).Value = "↓"
        Me.FpS_Message_Sheet1.Cells.Get(1, 7).Value = "↔"
        Me.FpS_Message_Sheet1.Cells.Get(1, 8).Value = "〓"
        Me.FpS_Message_Sheet1.Cells.Get(1, 9).Value = "≪"
        Me.FpS_Message_Sheet1.Cells.Get(2, 0).Value = "≫"
        Me.FpS_Message_Sheet1.Cells.Get(2, 1).Value = "√"
        Me.FpS_Message_Sheet1.Cells.Get(2, 2).Value = "∽"
        Me.FpS_Message_Sheet1.Cells.Get(2, 3).Value = "∝"
        Me.FpS_Message_Sheet1.Cells.Get(2, 4).Value = "∵"
        Me.FpS_Message_Sheet1.Cells.Get(2, 5).Value = "∫"
        Me.FpS_Message_Sheet1.Cells.Get(2, 6).Value = "∬"
        Me.FpS_Message_Sheet1.Cells.Get(2, 7).Value = "∈"
        Me.FpS_Message_Sheet1.Cells.Get(2, 8).Value = "∋"
        Me.FpS_Message_Sheet1.Cells.Get(2, 9).Value = "⊆"
        Me.FpS_Message_Sheet1.Cells.Get(3, 0).Value = "⊇"
        Me.FpS_Message_Sheet1.Cells.Get(3, 1).Value = "⊂"
        Me.FpS_Message_Sheet1.Cells.Get(3, 2).Value = "⊃"
        Me.FpS_Message_Sheet1.Cells.Get(3, 3).Value = "∪"
        Me.FpS_Message_Sheet1.Cells.Get(3, 4).Value = "∩"
        Me.FpS_Message_Sheet1.Cells.Get(3, 5).Value = "∧"
        Me.FpS_Message_Sheet1.Cells.Get(3, 6).Value = "∨"
        Me.FpS_Message_Sheet1.Cells.Get(3, 7).Value = "￢"
        Me.FpS_Message_Sheet1.Cells.Get(3, 8).Value = "⇒"
        Me.FpS_Message_Sheet1.Cells.Get(3, 9).Value = "⇔"
        Me.FpS_Message_Sheet1.Cells.Get(4, 0).Value = "∀"
        Me.FpS_Message_Sheet1.Cells.Get(4, 1).Value = "∃"
        Me.FpS_Message_Sheet1.Cells.Get(4, 2).Value = "´"
        Me.FpS_Message_Sheet1.Cells.Get(4, 3).Value = "～"
        Me.FpS_Message_Sheet1.Cells.Get(4, 4).Value = "ˇ"
        Me.FpS_Message_Sheet1.Cells.Get(4, 5).Value = "˘"
        Me.FpS_Message_Sheet1.Cells.Get(4, 6).Value = "˝"
        Me.FpS_Message_Sheet1.Cells.Get(4, 7).Value = "˚"
        Me.FpS_Message_Sheet1.Cells.Get(4, 8).Value = "˙"
        Me.FpS_Message_Sheet1.Cells.Get(4, 9).Value = "¸"
        Me.FpS_Message_Sheet1.Cells.Get(5, 0).Value = "˛"
        Me.FpS_Message_Sheet1.Cells.Get(5, 1).Value = "¡"
        Me.FpS_Message_Sheet1.Cells.Get(5, 2).Value = "¿"
        Me.FpS_Message_Sheet1.Cells.Get(5, 3).Value = "ː"
        Me.FpS_Message_Sheet1.Cells.Get(5, 4).Value = "∮"
        Me.FpS_Message_Sheet1.Cells.Get(5, 5).Value = "∑"
        Me.FpS_Message_Sheet1.Cells.Get(5, 6).Value = "∏"
        Me.FpS_Message_Sheet1.Cells.Get(5, 7).Value = "¤"
        Me.FpS_Message_Sheet1.Cells.Get(5, 8).Value = "℉"
        Me.FpS_Message_Sheet1.Cells.Get(5, 9).Value = "‰"
        Me.FpS_Message_Sheet1.Cells.Get(6, 0).Value = "◁"
        Me.FpS_Message_Sheet1.Cells.Get(6, 1).Value = "◀"
        Me.FpS_Message_Sheet1.Cells.Get(6, 2).Value = "▷"
        Me.FpS_Message_Sheet1.Cells.Get(6, 3).Value = "▶"
        Me.FpS_Message_Sheet1.Cells.Get(6, 4).Value = "♤"
        Me.FpS_Message_Sheet1.Cells.Get(6, 5).Value = "♠"
        Me.FpS_Message_Sheet1.Cells.Get(6, 6).Value = "♡"
        Me.FpS_Message_Sheet1.Cells.Get(6, 7).Value = "♥"
        Me.FpS_Message_Sheet1.Cells.Get(6, 8).Value = "♧"
        Me.FpS_Message_Sheet1.Cells.Get(6, 9).Value = "♣"
        Me.FpS_Message_Sheet1.Cells.Get(7, 0).Value = "⊙"
        Me.FpS_Message_Sheet1.Cells.Get(7, 1).Value = "◈"
        Me.FpS_Message_Sheet1.Cells.Get(7, 2).Value = "▣"
        Me.FpS_Message_Sheet1.Cells.Get(7, 3).Value = "◐"
        Me.FpS_Message_Sheet1.Cells.Get(7, 4).Value = "◑"
        Me.FpS_Message_Sheet1.Cells.Get(7, 5).Value = "▒"
        Me.FpS_Message_Sheet1.Cells.Get(7, 6).Value = "▤"
        Me.FpS_Message_Sheet1.Cells.Get(7, 7).Value = "▥"
        Me.FpS_Message_Sheet1.Cells.Get(7, 8).Value = "▨"
        Me.FpS_Message_Sheet1.Cells.Get(7, 9).Value = "▧"
        Me.FpS_Message_Sheet1.Cells.Get(8, 0).Value = "▦"
        Me.FpS_Message_Sheet1.Cells.Get(8, 1).Value = "▩"
        Me.FpS_Message_Sheet1.Cells.Get(8, 2).Value = "♨"
        Me.FpS_Message_Sheet1.Cells.Get(8, 3).Value = "☏"
        Me.FpS_Message_Sheet1.Cells.Get(8, 4).Value = "☎"
        Me.FpS_Message_Sheet1.Cells.Get(8, 5).Value = "☜"
        Me.FpS_Message_Sheet1.Cells.Get(8, 6).Value = "☞"
        Me.FpS_Message_Sheet1.Cells.Get(8, 7).Value = "¶"
        Me.FpS_Message_Sheet1.Cells.Get(8, 8).Value = "†"
        Me.FpS_Message_Sheet1.Cells.Get(8, 9).Value = "‡"
        Me.FpS_Message_Sheet1.Cells.Get(9, 0).Value = "↕"
        Me.FpS_Message_Sheet1.Cells.Get(9, 1).Value = "↗"
        Me.FpS_Message_Sheet1.Cells.Get(9, 2).Value = "↙"
        Me.FpS_Message_Sheet1.Cells.Get(9, 3).Value = "↖"
        Me.FpS_Message_Sheet1.Cells.Get(9, 4).Value = "↘"
        Me.FpS_Message_Sheet1.Cells.Get(9, 5).Value = "♭"
        Me.FpS_Message_Sheet1.Cells.Get(9, 6).Value = "♩"
        Me.FpS_Message_Sheet1.Cells.Get(9, 7).Value = "♪"
        Me.FpS_Message_Sheet1.Cells.Get(9, 8).Value = "♬"
        Me.FpS_Message_Sheet1.Cells.Get(9, 9).Value = "㉿"
        Me.FpS_Message_Sheet1.Cells.Get(10, 0).Value = "㈜"
        Me.FpS_Message_Sheet1.Cells.Get(10, 1).Value = "№"
        Me.FpS_Message_Sheet1.Cells.Get(10, 2).Value = "㏇"
        Me.FpS_Message_Sheet1.Cells.Get(10, 3).Value = "™"
        Me.FpS_Message_Sheet1.Cells.Get(10, 4).Value = "㏂"
        Me.FpS_Message_Sheet1.Cells.Get(10, 5).Value = "㏘"
        Me.FpS_Message_Sheet1.Cells.Get(10, 6).Value = "℡"
        Me.FpS_Message_Sheet1.Cells.Get(10, 7).Value = "！"
        Me.FpS_Message_Sheet1.Cells.Get(10, 8).Value = """"
        Me.FpS_Message_Sheet1.Cells.Get(10, 9).Value = "＃"
        Me.FpS_Message_Sheet1.Cells.Get(11, 0).Value = "＄"
        Me.FpS_Message_Sheet1.Cells.Get(11, 1).Value = "％"
        Me.FpS_Message_Sheet1.Cells.Get(11, 2).Value = "＆"
        Me.FpS_Message_Sheet1.Cells.Get(11, 3).Value = "＇"
        Me.FpS_Message_Sheet1.Cells.Get(11, 4).Value = "（"
        Me.FpS_Message_Sheet1.Cells.Get(11, 5).Value = "）"
        Me.FpS_Message_Sheet1.Cells.Get(11, 6).Value = "＊"
        Me.FpS_Message_Sheet1.Cells.Get(11, 7).Value = "＋"
        Me.FpS_Message_Sheet1.Cells.Get(11, 8).Value = "，"
        Me.FpS_Message_Sheet1.Cells.Get(11, 9).Value = "－"
        Me.FpS_Message_Sheet1.Cells.Get(12, 0).Value = "．"
        Me.FpS_Message_Sheet1.Cells.Get(12, 1).Value = "／"
        Me.FpS_Message_Sheet1.Cells.Get(12, 2).Value = "："
        Me.FpS_Message_Sheet1.Cells.Get(12, 3).Value = "；"
        Me.FpS_Message_Sheet1.Cells.Get(12, 4).Value = "＜"
        Me.FpS_Message_Sheet1.Cells.Get(12, 5).Value = "＝"
        Me.FpS_Message_Sheet1.Cells.Get(12, 6).Value = "＞"
        Me.FpS_Message_Sheet1.Cells.Get(12, 7).Value = "？"
        Me.FpS_Message_Sheet1.Cells.Get(12, 8).Value = "＠"
        Me.FpS_Message_Sheet1.Cells.Get(12, 9).Value = "［"
        Me.FpS_Message_Sheet1.Cells.Get(13, 0).Value = "￦"
        Me.FpS_Message_Sheet1.Cells.Get(13, 1).Value = "］"
        Me.FpS_Message_Sheet1.Cells.Get(13, 2).Value = "＾"
        Me.FpS_Message_Sheet1.Cells.Get(13, 3).Value = "＿"
        Me.FpS_Message_Sheet1.Cells.Get(13, 4).Value = "｀"
        Me.FpS_Message_Sheet1.Cells.Get(13, 5).Value = "｛"
        Me.FpS_Message_Sheet1.Cells.Get(13, 6).Value = "｜"
        Me.FpS_Message_Sheet1.Cells.Get(13, 7).Value = "｝"
        Me.FpS_Message_Sheet1.Cells.Get(13, 8).Value = "。"
        Me.FpS_Message_Sheet1.Cells.Get(13, 9).Value = "·"
        Me.FpS_Message_Sheet1.Cells.Get(14, 0).Value = "‥"
        Me.FpS_Message_Sheet1.Cells.Get(14, 1).Value = "…"
        Me.FpS_Message_Sheet1.Cells.Get(14, 2).Value = "¨"
        Me.FpS_Message_Sheet1.Cells.Get(14, 3).Value = "〃"
        Me.FpS_Message_Sheet1.Cells.Get(14, 4).Value = ChrW(&HAD).ToString()
        Me.FpS_Message_Sheet1.Cells.Get(14, 5).Value = "―"
        Me.FpS_Message_Sheet1.Cells.Get(14, 6).Value = "∥"
        Me.FpS_Message_Sheet1.Cells.Get(14, 7).Value = "＼"
        Me.FpS_Message_Sheet1.Cells.Get(14, 8).Value = "∼"
        Me.FpS_Message_Sheet1.Cells.Get(14, 9).Value = "‘"
        Me.FpS_Message_Sheet1.Cells.Get(15, 0).Value = "’"
        Me.FpS_Message_Sheet1.Cells.Get(15, 1).Value = """"
        Me.FpS_Message_Sheet1.Cells.Get(15, 2).Value = """"
        Me.FpS_Message_Sheet1.Cells.Get(15, 3).Value = "〔"
        Me.FpS_Message_Sheet1.Cells.Get(15, 4).Value = "〕"
        Me.FpS_Message_Sheet1.Cells.Get(15, 5).Value = "〈"
        Me.FpS_Message_Sheet1.Cells.Get(15, 6).Value = "〉"
        Me.FpS_Message_Sheet1.Cells.Get(15, 7).Value = "《"
        Me.FpS_Message_Sheet1.Cells.Get(15, 8).Value = "》"
        Me.FpS_Message_Sheet1.Cells.Get(15, 9).Value = "「"
        Me.FpS_Message_Sheet1.Cells.Get(16, 0).Value = "」"
        Me.FpS_Message_Sheet1.Cells.Get(16, 1).Value = "『"
        Me.FpS_Message_Sheet1.Cells.Get(16, 2).Value = "』"
        Me.FpS_Message_Sheet1.Cells.Get(16, 3).Value = "【"
        Me.FpS_Message_Sheet1.Cells.Get(16, 4).Value = "】"
        Me.FpS_Message_Sheet1.Cells.Get(16, 5).Value = "±"
        Me.FpS_Message_Sheet1.Cells.Get(16, 6).Value = "×"
        Me.FpS_Message_Sheet1.Cells.Get(16, 7).Value = "÷"
        Me.FpS_Message_Sheet1.Cells.Get(16, 8).Value = "≠"
        Me.FpS_Message_Sheet1.Cells.Get(16, 9).Value = "≤"
        Me.FpS_Message_Sheet1.Cells.Get(17, 0).Value = "≥"
        Me.FpS_Message_Sheet1.Cells.Get(17, 1).Value = "∞"
        Me.FpS_Message_Sheet1.Cells.Get(17, 2).Value = "∴"
        Me.FpS_Message_Sheet1.Cells.Get(17, 3).Value = "°"
        Me.FpS_Message_Sheet1.Cells.Get(17, 4).Value = "′"
        Me.FpS_Message_Sheet1.Cells.Get(17, 5).Value = "″"
        Me.FpS_Message_Sheet1.Cells.Get(17, 6).Value = "℃"
        Me.FpS_Message_Sheet1.Cells.Get(17, 7).Value = "Å"
        Me.FpS_Message_Sheet1.Cells.Get(17, 8).Value = "￠"
        Me.FpS_Message_Sheet1.Cells.Get(17, 9).Value = "￡"
        Me.FpS_Message_Sheet1.Cells.Get(18, 0).Value = "￥"
        Me.FpS_Message_Sheet1.Cells.Get(18, 1).Value = "♂"
        Me.FpS_Message_Sheet1.Cells.Get(18, 2).Value = "♀"
        Me.FpS_Message_Sheet1.Cells.Get(18, 3).Value = "∠"
        Me.FpS_Message_Sheet1.Cells.Get(18, 4).Value = "⊥"
        Me.FpS_Message_Sheet1.Cells.Get(18, 5).Value = "⌒"
        Me.FpS_Message_Sheet1.Cells.Get(18, 6).Value = "∂"
        Me.FpS_Message_Sheet1.Cells.Get(18, 7).Value = "≡"
        Me.FpS_Message_Sheet1.Cells.Get(18, 8).Value = "≒"
        Me.FpS_Message_Sheet1.Cells.Get(18, 9).Value = "§"
        Me.FpS_Message_Sheet1.Cells.Get(19, 0).Value = "※"
        Me.FpS_Message_Sheet1.Cells.Get(19, 1).Value = "ⅰ"
        Me.FpS_Message_Sheet1.Cells.Get(19, 2).Value = "ⅱ"
        Me.FpS_Message_Sheet1.Cells.Get(19, 3).Value = "ⅲ"
        Me.FpS_Message_Sheet1.Cells.Get(19, 4).Value = "ⅳ"
        Me.FpS_Message_Sheet1.Cells.Get(19, 5).Value = "ⅴ"
        Me.FpS_Message_Sheet1.Cells.Get(19, 6).Value = "ⅵ"
        Me.FpS_Message_Sheet1.Cells.Get(19, 7).Value = "ⅶ"
        Me.FpS_Message_Sheet1.Cells.Get(19, 8).Value = "ⅷ"
        Me.FpS_Message_Sheet1.Cells.Get(19, 9).Value = "ⅸ"
        Me.FpS_Message_Sheet1.Cells.Get(20, 0).Value = "ⅹ"
        Me.FpS_Message_Sheet1.Cells.Get(20, 1).Value = "Ⅰ"
        Me.FpS_Message_Sheet1.Cells.Get(20, 2).Value = "Ⅱ"
        Me.FpS_Message_Sheet1.Cells.Get(20, 3).Value = "Ⅲ"
        Me.FpS_Message_Sheet1.Cells.Get(20, 4).Value = "Ⅳ"
        Me.FpS_Message_Sheet1.Cells.Get(20, 5).Value = "Ⅴ"
        Me.FpS_Message_Sheet1.Cells.Get(20, 6).Value = "Ⅵ"
        Me.FpS_Message_Sheet1.Cells.Get(20, 7).Value = "Ⅶ"
        Me.FpS_Message_Sheet1.Cells.Get(20, 8).Value = "Ⅷ"
        Me.FpS_Message_Sheet1.Cells.Get(20, 9).Value = "Ⅸ"
        Me.FpS_Message_Sheet1.Cells.Get(21, 0).Value = "Ⅹ"
        Me.FpS_Message_Sheet1.Cells.Get(21, 1).Value = "Α"
        Me.FpS_Message_Sheet1.Cells.Get(21, 2).Value = "Β"
        Me.FpS_Message_Sheet1.Cells.Get(21, 3).Value = "Γ"
        Me.FpS_Message_Sheet1.Cells.Get(21, 4).Value = "Δ"
        Me.FpS_Message_Sheet1.Cells.Get(21, 5).Value = "Ε"
        Me.FpS_Message_Sheet1.Cells.Get(21, 6).Value = "Ζ"
        Me.FpS_Message_Sheet1.Cells.Get(21, 7).Value = "Η"
        Me.FpS_Message_Sheet1.Cells.Get(21, 8).Value = "Θ"
        Me.FpS_Message_Sheet1.Cells.Get(21, 9).Value = "Ι"
        Me.FpS_Message_Sheet1.Cells.Get(22, 0).Value = "Κ"
        Me.FpS_Message_Sheet1.Cells.Get(22, 1).Value = "Λ"
        Me.FpS_Message_Sheet1.Cells.Get(22, 2).Value = "Μ"
        Me.FpS_Message_Sheet1.Cells.Get(22, 3).Value = "Ν"
        Me.FpS_Message_Sheet1.Cells.Get(22, 4).Value = "Ξ"
        Me.FpS_Message_Sheet1.Cells.Get(22, 5).Value = "Π"
        Me.FpS_Message_Sheet1.Cells.Get(22, 6).Value = "Ρ"
        Me.FpS_Message_Sheet1.Cells.Get(22, 7).Value = "Σ"
        Me.FpS_Message_Sheet1.Cells.Get(22, 8).Value = "Τ"
        Me.FpS_Message_Sheet1.Cells.Get(22, 9).Value = "Υ"
        Me.FpS_Message_Sheet1.Cells.Get(23, 0).Value = "Φ"
        Me.FpS_Message_Sheet1.Cells.Get(23, 1).Value = "Χ"
        Me.FpS_Message_Sheet1.Cells.Get(23, 2).Value = "Ψ"
        Me.FpS_Message_Sheet1.Cells.Get(23, 3).Value = "Ω"
        Me.FpS_Message_Sheet1.Cells.Get(23, 4).Value = "α"
        Me.FpS_Message_Sheet1.Cells.Get(23, 5).Value = "β"
        Me.FpS_Message_Sheet1.Cells.Get(23, 6).Value = "γ"
        Me.FpS_Message_Sheet1.Cells.Get(23, 7).Value = "δ"
        Me.FpS_Message_Sheet1.Cells.Get(23, 8).Value = "ε"
        Me.FpS_Message_Sheet1.Cells.Get(23, 9).Value = "ζ"
        Me.FpS_Message_Sheet1.Cells.Get(24, 0).Value = "η"
        Me.FpS_Message_Sheet1.Cells.Get(24, 1).Value = "ι"
        Me.FpS_Message_Sheet1.Cells.Get(24, 2).Value = "κ"
        Me.FpS_Message_Sheet1.Cells.Get(24, 3).Value = "λ"
        Me.FpS_Message_Sheet1.Cells.Get(24, 4).Value = "μ"
        Me.FpS_Message_Sheet1.Cells.Get(24, 5).Value = "ν"
        Me.FpS_Message_Sheet1.Cells.Get(24, 6).Value = "ξ"
        Me.FpS_Message_Sheet1.Cells.Get(24, 7).Value = "ο"
        Me.FpS_Message_Sheet1.Cells.Get(24, 8).Value = "π"
        Me.FpS_Message_Sheet1.Cells.Get(24, 9).Value = "ρ"
        Me.FpS_Message_Sheet1.Cells.Get(25, 0).Value = "σ"
        Me.FpS_Message_Sheet1.Cells.Get(25, 1).Value = "τ"
        Me.FpS_Message_Sheet1.Cells.Get(25, 2).Value = "υ"
        Me.FpS_Message_Sheet1.Cells.Get(25, 3).Value = "φ"
        Me.FpS_Message_Sheet1.Cells.Get(25, 4).Value = "χ"
        Me.FpS_Message_Sheet1.Cells.Get(25, 5).Value = "ψ"
        Me.FpS_Message_Sheet1.Cells.Get(25, 6).Value = "ω"
        Me.FpS_Message_Sheet1.Cells.Get(25, 7).Value = "─"
        Me.FpS_Message_Sheet1.Cells.Get(25, 8).Value = "│"
        Me.FpS_Message_Sheet1.Cells.Get(25, 9).Value = "┌"
        Me.FpS_Message_Sheet1.Cells.Get(26, 0).Value = "┐"
        Me.FpS_Message_Sheet1.Cells.Get(26, 1).Value = "┘"
        Me.FpS_Message_Sheet1.Cells.Get(26, 2).Value = "└"
        Me.FpS_Message_Sheet1.Cells.Get(26, 3).Value = "├"
        Me.FpS_Message_Sheet1.Cells.Get(26, 4).Value = "┬"
        Me.FpS_Message_Sheet1.Cells.Get(26, 5).Value = "┤"
        Me.FpS_Message_Sheet1.Cells.Get(26, 6).Value = "┴"
        Me.FpS_Message_Sheet1.Cells.Get(26, 7).Value = "┼"
        Me.FpS_Message_Sheet1.Cells.Get(26, 8).Value = "㎕"
        Me.FpS_Message_Sheet1.Cells.Get(26, 9).Value = "㎖"
        Me.FpS_Message_Sheet1.Cells.Get(27, 0).Value = "㎗"
        Me.FpS_Message_Sheet1.Cells.Get(27, 1).Value = "ℓ"
        Me.FpS_Message_Sheet1.Cells.Get(27, 2).Value = "㎘"
        Me.FpS_Message_Sheet1.Cells.Get(27, 3).Value = "㏄"
        Me.FpS_Message_Sheet1.Cells.Get(27, 4).Value = "㎣"
        Me.FpS_Message_Sheet1.Cells.Get(27, 5).Value = "㎤"
        Me.FpS_Message_Sheet1.Cells.Get(27, 6).Value = "㎥"
        Me.FpS_Message_Sheet1.Cells.Get(27, 7).Value = "㎦"
        Me.FpS_Message_Sheet1.Cells.Get(27, 8).Value = "㎙"
        Me.FpS_Message_Sheet1.Cells.Get(27, 9).Value = "㎚"
        Me.FpS_Message_Sheet1.Cells.Get(28, 0).Value = "㎛"
        Me.FpS_Message_Sheet1.Cells.Get(28, 1).Value = "㎜"
        Me.FpS_Message_Sheet1.Cells.Get(28, 2).Value = "㎝"
        Me.FpS_Message_Sheet1.Cells.Get(28, 3).Value = "㎞"
        Me.FpS_Message_Sheet1.Cells.Get(28, 4).Value = "㎟"
        Me.FpS_Message_Sheet1.Cells.Get(28, 5).Value = "㎠"
        Me.FpS_Message_Sheet1.Cells.Get(28, 6).Value = "㎡"
        Me.FpS_Message_Sheet1.Cells.Get(28, 7).Value = "㎢"
        Me.FpS_Message_Sheet1.Cells.Get(28, 8).Value = "㏊"
        Me.FpS_Message_Sheet1.Cells.Get(28, 9).Value = "㎍"
        Me.FpS_Message_Sheet1.Cells.Get(29, 0).Value = "㎎"
        Me.FpS_Message_Sheet1.Cells.Get(29, 1).Value = "㎏"
        Me.FpS_Message_Sheet1.Cells.Get(29, 2).Value = "㏏"
        Me.FpS_Message_Sheet1.Cells.Get(29, 3).Value = "㎈"
        Me.FpS_Message_Sheet1.Cells.Get(29, 4).Value = "㎉"
        Me.FpS_Message_Sheet1.Cells.Get(29, 5).Value = "㏈"
        Me.FpS_Message_Sheet1.Cells.Get(29, 6).Value = "㎧"
        Me.FpS_Message_Sheet1.Cells.Get(29, 7).Value = "㎨"
        Me.FpS_Message_Sheet1.Cells.Get(29, 8).Value = "㎰"
        Me.FpS_Message_Sheet1.Cells.Get(29, 9).Value = "㎱"
        Me.FpS_Message_Sheet1.Cells.Get(30, 0).Value = "㎲"
        Me.FpS_Message_Sheet1.Cells.Get(30, 1).Value = "㎳"
        Me.FpS_Message_Sheet1.Cells.Get(30, 2).Value = "㎴"
        Me.FpS_Message_Sheet1.Cells.Get(30, 3).Value = "㎵"
        Me.FpS_Message_Sheet1.Cells.Get(30, 4).Value = "㎶"
        Me.FpS_Message_Sheet1.Cells.Get(30, 5).Value = "㎷"
        Me.FpS_Message_Sheet1.Cells.Get(30, 6).Value = "㎸"
        Me.FpS_Message_Sheet1.Cells.Get(30, 7).Value = "㎹"
        Me.FpS_Message_Sheet1.Cells.Get(30, 8).Value = "㎀"
        Me.FpS_Message_Sheet1.Cells.Get(30, 9).Value = "㎁"
        Me.FpS_Message_Sheet1.Cells.Get(31, 0).Value = "㎂"
        Me.FpS_Message_Sheet1.Cells.Get(31, 1).Value = "㎃"
        Me.FpS_Message_Sheet1.Cells.Get(31, 2).Value = "㎄"
        Me.FpS_Message_Sheet1.Cells.Get(31, 3).Value = "㎺"
        Me.FpS_Message_Sheet1.Cells.Get(31, 4).Value = "㎻"
        Me.FpS_Message_Sheet1.Cells.Get(31, 5).Value = "㎼"
        Me.FpS_Message_Sheet1.Cells.Get(31, 6).Value = "㎽"
        Me.FpS_Message_Sheet1.Cells.Get(31, 7).Value = "㎾"
        Me.FpS_Message_Sheet1.Cells.Get(31, 8).Value = "㎿"
        Me.FpS_Message_Sheet1.Cells.Get(31, 9).Value = "㎐"
        Me.FpS_Message_Sheet1.Cells.Get(32, 0).Value = "㎑"
        Me.FpS_Message_Sheet1.Cells.Get(32, 1).Value = "㎒"
        Me.FpS_Message_Sheet1.Cells.Get(32, 2).Value = "㎓"
        Me.FpS_Message_Sheet1.Cells.Get(32, 3).Value = "㎔"
        Me.FpS_Message_Sheet1.Cells.Get(32, 4).Value = "Ω"
        Me.FpS_Message_Sheet1.Cells.Get(32, 5).Value = "㏀"
        Me.FpS_Message_Sheet1.Cells.Get(32, 6).Value = "㏁"
        Me.FpS_Message_Sheet1.Cells.Get(32, 7).Value = "㎊"
        Me.FpS_Message_Sheet1.Cells.Get(32, 8).Value = "㎋"
        Me.FpS_Message_Sheet1.Cells.Get(32, 9).Value = "㎌"
        Me.FpS_Message_Sheet1.Cells.Get(33, 0).Value = "㏖"
        Me.FpS_Message_Sheet1.Cells.Get(33, 1).Value = "㏅"
        Me.FpS_Message_Sheet1.Cells.Get(33, 2).Value = "㎭"
        Me.FpS_Message_Sheet1.Cells.Get(33, 3).Value = "㎮"
        Me.FpS_Message_Sheet1.Cells.Get(33, 4).Value = "㎯"
        Me.FpS_Message_Sheet1.Cells.Get(33, 5).Value = "㏛"
        Me.FpS_Message_Sheet1.Cells.Get(33, 6).Value = "㎩"
        Me.FpS_Message_Sheet1.Cells.Get(33, 7).Value = "㎪"
        Me.FpS_Message_Sheet1.Cells.Get(33, 8).Value = "㎫"
        Me.FpS_Message_Sheet1.Cells.Get(33, 9).Value = "㎬"
        Me.FpS_Message_Sheet1.Cells.Get(34, 0).Value = "㏝"
        Me.FpS_Message_Sheet1.Cells.Get(34, 1).Value = "㏐"
        Me.FpS_Message_Sheet1.Cells.Get(34, 2).Value = "㏓"
        Me.FpS_Message_Sheet1.Cells.Get(34, 3).Value = "㏃"
        Me.FpS_Message_Sheet1.Cells.Get(34, 4).Value = "㏉"
        Me.FpS_Message_Sheet1.Cells.Get(34, 5).Value = "㏜"
        Me.FpS_Message_Sheet1.Cells.Get(34, 6).Value = "㏆"
        Me.FpS_Message_Sheet1.Cells.Get(34, 7).Value = "Æ"
        Me.FpS_Message_Sheet1.Cells.Get(34, 8).Value = "Ð"
        Me.FpS_Message_Sheet1.Cells.Get(34, 9).Value = "ª"
        Me.FpS_Message_Sheet1.Cells.Get(35, 0).Value = "Ħ"
        Me.FpS_Message_Sheet1.Cells.Get(35, 1).Value = "Ĳ"
        Me.FpS_Message_Sheet1.Cells.Get(35, 2).Value = "Ŀ"
        Me.FpS_Message_Sheet1.Cells.Get(35, 3).Value = "Ł"
        Me.FpS_Message_Sheet1.Cells.Get(35, 4).Value = "Ø"
        Me.FpS_Message_Sheet1.Cells.Get(35, 5).Value = "Œ"
        Me.FpS_Message_Sheet1.Cells.Get(35, 6).Value = "º"
        Me.FpS_Message_Sheet1.Cells.Get(35, 7).Value = "Þ"
        Me.FpS_Message_Sheet1.Cells.Get(35, 8).Value = "Ŧ"
        Me.FpS_Message_Sheet1.Cells.Get(35, 9).Value = "Ŋ"
        Me.FpS_Message_Sheet1.Cells.Get(36, 0).Value = "㉠"
        Me.FpS_Message_Sheet1.Cells.Get(36, 1).Value = "㉡"
        Me.FpS_Message_Sheet1.Cells.Get(36, 2).Value = "㉢"
        Me.FpS_Message_Sheet1.Cells.Get(36, 3).Value = "㉣"
        Me.FpS_Message_Sheet1.Cells.Get(36, 4).Value = "㉤"
        Me.FpS_Message_Sheet1.Cells.Get(36, 5).Value = "㉥"
        Me.FpS_Message_Sheet1.Cells.Get(36, 6).Value = "㉦"
        Me.FpS_Message_Sheet1.Cells.Get(36, 7).Value = "㉧"
        Me.FpS_Message_Sheet1.Cells.Get(36, 8).Value = "㉨"
        Me.FpS_Message_Sheet1.Cells.Get(36, 9).Value = "㉩"
        Me.FpS_Message_Sheet1.Cells.Get(37, 0).Value = "㉪"
        Me.FpS_Message_Sheet1.Cells.Get(37, 1).Value = "㉫"
        Me.FpS_Message_Sheet1.Cells.Get(37, 2).Value = "㉬"
        Me.FpS_Message_Sheet1.Cells.Get(37, 3).Value = "㉭"
        Me.FpS_Message_Sheet1.Cells.Get(37, 4).Value = "㉮"
        Me.FpS_Message_Sheet1.Cells.Get(37, 5).Value = "㉯"
        Me.FpS_Message_Sheet1.Cells.Get(37, 6).Value = "㉱"
        Me.FpS_Message_Sheet1.Cells.Get(37, 7).Value = "㉲"
        Me.FpS_Message_Sheet1.Cells.Get(37, 8).Value = "㉳"
        Me.FpS_Message_Sheet1.Cells.Get(37, 9).Value = "㉴"
        Me.FpS_Message_Sheet1.Cells.Get(38, 0).Value = "㉵"
        Me.FpS_Message_Sheet1.Cells.Get(38, 1).Value = "㉶"
        Me.FpS_Message_Sheet1.Cells.Get(38, 2).Value = "㉷"
        Me.FpS_Message_Sheet1.Cells.Get(38, 3).Value = "㉸"
        Me.FpS_Message_Sheet1.Cells.Get(38, 4).Value = "㉹"
        Me.FpS_Message_Sheet1.Cells.Get(38, 5).Value = "㉺"
        Me.FpS_Message_Sheet1.Cells.Get(38, 6).Value = "㉻"
        Me.FpS_Message_Sheet1.Cells.Get(38, 7).Value = "ⓐ"
        Me.FpS_Message_Sheet1.Cells.Get(38, 8).Value = "ⓑ"
        Me.FpS_Message_Sheet1.Cells.Get(38, 9).Value = "ⓒ"
        Me.FpS_Message_Sheet1.Cells.Get(39, 0).Value = "ⓓ"
        Me.FpS_Message_Sheet1.Cells.Get(39, 1).Value = "ⓔ"
        Me.FpS_Message_Sheet1.Cells.Get(39, 2).Value = "ⓕ"
        Me.FpS_Message_Sheet1.Cells.Get(39, 3).Value = "ⓖ"
        Me.FpS_Message_Sheet1.Cells.Get(39, 4).Value = "ⓗ"
        Me.FpS_Message_Sheet1.Cells.Get(39, 5).Value = "ⓘ"
        Me.FpS_Message_Sheet1.Cells.Get(39, 6).Value = "ⓙ"
        Me.FpS_Message_Sheet1.Cells.Get(39, 7).Value = "ⓚ"
        Me.FpS_Message_Sheet1.Cells.Get(39, 8).Value = "ⓛ"
        Me.FpS_Message_Sheet1.Cells.Get(39, 9).Value = "ⓜ"
        Me.FpS_Message_Sheet1.Cells.Get(40, 0).Value = "ⓝ"
        Me.FpS_Message_Sheet1.Cells.Get(40, 1).Value = "ⓞ"
        Me.FpS_Message_Sheet1.Cells.Get(40, 2).Value = "ⓟ"
        Me.FpS_Message_Sheet1.Cells.Get(40, 3).Value = "ⓠ"
        Me.FpS_Message_Sheet1.Cells.Get(40, 4).Value = "ⓡ"
        Me.FpS_Message_Sheet1.Cells.Get(40, 5).Value = "ⓢ"
        Me.FpS_Message_Sheet1.Cells.Get(40, 6).Value = "ⓣ"
        Me.FpS_Message_Sheet1.Cells.Get(40, 7).Value = "ⓤ"
        Me.FpS_Message_Sheet1.Cells.Get(40, 8).Value = "ⓥ"
        Me.FpS_Message_Sheet1.Cells.Get(40, 9).Value = "ⓦ"
        Me.FpS_Message_Sheet1.Cells.Get(41, 0).Value = "ⓧ"
        Me.FpS_Message_Sheet1.Cells.Get(41, 1).Value = "ⓨ"
        Me.FpS_Message_Sheet1.Cells.Get(41, 2).Value = "ⓩ"
        Me.FpS_Message_Sheet1.Cells.Get(41, 3).Value = "①"
        Me.FpS_Message_Sheet1.Cells.Get(41, 4).Value = "②"
        Me.FpS_Message_Sheet1.Cells.Get(41, 5).Value = "③"
        Me.FpS_Message_Sheet1.Cells.Get(41, 6).Value = "④"
        Me.FpS_Message_Sheet1.Cells.Get(41, 7).Value = "⑤"
        Me.FpS_Message_Sheet1.Cells.Get(41, 8).Value = "⑥"
        Me.FpS_Message_Sheet1.Cells.Get(41, 9).Value = "⑦"
        Me.FpS_Message_Sheet1.Cells.Get(42, 0).Value = "⑧"
        Me.FpS_Message_Sheet1.Cells.Get(42, 1).Value = "⑨"
        Me.FpS_Message_Sheet1.Cells.Get(42, 2).Value = "⑩"
        Me.FpS_Message_Sheet1.Cells.Get(42, 3).Value = "⑪"
        Me.FpS_Message_Sheet1.Cells.Get(42, 4).Value = "⑫"
        Me.FpS_Message_Sheet1.Cells.Get(42, 5).Value = "⑬"
        Me.FpS_Message_Sheet1.Cells.Get(42, 6).Value = "⑭"
        Me.FpS_Message_Sheet1.Cells.Get(42, 7).Value = "⑮"
        Me.FpS_Message_Sheet1.Cells.Get(42, 8).Value = "½"
        Me.FpS_Message_Sheet1.Cells.Get(42, 9).Value = "⅓"
        Me.FpS_Message_Sheet1.Cells.Get(43, 0).Value = "⅔"
        Me.FpS_Message_Sheet1.Cells.Get(43, 1).Value = "¼"
        Me.FpS_Message_Sheet1.Cells.Get(43, 2).Value = "¾"
        Me.FpS_Message_Sheet1.Cells.Get(43, 3).Value = "⅛"
        Me.FpS_Message_Sheet1.Cells.Get(43, 4).Value = "⅜"
        Me.FpS_Message_Sheet1.Cells.Get(43, 5).Value = "⅝"
        Me.FpS_Message_Sheet1.Cells.Get(43, 6).Value = "⅞"
        Me.FpS_Message_Sheet1.Cells.Get(43, 7).Value = "æ"
        Me.FpS_Message_Sheet1.Cells.Get(43, 8).Value = "đ"
        Me.FpS_Message_Sheet1.Cells.Get(43, 9).Value = "ð"
        Me.FpS_Message_Sheet1.Cells.Get(44, 0).Value = "ħ"
        Me.FpS_Message_Sheet1.Cells.Get(44, 1).Value = "ı"
        Me.FpS_Message_Sheet1.Cells.Get(44, 2).Value = "ĳ"
        Me.FpS_Message_Sheet1.Cells.Get(44, 3).Value = "ĸ"
        Me.FpS_Message_Sheet1.Cells.Get(44, 4).Value = "ŀ"
        Me.FpS_Message_Sheet1.Cells.Get(44, 5).Value = "ł"
        Me.FpS_Message_Sheet1.Cells.Get(44, 6).Value = "ø"
        Me.FpS_Message_Sheet1.Cells.Get(44, 7).Value = "œ"
        Me.FpS_Message_Sheet1.Cells.Get(44, 8).Value = "ß"
        Me.FpS_Message_Sheet1.Cells.Get(44, 9).Value = "þ"
        Me.FpS_Message_Sheet1.Cells.Get(45, 0).Value = "ŧ"
        Me.FpS_Message_Sheet1.Cells.Get(45, 1).Value = "ŋ"
        Me.FpS_Message_Sheet1.Cells.Get(45, 2).Value = "ŉ"
        Me.FpS_Message_Sheet1.Cells.Get(45, 3).Value = "㈀"
        Me.FpS_Message_Sheet1.Cells.Get(45, 4).Value = "㈁"
        Me.FpS_Message_Sheet1.Cells.Get(45, 5).Value = "㈂"
        Me.FpS_Message_Sheet1.Cells.Get(45, 6).Value = "㈃"
        Me.FpS_Message_Sheet1.Cells.Get(45, 7).Value = "㈄"
        Me.FpS_Message_Sheet1.Cells.Get(45, 8).Value = "㈆"
        Me.FpS_Message_Sheet1.Cells.Get(45, 9).Value = "㈇"
        Me.FpS_Message_Sheet1.Cells.Get(46, 0).Value = "㈈"
        Me.FpS_Message_Sheet1.Cells.Get(46, 1).Value = "㈉"
        Me.FpS_Message_Sheet1.Cells.Get(46, 2).Value = "㈊"
        Me.FpS_Message_Sheet1.Cells.Get(46, 3).Value = "㈋"
        Me.FpS_Message_Sheet1.Cells.Get(46, 4).Value = "㈌"
        Me.FpS_Message_Sheet1.Cells.Get(46, 5).Value = "㈍"
        Me.FpS_Message_Sheet1.Cells.Get(46, 6).Value = "㈎"
        Me.FpS_Message_Sheet1.Cells.Get(46, 7).Value = "㈏"
        Me.FpS_Message_Sheet1.Cells.Get(46, 8).Value = "㈐"
        Me.FpS_Message_Sheet1.Cells.Get(46, 9).Value = "㈑"
        Me.FpS_Message_Sheet1.Cells.Get(47, 0).Value = "㈒"
        Me.FpS_Message_Sheet1.Cells.Get(47, 1).Value = "㈓"
        Me.FpS_Message_Sheet1.Cells.Get(47, 2).Value = "㈔"
        Me.FpS_Message_Sheet1.Cells.Get(47, 3).Value = "㈕"
        Me.FpS_Message_Sheet1.Cells.Get(47, 4).Value = "㈖"
        Me.FpS_Message_Sheet1.Cells.Get(47, 5).Value = "㈗"
        Me.FpS_Message_Sheet1.Cells.Get(47, 6).Value = "㈘"
        Me.FpS_Message_Sheet1.Cells.Get(47, 7).Value = "㈙"
        Me.FpS_Message_Sheet1.Cells.Get(47, 8).Value = "㈚"
        Me.FpS_Message_Sheet1.Cells.Get(47, 9).Value = "㈛"
        Me.FpS_Message_Sheet1.Cells.Get(48, 0).Value = "⒜"
        Me.FpS_Message_Sheet1.Cells.Get(48, 1).Value = "⒝"
        Me.FpS_Message_Sheet1.Cells.Get(48, 2).Value = "⒞"
        Me.FpS_Message_Sheet1.Cells.Get(48, 3).Value = "⒟"
        Me.FpS_Message_Sheet1.Cells.Get(48, 4).Value = "⒠"
        Me.FpS_Message_Sheet1.Cells.Get(48, 5).Value = "⒡"
        Me.FpS_Message_Sheet1.Cells.Get(48, 6).Value = "⒢"
        Me.FpS_Message_Sheet1.Cells.Get(48, 7).Value = "⒣"
        Me.FpS_Message_Sheet1.Cells.Get(48, 8).Value = "⒤"
        Me.FpS_Message_Sheet1.Cells.Get(48, 9).Value = "⒥"
        Me.FpS_Message_Sheet1.Cells.Get(49, 0).Value = "⒦"
        Me.FpS_Message_Sheet1.Cells.Get(49, 1).Value = "⒧"
        Me.FpS_Message_Sheet1.Cells.Get(49, 2).Value = "⒨"
        Me.FpS_Message_Sheet1.Cells.Get(49, 3).Value = "⒩"
        Me.FpS_Message_Sheet1.Cells.Get(49, 4).Value = "⒪"
        Me.FpS_Message_Sheet1.Cells.Get(49, 5).Value = "⒫"
        Me.FpS_Message_Sheet1.Cells.Get(49, 6).Value = "⒬"
        Me.FpS_Message_Sheet1.Cells.Get(49, 7).Value = "⒭"
        Me.FpS_Message_Sheet1.Cells.Get(49, 8).Value = "⒯"
        Me.FpS_Message_Sheet1.Cells.Get(49, 9).Value = "⒰"
        Me.FpS_Message_Sheet1.Cells.Get(50, 0).Value = "⒱"
        Me.FpS_Message_Sheet1.Cells.Get(50, 1).Value = "⒲"
        Me.FpS_Message_Sheet1.Cells.Get(50, 2).Value = "⒳"
        Me.FpS_Message_Sheet1.Cells.Get(50, 3).Value = "⒴"
        Me.FpS_Message_Sheet1.Cells.Get(50, 4).Value = "⒵"
        Me.FpS_Message_Sheet1.Cells.Get(50, 5).Value = "⑴"
        Me.FpS_Message_Sheet1.Cells.Get(50, 6).Value = "⑵"
        Me.FpS_Message_Sheet1.Cells.Get(50, 7).Value = "⑶"
        Me.FpS_Message_Sheet1.Cells.Get(50, 8).Value = "⑷"
        Me.FpS_Message_Sheet1.Cells.Get(50, 9).Value = "⑸"
        Me.FpS_Message_Sheet1.Cells.Get(51, 0).Value = "⑹"
        Me.FpS_Message_Sheet1.Cells.Get(51, 1).Value = "⑺"
        Me.FpS_Message_Sheet1.Cells.Get(51, 2).Value = "⑻"
        Me.FpS_Message_Sheet1.Cells.Get(51, 3).Value = "⑼"
        Me.FpS_Message_Sheet1.Cells.Get(51, 4).Value = "⑽"
        Me.FpS_Message_Sheet1.Cells.Get(51, 5).Value = "⑾"
        Me.FpS_Message_Sheet1.Cells.Get(51, 6).Value = "⑿"
        Me.FpS_Message_Sheet1.Cells.Get(51, 7).Value = "⒀"
        Me.FpS_Message_Sheet1.Cells.Get(51, 8).Value = "⒁"
        Me.FpS_Message_Sheet1.Cells.Get(51, 9).Value = "⒂"
        Me.FpS_Message_Sheet1.Cells.Get(52, 0).Value = "¹"
        Me.FpS_Message_Sheet1.Cells.Get(52, 1).Value = "²"
        Me.FpS_Message_Sheet1.Cells.Get(52, 2).Value = "³"
        Me.FpS_Message_Sheet1.Cells.Get(52, 3).Value = "⁴"
        Me.FpS_Message_Sheet1.Cells.Get(52, 4).Value = "ⁿ"
        Me.FpS_Message_Sheet1.Cells.Get(52, 5).Value = "₁"
        Me.FpS_Message_Sheet1.Cells.Get(52, 6).Value = "₂"
        Me.FpS_Message_Sheet1.Cells.Get(52, 7).Value = "₃"
        Me.FpS_Message_Sheet1.Cells.Get(52, 8).Value = "₄"
        Me.FpS_Message_Sheet1.Cells.Get(52, 9).Value = "А"
        Me.FpS_Message_Sheet1.Cells.Get(53, 0).Value = "Б"
        Me.FpS_Message_Sheet1.Cells.Get(53, 1).Value = "В"
        Me.FpS_Message_Sheet1.Cells.Get(53, 2).Value = "Д"
        Me.FpS_Message_Sheet1.Cells.Get(53, 3).Value = "Ё"
        Me.FpS_Message_Sheet1.Cells.Get(53, 4).Value = "Ж"
        Me.FpS_Message_Sheet1.Cells.Get(53, 5).Value = "З"
        Me.FpS_Message_Sheet1.Cells.Get(53, 6).Value = "И"
        Me.FpS_Message_Sheet1.Cells.Get(53, 7).Value = "Й"
        Me.FpS_Message_Sheet1.Cells.Get(53, 8).Value = "К"
        Me.FpS_Message_Sheet1.Cells.Get(53, 9).Value = "Л"
        Me.FpS_Message_Sheet1.Cells.Get(54, 0).Value = "М"
        Me.FpS_Message_Sheet1.Cells.Get(54, 1).Value = "Н"
        Me.FpS_Message_Sheet1.Cells.Get(54, 2).Value = "О"
        Me.FpS_Message_Sheet1.Cells.Get(54, 3).Value = "П"
        Me.FpS_Message_Sheet1.Cells.Get(54, 4).Value = "Р"
        Me.FpS_Message_Sheet1.Cells.Get(54, 5).Value = "С"
        Me.FpS_Message_Sheet1.Cells.Get(54, 6).Value = "Т"
        Me.FpS_Message_Sheet1.Cells.Get(54, 7).Value = "У"
        Me.FpS_Message_Sheet1.Cells.Get(54, 8).Value = "Ф"
        Me.FpS_Message_Sheet1.Cells.Get(54, 9).Value = "Х"
        Me.FpS_Message_Sheet1.Cells.Get(55, 0).Value = "Ц"
        Me.FpS_Message_Sheet1.Cells.Get(55, 1).Value = "Ч"
        Me.FpS_Message_Sheet1.Cells.Get(55, 2).Value = "Ш"
        Me.FpS_Message_Sheet1.Cells.Get(55, 3).Value = "Щ"
        Me.FpS_Message_Sheet1.Cells.Get(55, 4).Value = "Ъ"
        Me.FpS_Message_Sheet1.Cells.Get(55, 5).Value = "Ы"
        Me.FpS_Message_Sheet1.Cells.Get(55, 6).Value = "Ь"
        Me.FpS_Message_Sheet1.Cells.Get(55, 7).Value = "Э"
        Me.FpS_Message_Sheet1.Cells.Get(55, 8).Value = "Ю"
        Me.FpS_Message_Sheet1.Cells.Get(55, 9).Value = "Я"
        Me.FpS_Message_Sheet1.Cells.Get(56, 0).Value = "а"
        Me.FpS_Message_Sheet1.Cells.Get(56, 1).Value = "б"
        Me.FpS_Message_Sheet1.Cells.Get(56, 2).Value = "в"
        Me.FpS_Message_Sheet1.Cells.Get(56, 3).Value = "г"
        Me.FpS_Message_Sheet1.Cells.Get(56, 4).Value = "д"
        Me.FpS_Message_Sheet1.Cells.Get(56, 5).Value = "е"
        Me.FpS_Message_Sheet1.Cells.Get(56, 6).Value = "ё"
        Me.FpS_Message_Sheet1.Cells.Get(56, 7).Value = "ж"
        Me.FpS_Message_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.FpS_Message_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.FpS_Message_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.FpS_Message_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.FpS_Message_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.FpS_Message_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.FpS_Message_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.FpS_Message_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.FpS_Message_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.FpS_Message_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.FpS_Message_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.FpS_Message_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.FpS_Message_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.FpS_Message_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.FpS_Message_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.FpS_Message_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.FpS_Message_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderDefaultEnhanced"
        Me.FpS_Message_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.FpS_Message_Sheet1.ColumnHeader.Visible = False
        Me.FpS_Message_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.FpS_Message_Sheet1.Columns.Get(0).Width = 18.0!
        Me.FpS_Message_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.FpS_Message_Sheet1.Columns.Get(1).Width = 18.0!
        Me.FpS_Message_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.FpS_Message_Sheet1.Columns.Get(2).Width = 18.0!
        Me.FpS_Message_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.FpS_Message_Sheet1.Columns.Get(3).Width = 18.0!
        Me.FpS_Message_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.FpS_Message_Sheet1.Columns.Get(4).Width = 18.0!
        Me.FpS_Message_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.FpS_Message_Sheet1.Columns.Get(5).Width = 18.0!
        Me.FpS_Message_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.FpS_Message_Sheet1.Columns.Get(6).Width = 18.0!
        Me.FpS_Message_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.FpS_Message_Sheet1.Columns.Get(7).Width = 18.0!
        Me.FpS_Message_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.FpS_Message_Sheet1.Columns.Get(8).Width = 18.0!
        Me.FpS_Message_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.FpS_Message_Sheet1.Columns.Get(9).Width = 18.0!
        Me.FpS_Message_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.FpS_Message_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.FpS_Message_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.FpS_Message_Sheet1.DefaultStyle.Locked = False
        Me.FpS_Message_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.FpS_Message_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.FpS_Message_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.FpS_Message_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.FpS_Message_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.FpS_Message_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.FpS_Message_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarDefaultEnhanced"
        Me.FpS_Message_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.FpS_Message_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.FpS_Message_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.FpS_Message_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.FpS_Message_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.FpS_Message_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.FpS_Message_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.FpS_Message_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.FpS_Message_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.FpS_Message_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.FpS_Message_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.FpS_Message_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.FpS_Message_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.FpS_Message_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.FpS_Message_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.FpS_Message_Sheet1.RowHeader.Visible = False
        Me.FpS_Message_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.FpS_Message_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.FpS_Message_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.FpS_Message_Sheet1.SheetCornerStyle.Locked = False
        Me.FpS_Message_Sheet1.SheetCornerStyle.Parent = "CornerDefaultEnhanced"
        Me.FpS_Message_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.FpS_Message_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.chkKibon)
        Me.GroupBox6.Controls.Add(Me.LabelX1)
        Me.GroupBox6.Controls.Add(Me.txtMsgMyung)
        Me.GroupBox6.Controls.Add(Me.LabelX3)
        Me.GroupBox6.Controls.Add(Me.txtMsgCode)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(217, 99)
        Me.GroupBox6.TabIndex = 58
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "사용자"
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.ImagePosition = CType(2, DevComponents.DotNetBar.eImagePosition)
        Me.LabelX1.Location = New System.Drawing.Point(6, 45)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(49, 18)
        Me.LabelX1.TabIndex = 19
        Me.LabelX1.Text = "명칭"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtMsgMyung
        '
        Me.txtMsgMyung.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtMsgMyung.Border.Class = "TextBoxBorder"
        Me.txtMsgMyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMsgMyung.DisabledBackColor = System.Drawing.Color.White
        Me.txtMsgMyung.ForeColor = System.Drawing.Color.Black
        Me.txtMsgMyung.Location = New System.Drawing.Point(56, 44)
        Me.txtMsgMyung.Name = "txtMsgMyung"
        Me.txtMsgMyung.PreventEnterBeep = True
        Me.txtMsgMyung.Size = New System.Drawing.Size(125, 21)
        Me.txtMsgMyung.TabIndex = 18
        Me.txtMsgMyung.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.ImagePosition = CType(2, DevComponents.DotNetBar.eImagePosition)
        Me.LabelX3.Location = New System.Drawing.Point(6, 18)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(49, 18)
        Me.LabelX3.TabIndex = 17
        Me.LabelX3.Text = "코드"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtMsgCode
        '
        Me.txtMsgCode.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtMsgCode.Border.Class = "TextBoxBorder"
        Me.txtMsgCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMsgCode.DisabledBackColor = System.Drawing.Color.White
        Me.txtMsgCode.ForeColor = System.Drawing.Color.Black
        Me.txtMsgCode.Location = New System.Drawing.Point(56, 17)
        Me.txtMsgCode.Name = "txtMsgCode"
        Me.txtMsgCode.PreventEnterBeep = True
        Me.txtMsgCode.Size = New System.Drawing.Size(125, 21)
        Me.txtMsgCode.TabIndex = 16
        Me.txtMsgCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMessage
        '
        '
        '
        '
        Me.txtMessage.Border.Class = "TextBoxBorder"
        Me.txtMessage.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMessage.Location = New System.Drawing.Point(236, 42)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.PreventEnterBeep = True
        Me.txtMessage.Size = New System.Drawing.Size(147, 229)
        Me.txtMessage.TabIndex = 57
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lab_SMS_Ment8)
        Me.GroupBox2.Controls.Add(Me.lab_SMS_Ment7)
        Me.GroupBox2.Controls.Add(Me.lab_SMS_Ment6)
        Me.GroupBox2.Controls.Add(Me.lab_SMS_Ment5)
        Me.GroupBox2.Controls.Add(Me.lab_SMS_Ment4)
        Me.GroupBox2.Controls.Add(Me.lab_SMS_Ment3)
        Me.GroupBox2.Controls.Add(Me.lab_SMS_Ment2)
        Me.GroupBox2.Controls.Add(Me.lab_SMS_Ment1)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 110)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(217, 92)
        Me.GroupBox2.TabIndex = 54
        Me.GroupBox2.TabStop = False
        '
        'lab_SMS_Ment8
        '
        Me.lab_SMS_Ment8.AutoSize = True
        Me.lab_SMS_Ment8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_SMS_Ment8.Location = New System.Drawing.Point(72, 59)
        Me.lab_SMS_Ment8.Name = "lab_SMS_Ment8"
        Me.lab_SMS_Ment8.Size = New System.Drawing.Size(68, 18)
        Me.lab_SMS_Ment8.TabIndex = 15
        Me.lab_SMS_Ment8.Text = "[예약시간]"
        '
        'lab_SMS_Ment7
        '
        Me.lab_SMS_Ment7.AutoSize = True
        Me.lab_SMS_Ment7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_SMS_Ment7.Location = New System.Drawing.Point(4, 59)
        Me.lab_SMS_Ment7.Name = "lab_SMS_Ment7"
        Me.lab_SMS_Ment7.Size = New System.Drawing.Size(68, 18)
        Me.lab_SMS_Ment7.TabIndex = 14
        Me.lab_SMS_Ment7.Text = "[예약날짜]"
        '
        'lab_SMS_Ment6
        '
        Me.lab_SMS_Ment6.AutoSize = True
        Me.lab_SMS_Ment6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_SMS_Ment6.Location = New System.Drawing.Point(46, 37)
        Me.lab_SMS_Ment6.Name = "lab_SMS_Ment6"
        Me.lab_SMS_Ment6.Size = New System.Drawing.Size(93, 18)
        Me.lab_SMS_Ment6.TabIndex = 5
        Me.lab_SMS_Ment6.Text = "[무료수신거부]"
        '
        'lab_SMS_Ment5
        '
        Me.lab_SMS_Ment5.AutoSize = True
        Me.lab_SMS_Ment5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_SMS_Ment5.Location = New System.Drawing.Point(4, 37)
        Me.lab_SMS_Ment5.Name = "lab_SMS_Ment5"
        Me.lab_SMS_Ment5.Size = New System.Drawing.Size(44, 18)
        Me.lab_SMS_Ment5.TabIndex = 4
        Me.lab_SMS_Ment5.Tag = "4"
        Me.lab_SMS_Ment5.Text = "[광고]"
        '
        'lab_SMS_Ment4
        '
        Me.lab_SMS_Ment4.AutoSize = True
        Me.lab_SMS_Ment4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_SMS_Ment4.Location = New System.Drawing.Point(150, 15)
        Me.lab_SMS_Ment4.Name = "lab_SMS_Ment4"
        Me.lab_SMS_Ment4.Size = New System.Drawing.Size(51, 18)
        Me.lab_SMS_Ment4.TabIndex = 3
        Me.lab_SMS_Ment4.Tag = "3"
        Me.lab_SMS_Ment4.Text = "[멘트2]"
        '
        'lab_SMS_Ment3
        '
        Me.lab_SMS_Ment3.AutoSize = True
        Me.lab_SMS_Ment3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_SMS_Ment3.Location = New System.Drawing.Point(106, 15)
        Me.lab_SMS_Ment3.Name = "lab_SMS_Ment3"
        Me.lab_SMS_Ment3.Size = New System.Drawing.Size(51, 18)
        Me.lab_SMS_Ment3.TabIndex = 2
        Me.lab_SMS_Ment3.Tag = "2"
        Me.lab_SMS_Ment3.Text = "[멘트1]"
        '
        'lab_SMS_Ment2
        '
        Me.lab_SMS_Ment2.AutoSize = True
        Me.lab_SMS_Ment2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_SMS_Ment2.Location = New System.Drawing.Point(54, 15)
        Me.lab_SMS_Ment2.Name = "lab_SMS_Ment2"
        Me.lab_SMS_Ment2.Size = New System.Drawing.Size(56, 18)
        Me.lab_SMS_Ment2.TabIndex = 1
        Me.lab_SMS_Ment2.Tag = "1"
        Me.lab_SMS_Ment2.Text = "[송신자]"
        '
        'lab_SMS_Ment1
        '
        Me.lab_SMS_Ment1.AutoSize = True
        Me.lab_SMS_Ment1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_SMS_Ment1.Location = New System.Drawing.Point(3, 16)
        Me.lab_SMS_Ment1.Name = "lab_SMS_Ment1"
        Me.lab_SMS_Ment1.Size = New System.Drawing.Size(53, 16)
        Me.lab_SMS_Ment1.TabIndex = 0
        Me.lab_SMS_Ment1.Tag = "0"
        Me.lab_SMS_Ment1.Text = "[NAME]"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(226, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(168, 300)
        Me.PictureBox1.TabIndex = 53
        Me.PictureBox1.TabStop = False
        '
        'PanelEx2
        '
        Me.PanelEx2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx2.Controls.Add(Me.cmdSend)
        Me.PanelEx2.Controls.Add(Me.btn_Save)
        Me.PanelEx2.Controls.Add(Me.btn_Delete)
        Me.PanelEx2.Controls.Add(Me.cmdCancel)
        Me.PanelEx2.Controls.Add(Me.btn_Exit)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(628, 52)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 63
        '
        'cmdSend
        '
        Me.cmdSend.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSend.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdSend.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.cmdSend.CustomColorName = "MyColors1"
        Me.cmdSend.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdSend.EnableMarkup = False
        Me.cmdSend.ImagePosition = CType(2, DevComponents.DotNetBar.eImagePosition)
        Me.cmdSend.Location = New System.Drawing.Point(188, 0)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.Size = New System.Drawing.Size(88, 52)
        Me.cmdSend.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdSend.SubItemsExpandWidth = 0
        Me.cmdSend.Symbol = ChrW(&HF08E)
        Me.cmdSend.TabIndex = 12
        Me.cmdSend.Text = "보내기(&P)"
        '
        'btn_Save
        '
        Me.btn_Save.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Save.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btn_Save.CustomColorName = "MyColors1"
        Me.btn_Save.Dock = System.Windows.Forms.DockStyle.Right
        Me.btn_Save.EnableMarkup = False
        Me.btn_Save.ImagePosition = CType(2, DevComponents.DotNetBar.eImagePosition)
        Me.btn_Save.Location = New System.Drawing.Point(276, 0)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(88, 52)
        Me.btn_Save.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btn_Save.SubItemsExpandWidth = 0
        Me.btn_Save.Symbol = ChrW(&HF0C7)
        Me.btn_Save.TabIndex = 11
        Me.btn_Save.Text = "저장(&S)"
        '
        'btn_Delete
        '
        Me.btn_Delete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Delete.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btn_Delete.CustomColorName = "MyColors1"
        Me.btn_Delete.Dock = System.Windows.Forms.DockStyle.Right
        Me.btn_Delete.EnableMarkup = False
        Me.btn_Delete.ImagePosition = CType(2, DevComponents.DotNetBar.eImagePosition)
        Me.btn_Delete.Location = New System.Drawing.Point(364, 0)
        Me.btn_Delete.Name = "btn_Delete"
        Me.btn_Delete.Size = New System.Drawing.Size(88, 52)
        Me.btn_Delete.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btn_Delete.SubItemsExpandWidth = 0
        Me.btn_Delete.Symbol = ChrW(&HF014)
        Me.btn_Delete.TabIndex = 10
        Me.btn_Delete.Text = "삭제(&D)"
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmdCancel.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.cmdCancel.CustomColorName = "MyColors1"
        Me.cmdCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdCancel.EnableMarkup = False
        Me.cmdCancel.ImagePosition = CType(2, DevComponents.DotNetBar.eImagePosition)
        Me.cmdCancel.Location = New System.Drawing.Point(452, 0)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(88, 52)
        Me.cmdCancel.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.cmdCancel.SubItemsExpandWidth = 0
        Me.cmdCancel.Symbol = ChrW(&HF01E)
        Me.cmdCancel.TabIndex = 9
        Me.cmdCancel.Text = "취소(&C)"
        '
        'btn_Exit
        '
        Me.btn_Exit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_Exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Exit.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btn_Exit.CustomColorName = "MyColors1"
        Me.btn_Exit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btn_Exit.EnableMarkup = False
        Me.btn_Exit.HoverImage = CType(resources.GetObject("btn_Exit.HoverImage"), System.Drawing.Image)
        Me.btn_Exit.Image = CType(resources.GetObject("btn_Exit.Image"), System.Drawing.Image)
        Me.btn_Exit.ImagePosition = CType(2, DevComponents.DotNetBar.eImagePosition)
        Me.btn_Exit.Location = New System.Drawing.Point(540, 0)
        Me.btn_Exit.Name = "btn_Exit"
        Me.btn_Exit.PressedImage = CType(resources.GetObject("btn_Exit.PressedImage"), System.Drawing.Image)
        Me.btn_Exit.Size = New System.Drawing.Size(88, 52)
        Me.btn_Exit.Style = CType(7, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btn_Exit.TabIndex = 8
        Me.btn_Exit.Text = "종료(&X)"
        '
        'chkKibon
        '
        '
        '
        '
        Me.chkKibon.BackgroundStyle.BorderBottomWidth = 1
        Me.chkKibon.BackgroundStyle.BorderColorSchemePart = CType(2, DevComponents.DotNetBar.eColorSchemePart)
        Me.chkKibon.BackgroundStyle.BorderLeftWidth = 1
        Me.chkKibon.BackgroundStyle.BorderRightWidth = 1
        Me.chkKibon.BackgroundStyle.BorderTopWidth = 1
        Me.chkKibon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkKibon.Location = New System.Drawing.Point(17, 69)
        Me.chkKibon.Name = "chkKibon"
        Me.chkKibon.Size = New System.Drawing.Size(126, 23)
        Me.chkKibon.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkKibon.TabIndex = 60
        Me.chkKibon.Text = "기본 문구로 지정"
        '
        'frmSMSMessage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(628, 570)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSMSMessage"
        Me.Text = "SMS메세지 등록"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.sprSMSMsg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSMSMsg_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx5.ResumeLayout(False)
        CType(Me.FpS_Message, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpS_Message_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents sprSMSMsg As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSMSMsg_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents FpS_Message As FarPoint.Win.Spread.FpSpread
    Friend WithEvents FpS_Message_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtMsgMyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtMsgCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtMessage As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents lab_SMS_Ment6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lab_SMS_Ment5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lab_SMS_Ment4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lab_SMS_Ment3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lab_SMS_Ment2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lab_SMS_Ment1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cmdSend As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_Save As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_Delete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_Exit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lab_SMS_Ment8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lab_SMS_Ment7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkKibon As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
