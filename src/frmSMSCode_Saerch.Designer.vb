<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSMSCode_Saerch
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
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer4 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.cb_search_typeSub = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txt_CodeName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cb_search_type = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txt_Code = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.spr_Search = New FarPoint.Win.Spread.FpSpread()
        Me.spr_Search_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1.SuspendLayout()
        CType(Me.spr_Search, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_Search_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.cb_search_typeSub)
        Me.PanelEx1.Controls.Add(Me.txt_CodeName)
        Me.PanelEx1.Controls.Add(Me.cb_search_type)
        Me.PanelEx1.Controls.Add(Me.txt_Code)
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.Controls.Add(Me.LabelX1)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(555, 38)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 38
        '
        'cb_search_typeSub
        '
        Me.cb_search_typeSub.DisplayMember = "Text"
        Me.cb_search_typeSub.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cb_search_typeSub.ForeColor = System.Drawing.Color.Black
        Me.cb_search_typeSub.FormattingEnabled = True
        Me.cb_search_typeSub.ItemHeight = 15
        Me.cb_search_typeSub.Location = New System.Drawing.Point(146, 7)
        Me.cb_search_typeSub.Name = "cb_search_typeSub"
        Me.cb_search_typeSub.Size = New System.Drawing.Size(55, 21)
        Me.cb_search_typeSub.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cb_search_typeSub.TabIndex = 5
        '
        'txt_CodeName
        '
        Me.txt_CodeName.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_CodeName.Border.Class = "TextBoxBorder"
        Me.txt_CodeName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_CodeName.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_CodeName.ButtonCustom.Visible = True
        Me.txt_CodeName.DisabledBackColor = System.Drawing.Color.White
        Me.txt_CodeName.ForeColor = System.Drawing.Color.Black
        Me.txt_CodeName.Location = New System.Drawing.Point(393, 8)
        Me.txt_CodeName.Name = "txt_CodeName"
        Me.txt_CodeName.PreventEnterBeep = True
        Me.txt_CodeName.Size = New System.Drawing.Size(113, 21)
        Me.txt_CodeName.TabIndex = 3
        '
        'cb_search_type
        '
        Me.cb_search_type.DisplayMember = "Text"
        Me.cb_search_type.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cb_search_type.ForeColor = System.Drawing.Color.Black
        Me.cb_search_type.FormattingEnabled = True
        Me.cb_search_type.ItemHeight = 15
        Me.cb_search_type.Location = New System.Drawing.Point(47, 7)
        Me.cb_search_type.Name = "cb_search_type"
        Me.cb_search_type.Size = New System.Drawing.Size(97, 21)
        Me.cb_search_type.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cb_search_type.TabIndex = 2
        '
        'txt_Code
        '
        Me.txt_Code.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_Code.Border.Class = "TextBoxBorder"
        Me.txt_Code.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Code.DisabledBackColor = System.Drawing.Color.White
        Me.txt_Code.ForeColor = System.Drawing.Color.Black
        Me.txt_Code.Location = New System.Drawing.Point(281, 8)
        Me.txt_Code.Name = "txt_Code"
        Me.txt_Code.PreventEnterBeep = True
        Me.txt_Code.Size = New System.Drawing.Size(113, 21)
        Me.txt_Code.TabIndex = 1
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(223, 10)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(60, 18)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "검색 조건"
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(12, 9)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(31, 18)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "구분"
        '
        'spr_Search
        '
        Me.spr_Search.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, "
        Me.spr_Search.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr_Search.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.spr_Search.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_Search.HorizontalScrollBar.Name = ""
        Me.spr_Search.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer3
        Me.spr_Search.HorizontalScrollBar.TabIndex = 6
        Me.spr_Search.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spr_Search.Location = New System.Drawing.Point(0, 38)
        Me.spr_Search.Name = "spr_Search"
        Me.spr_Search.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Search_Sheet1})
        Me.spr_Search.Size = New System.Drawing.Size(555, 511)
        Me.spr_Search.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr_Search.TabIndex = 39
        Me.spr_Search.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_Search.VerticalScrollBar.Name = ""
        Me.spr_Search.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer4
        Me.spr_Search.VerticalScrollBar.TabIndex = 7
        '
        'spr_Search_Sheet1
        '
        Me.spr_Search_Sheet1.Reset()
        Me.spr_Search_Sheet1.SheetName = "Sheet1"
        Me.spr_Search_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_Search_Sheet1.ColumnCount = 5
        Me.spr_Search_Sheet1.RowCount = 50
        Me.spr_Search_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Search_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_Search_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Search_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Search_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_Search_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "전산코드"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "명칭"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "항"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "목"
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Search_Sheet1.Columns.Get(0).Label = "코드"
        Me.spr_Search_Sheet1.Columns.Get(0).Width = 75.0!
        Me.spr_Search_Sheet1.Columns.Get(1).Label = "전산코드"
        Me.spr_Search_Sheet1.Columns.Get(1).Width = 80.0!
        Me.spr_Search_Sheet1.Columns.Get(2).Label = "명칭"
        Me.spr_Search_Sheet1.Columns.Get(2).Width = 295.0!
        Me.spr_Search_Sheet1.Columns.Get(3).Label = "항"
        Me.spr_Search_Sheet1.Columns.Get(3).Width = 23.0!
        Me.spr_Search_Sheet1.Columns.Get(4).Label = "목"
        Me.spr_Search_Sheet1.Columns.Get(4).Width = 23.0!
        Me.spr_Search_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Search_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_Search_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Search_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Search_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_Search_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Search_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_Search_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_Search_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Search_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_Search_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Search_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Search_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_Search_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Search_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmSMSCode_Saerch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(555, 549)
        Me.Controls.Add(Me.spr_Search)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Name = "frmSMSCode_Saerch"
        Me.Text = "frmSMSCode_Saerch"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.spr_Search, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Search_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cb_search_typeSub As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txt_CodeName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cb_search_type As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txt_Code As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents spr_Search As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_Search_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
