' Own code of gardeBex (missing from the first commit): designer part of frmDMorder (DM명단출력), the DM recipient list screen.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDMorder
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
    '코드 편집기에서는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Me.spr_Search = New FarPoint.Win.Spread.FpSpread()
        Me.spr_Search_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.CmbDm = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.com_Printgubn = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.chkAllRange = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.TxtPrintStart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.TxtPrintEnd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        CType(Me.spr_Search, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_Search_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'spr_Search
        '
        Me.spr_Search.AccessibleDescription = "spr_Search, Sheet1, Row 0, Column 0, "
        Me.spr_Search.Dock = System.Windows.Forms.DockStyle.Fill
        EnhancedFocusIndicatorRenderer1.Enabled = True
        Me.spr_Search.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.spr_Search.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_Search.HorizontalScrollBar.Name = ""
        EnhancedScrollBarRenderer1.Enabled = True
        Me.spr_Search.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.spr_Search.HorizontalScrollBar.TabIndex = 11
        Me.spr_Search.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spr_Search.Location = New System.Drawing.Point(0, 0)
        Me.spr_Search.Name = "spr_Search"
        Me.spr_Search.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Search_Sheet1})
        Me.spr_Search.Size = New System.Drawing.Size(1065, 486)
        Me.spr_Search.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr_Search.TabIndex = 1
        Me.spr_Search.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_Search.VerticalScrollBar.Name = ""
        EnhancedScrollBarRenderer2.Enabled = True
        Me.spr_Search.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.spr_Search.VerticalScrollBar.TabIndex = 12
        '
        'spr_Search_Sheet1
        '
        Me.spr_Search_Sheet1.Reset()
        Me.spr_Search_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_Search_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_Search_Sheet1.ColumnCount = 10
        Me.spr_Search_Sheet1.RowCount = 0
        Me.spr_Search_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Default]
        Me.spr_Search_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_Search_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_Search_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spr_Search_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Default]
        Me.spr_Search_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_Search_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "구분"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "관리번호"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "성명"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "생년월일"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "우편번호"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "주소"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "전화번호"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "휴대폰"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "직장명"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "E-Mail"
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Default]
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_Search_Sheet1.Columns.Get(0).Label = "구분"
        Me.spr_Search_Sheet1.Columns.Get(0).Width = 80.0!
        Me.spr_Search_Sheet1.Columns.Get(1).Label = "관리번호"
        Me.spr_Search_Sheet1.Columns.Get(1).Width = 80.0!
        Me.spr_Search_Sheet1.Columns.Get(2).Label = "성명"
        Me.spr_Search_Sheet1.Columns.Get(2).Width = 80.0!
        Me.spr_Search_Sheet1.Columns.Get(3).Label = "생년월일"
        Me.spr_Search_Sheet1.Columns.Get(3).Width = 80.0!
        Me.spr_Search_Sheet1.Columns.Get(4).Label = "우편번호"
        Me.spr_Search_Sheet1.Columns.Get(4).Width = 64.0!
        Me.spr_Search_Sheet1.Columns.Get(5).Label = "주소"
        Me.spr_Search_Sheet1.Columns.Get(5).Width = 300.0!
        Me.spr_Search_Sheet1.Columns.Get(6).Label = "전화번호"
        Me.spr_Search_Sheet1.Columns.Get(6).Width = 100.0!
        Me.spr_Search_Sheet1.Columns.Get(7).Label = "휴대폰"
        Me.spr_Search_Sheet1.Columns.Get(7).Width = 100.0!
        Me.spr_Search_Sheet1.Columns.Get(8).Label = "직장명"
        Me.spr_Search_Sheet1.Columns.Get(8).Width = 110.0!
        Me.spr_Search_Sheet1.Columns.Get(9).Label = "E-Mail"
        Me.spr_Search_Sheet1.Columns.Get(9).Width = 150.0!
        Me.spr_Search_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Default]
        Me.spr_Search_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_Search_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_Search_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Default]
        Me.spr_Search_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_Search_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_Search_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Default]
        Me.spr_Search_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_Search_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_Search_Sheet1.GrayAreaBackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spr_Search_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_Search_Sheet1.RowHeader.Columns.Get(0).Width = 40.0!
        Me.spr_Search_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Default]
        Me.spr_Search_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_Search_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_Search_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.spr_Search_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Default]
        Me.spr_Search_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_Search_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_Search_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(12, 15)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(56, 18)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "DM 대상"
        '
        'CmbDm
        '
        Me.CmbDm.DisplayMember = "Text"
        Me.CmbDm.ForeColor = System.Drawing.Color.Black
        Me.CmbDm.FormattingEnabled = True
        Me.CmbDm.ItemHeight = 15
        Me.CmbDm.Location = New System.Drawing.Point(72, 13)
        Me.CmbDm.Name = "CmbDm"
        Me.CmbDm.Size = New System.Drawing.Size(140, 21)
        Me.CmbDm.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CmbDm.TabIndex = 1
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(240, 15)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(56, 18)
        Me.LabelX2.TabIndex = 2
        Me.LabelX2.Text = "출력구분"
        '
        'com_Printgubn
        '
        Me.com_Printgubn.DisplayMember = "Text"
        Me.com_Printgubn.ForeColor = System.Drawing.Color.Black
        Me.com_Printgubn.FormattingEnabled = True
        Me.com_Printgubn.ItemHeight = 15
        Me.com_Printgubn.Location = New System.Drawing.Point(300, 13)
        Me.com_Printgubn.Name = "com_Printgubn"
        Me.com_Printgubn.Size = New System.Drawing.Size(100, 21)
        Me.com_Printgubn.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_Printgubn.TabIndex = 3
        '
        'chkAllRange
        '
        Me.chkAllRange.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkAllRange.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkAllRange.Location = New System.Drawing.Point(420, 12)
        Me.chkAllRange.Name = "chkAllRange"
        Me.chkAllRange.Size = New System.Drawing.Size(60, 23)
        Me.chkAllRange.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkAllRange.TabIndex = 4
        Me.chkAllRange.Text = "전체"
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(490, 15)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(56, 18)
        Me.LabelX3.TabIndex = 5
        Me.LabelX3.Text = "출력범위"
        '
        'TxtPrintStart
        '
        '
        '
        '
        Me.TxtPrintStart.Border.Class = "TextBoxBorder"
        Me.TxtPrintStart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtPrintStart.Location = New System.Drawing.Point(550, 13)
        Me.TxtPrintStart.MaxLength = 6
        Me.TxtPrintStart.Name = "TxtPrintStart"
        Me.TxtPrintStart.PreventEnterBeep = True
        Me.TxtPrintStart.Size = New System.Drawing.Size(60, 21)
        Me.TxtPrintStart.TabIndex = 6
        Me.TxtPrintStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(616, 15)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(12, 18)
        Me.LabelX4.TabIndex = 7
        Me.LabelX4.Text = "~"
        '
        'TxtPrintEnd
        '
        '
        '
        '
        Me.TxtPrintEnd.Border.Class = "TextBoxBorder"
        Me.TxtPrintEnd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtPrintEnd.Location = New System.Drawing.Point(634, 13)
        Me.TxtPrintEnd.MaxLength = 6
        Me.TxtPrintEnd.Name = "TxtPrintEnd"
        Me.TxtPrintEnd.PreventEnterBeep = True
        Me.TxtPrintEnd.Size = New System.Drawing.Size(60, 21)
        Me.TxtPrintEnd.TabIndex = 8
        Me.TxtPrintEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx3.Controls.Add(Me.LabelX1)
        Me.PanelEx3.Controls.Add(Me.CmbDm)
        Me.PanelEx3.Controls.Add(Me.LabelX2)
        Me.PanelEx3.Controls.Add(Me.com_Printgubn)
        Me.PanelEx3.Controls.Add(Me.chkAllRange)
        Me.PanelEx3.Controls.Add(Me.LabelX3)
        Me.PanelEx3.Controls.Add(Me.TxtPrintStart)
        Me.PanelEx3.Controls.Add(Me.LabelX4)
        Me.PanelEx3.Controls.Add(Me.TxtPrintEnd)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(1065, 46)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 39
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.spr_Search)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 46)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1065, 486)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 43
        Me.PanelEx1.Text = "PanelEx1"
        '
        'frmDMorder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1065, 532)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.PanelEx3)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Name = "frmDMorder"
        Me.Text = "DM명단출력"
        CType(Me.spr_Search, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Search_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents spr_Search As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_Search_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents CmbDm As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents com_Printgubn As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents chkAllRange As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtPrintStart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtPrintEnd As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
End Class
