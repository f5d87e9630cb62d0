<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDMSaerch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDMSaerch))
        Me.spr_Search = New FarPoint.Win.Spread.FpSpread()
        Me.spr_Search_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Btn_Sarch_chart = New DevComponents.DotNetBar.ButtonX()
        Me.txt_name = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txt_code = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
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
        Me.spr_Search.Size = New System.Drawing.Size(457, 304)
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
        Me.spr_Search_Sheet1.ColumnCount = 5
        Me.spr_Search_Sheet1.RowCount = 50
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
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "코드"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "거래처명"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "성명"
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[Default]
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_Search_Sheet1.Columns.Get(0).Label = "구분"
        Me.spr_Search_Sheet1.Columns.Get(0).Width = 31.0!
        Me.spr_Search_Sheet1.Columns.Get(1).Label = "코드"
        Me.spr_Search_Sheet1.Columns.Get(1).Width = 92.0!
        Me.spr_Search_Sheet1.Columns.Get(2).Label = "거래처명"
        Me.spr_Search_Sheet1.Columns.Get(2).Width = 181.0!
        Me.spr_Search_Sheet1.Columns.Get(3).Label = "성명"
        Me.spr_Search_Sheet1.Columns.Get(3).Width = 102.0!
        Me.spr_Search_Sheet1.Columns.Get(4).Visible = False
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
        Me.spr_Search_Sheet1.RowHeader.Columns.Get(0).Width = 28.0!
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
        'Btn_Sarch_chart
        '
        Me.Btn_Sarch_chart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Btn_Sarch_chart.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_Sarch_chart.Image = CType(resources.GetObject("Btn_Sarch_chart.Image"), System.Drawing.Image)
        Me.Btn_Sarch_chart.Location = New System.Drawing.Point(422, 13)
        Me.Btn_Sarch_chart.Name = "Btn_Sarch_chart"
        Me.Btn_Sarch_chart.Size = New System.Drawing.Size(21, 21)
        Me.Btn_Sarch_chart.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.Btn_Sarch_chart.TabIndex = 5
        '
        'txt_name
        '
        '
        '
        '
        Me.txt_name.Border.Class = "TextBoxBorder"
        Me.txt_name.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_name.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_name.ButtonCustom.Visible = True
        Me.txt_name.Location = New System.Drawing.Point(239, 13)
        Me.txt_name.Name = "txt_name"
        Me.txt_name.PreventEnterBeep = True
        Me.txt_name.Size = New System.Drawing.Size(183, 21)
        Me.txt_name.TabIndex = 3
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(204, 15)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(31, 18)
        Me.LabelX2.TabIndex = 2
        Me.LabelX2.Text = "성명"
        '
        'txt_code
        '
        '
        '
        '
        Me.txt_code.Border.Class = "TextBoxBorder"
        Me.txt_code.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_code.Location = New System.Drawing.Point(70, 13)
        Me.txt_code.Name = "txt_code"
        Me.txt_code.PreventEnterBeep = True
        Me.txt_code.Size = New System.Drawing.Size(72, 21)
        Me.txt_code.TabIndex = 1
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
        Me.LabelX1.Text = "관리번호"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx3.Controls.Add(Me.Btn_Sarch_chart)
        Me.PanelEx3.Controls.Add(Me.txt_name)
        Me.PanelEx3.Controls.Add(Me.LabelX1)
        Me.PanelEx3.Controls.Add(Me.LabelX2)
        Me.PanelEx3.Controls.Add(Me.txt_code)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(457, 46)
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
        Me.PanelEx1.Size = New System.Drawing.Size(457, 304)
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
        'frmDMSaerch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(457, 350)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.PanelEx3)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Name = "frmDMSaerch"
        Me.Text = "frmDMSaerch"
        CType(Me.spr_Search, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Search_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        Me.PanelEx1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents spr_Search As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_Search_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Btn_Sarch_chart As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txt_name As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txt_code As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
End Class
