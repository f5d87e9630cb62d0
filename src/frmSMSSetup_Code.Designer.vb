<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSMSSetup_Code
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
        Dim Mode2 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.Txt_Codename = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_Mcode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_Hcode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_UserCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.spr_Search = New FarPoint.Win.Spread.FpSpread()
        Me.spr_Search_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx2.SuspendLayout()
        CType(Me.spr_Search, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_Search_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.LabelX4)
        Me.PanelEx2.Controls.Add(Me.LabelX3)
        Me.PanelEx2.Controls.Add(Me.LabelX2)
        Me.PanelEx2.Controls.Add(Me.LabelX1)
        Me.PanelEx2.Controls.Add(Me.Txt_Codename)
        Me.PanelEx2.Controls.Add(Me.Txt_Mcode)
        Me.PanelEx2.Controls.Add(Me.Txt_Hcode)
        Me.PanelEx2.Controls.Add(Me.Txt_UserCode)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(425, 115)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 133
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(24, 36)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(75, 23)
        Me.LabelX4.TabIndex = 7
        Me.LabelX4.Text = "명         칭"
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(24, 85)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(75, 23)
        Me.LabelX3.TabIndex = 6
        Me.LabelX3.Text = "목   코   드"
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(24, 60)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 23)
        Me.LabelX2.TabIndex = 5
        Me.LabelX2.Text = "항   코   드"
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(24, 12)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 23)
        Me.LabelX1.TabIndex = 4
        Me.LabelX1.Text = "코         드"
        '
        'Txt_Codename
        '
        '
        '
        '
        Me.Txt_Codename.Border.Class = "TextBoxBorder"
        Me.Txt_Codename.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Codename.Location = New System.Drawing.Point(114, 36)
        Me.Txt_Codename.Name = "Txt_Codename"
        Me.Txt_Codename.PreventEnterBeep = True
        Me.Txt_Codename.Size = New System.Drawing.Size(248, 21)
        Me.Txt_Codename.TabIndex = 3
        '
        'Txt_Mcode
        '
        '
        '
        '
        Me.Txt_Mcode.Border.Class = "TextBoxBorder"
        Me.Txt_Mcode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mcode.Location = New System.Drawing.Point(114, 85)
        Me.Txt_Mcode.Name = "Txt_Mcode"
        Me.Txt_Mcode.PreventEnterBeep = True
        Me.Txt_Mcode.Size = New System.Drawing.Size(100, 21)
        Me.Txt_Mcode.TabIndex = 2
        '
        'Txt_Hcode
        '
        '
        '
        '
        Me.Txt_Hcode.Border.Class = "TextBoxBorder"
        Me.Txt_Hcode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Hcode.Location = New System.Drawing.Point(114, 60)
        Me.Txt_Hcode.Name = "Txt_Hcode"
        Me.Txt_Hcode.PreventEnterBeep = True
        Me.Txt_Hcode.Size = New System.Drawing.Size(100, 21)
        Me.Txt_Hcode.TabIndex = 1
        '
        'Txt_UserCode
        '
        '
        '
        '
        Me.Txt_UserCode.Border.Class = "TextBoxBorder"
        Me.Txt_UserCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_UserCode.ButtonCustom.Symbol = ChrW(&HF002)
        Me.Txt_UserCode.ButtonCustom.Visible = True
        Me.Txt_UserCode.Location = New System.Drawing.Point(114, 12)
        Me.Txt_UserCode.Name = "Txt_UserCode"
        Me.Txt_UserCode.PreventEnterBeep = True
        Me.Txt_UserCode.Size = New System.Drawing.Size(100, 21)
        Me.Txt_UserCode.TabIndex = 0
        '
        'spr_Search
        '
        Me.spr_Search.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, "
        Me.spr_Search.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr_Search.FocusRenderer = Mode2
        Me.spr_Search.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_Search.HorizontalScrollBar.Name = ""
        Me.spr_Search.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.spr_Search.HorizontalScrollBar.TabIndex = 6
        Me.spr_Search.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spr_Search.Location = New System.Drawing.Point(0, 115)
        Me.spr_Search.Name = "spr_Search"
        Me.spr_Search.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Search_Sheet1})
        Me.spr_Search.Size = New System.Drawing.Size(425, 417)
        Me.spr_Search.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr_Search.TabIndex = 134
        Me.spr_Search.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_Search.VerticalScrollBar.Name = ""
        Me.spr_Search.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.spr_Search.VerticalScrollBar.TabIndex = 7
        '
        'spr_Search_Sheet1
        '
        Me.spr_Search_Sheet1.Reset()
        Me.spr_Search_Sheet1.SheetName = "Sheet1"
        Me.spr_Search_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_Search_Sheet1.ColumnCount = 4
        Me.spr_Search_Sheet1.RowCount = 50
        Me.spr_Search_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Search_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_Search_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_Search_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Search_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_Search_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "항"
        Me.spr_Search_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "목"
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_Search_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_Search_Sheet1.Columns.Get(0).Label = "코드"
        Me.spr_Search_Sheet1.Columns.Get(0).Width = 80.0!
        Me.spr_Search_Sheet1.Columns.Get(1).Label = "명칭"
        Me.spr_Search_Sheet1.Columns.Get(1).Width = 250.0!
        Me.spr_Search_Sheet1.Columns.Get(2).Label = "항"
        Me.spr_Search_Sheet1.Columns.Get(2).Width = 19.0!
        Me.spr_Search_Sheet1.Columns.Get(3).Label = "목"
        Me.spr_Search_Sheet1.Columns.Get(3).Width = 19.0!
        Me.spr_Search_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Search_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_Search_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_Search_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Search_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_Search_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_Search_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_Search_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_Search_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Search_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_Search_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_Search_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Search_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Search_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_Search_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_Search_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmSMSSetup_Code
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(425, 532)
        Me.Controls.Add(Me.spr_Search)
        Me.Controls.Add(Me.PanelEx2)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Name = "frmSMSSetup_Code"
        Me.Text = "frmSMSSetup_Code"
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.spr_Search, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Search_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Txt_Codename As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Txt_Mcode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Txt_Hcode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Txt_UserCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents spr_Search As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_Search_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
