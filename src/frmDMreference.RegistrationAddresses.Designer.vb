Partial Class frmDMreference
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.spr_dmRegistration.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_dmRegistration.HorizontalScrollBar.Name = ""
        Me.spr_dmRegistration.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.spr_dmRegistration.Location = New System.Drawing.Point(374, 0)
        Me.spr_dmRegistration.Name = "spr_dmRegistration"
        Me.spr_dmRegistration.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_dmRegistration_Sheet1})
        Me.spr_dmRegistration.Size = New System.Drawing.Size(735, 587)
        Me.spr_dmRegistration.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr_dmRegistration.TabIndex = 13
        '
        'spr_dmRegistration_Sheet1
        '
        Me.spr_dmRegistration_Sheet1.Reset()
        Me.spr_dmRegistration_Sheet1.SheetName = "Sheet1"
        Me.spr_dmRegistration_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_dmRegistration_Sheet1.ColumnCount = 18
        Me.spr_dmRegistration_Sheet1.ColumnHeader.RowCount = 2
        Me.spr_dmRegistration_Sheet1.ColumnFooter.RowCount = 2
        Me.spr_dmRegistration_Sheet1.RowCount = 1
        Me.spr_dmRegistration_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 13).CellType = TextCellType1
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Cells.Get(0, 13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_dmRegistration_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_dmRegistration_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_dmRegistration_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_dmRegistration_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_dmRegistration_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_dmRegistration_Sheet1.ColumnFooter.RowCount = 2
        Me.spr_dmRegistration_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_dmRegistration_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_dmRegistration_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_dmRegistration_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_dmRegistration_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_dmRegistration_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "관리번호"
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "성명"
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "생년월일"
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 3).ColumnSpan = 5
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "자택"
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 8).ColumnSpan = 6
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "직장"
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 14).ColumnSpan = 4
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 14).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "기타"
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(1, 3).Value = "Tel"
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(1, 4).Value = "HP"
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(1, 5).Value = "우편번호"
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(1, 6).ColumnSpan = 2
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(1, 6).Value = "주소"
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(1, 8).Value = "직장명"
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(1, 9).Value = "Tel"
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(1, 10).Value = "우편번호"
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(1, 11).ColumnSpan = 2
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(1, 11).Value = "주소"
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(1, 13).Value = "Fax"
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(1, 14).Value = "E-Mail"
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(1, 15).Value = "호칭"
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(1, 16).Value = "발송지"
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Cells.Get(1, 17).Value = "비고"
        Me.spr_dmRegistration_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_dmRegistration_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_dmRegistration_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_dmRegistration_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_dmRegistration_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_dmRegistration_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Rows.Get(0).Height = 21.0!
        Me.spr_dmRegistration_Sheet1.ColumnHeader.Rows.Get(1).Height = 21.0!
        Me.spr_dmRegistration_Sheet1.Columns.Get(0).CellType = TextCellType2
        Me.spr_dmRegistration_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(0).Locked = True
        Me.spr_dmRegistration_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(0).Width = 81.0!
        Me.spr_dmRegistration_Sheet1.Columns.Get(1).CellType = TextCellType3
        Me.spr_dmRegistration_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(1).Locked = True
        Me.spr_dmRegistration_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(1).Width = 73.0!
        Me.spr_dmRegistration_Sheet1.Columns.Get(2).CellType = TextCellType4
        Me.spr_dmRegistration_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(2).Locked = True
        Me.spr_dmRegistration_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(2).Width = 80.0!
        Me.spr_dmRegistration_Sheet1.Columns.Get(3).CellType = TextCellType5
        Me.spr_dmRegistration_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(3).Label = "Tel"
        Me.spr_dmRegistration_Sheet1.Columns.Get(3).Locked = True
        Me.spr_dmRegistration_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(3).Width = 88.0!
        Me.spr_dmRegistration_Sheet1.Columns.Get(4).CellType = TextCellType6
        Me.spr_dmRegistration_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(4).Label = "HP"
        Me.spr_dmRegistration_Sheet1.Columns.Get(4).Locked = True
        Me.spr_dmRegistration_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(4).Width = 92.0!
        Me.spr_dmRegistration_Sheet1.Columns.Get(5).CellType = TextCellType7
        Me.spr_dmRegistration_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(5).Label = "우편번호"
        Me.spr_dmRegistration_Sheet1.Columns.Get(5).Locked = True
        Me.spr_dmRegistration_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(5).Width = 69.0!
        Me.spr_dmRegistration_Sheet1.Columns.Get(6).CellType = TextCellType8
        Me.spr_dmRegistration_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_dmRegistration_Sheet1.Columns.Get(6).Label = "주소"
        Me.spr_dmRegistration_Sheet1.Columns.Get(6).Locked = True
        Me.spr_dmRegistration_Sheet1.Columns.Get(6).Width = 230.0!
        Me.spr_dmRegistration_Sheet1.Columns.Get(7).CellType = TextCellType9
        Me.spr_dmRegistration_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_dmRegistration_Sheet1.Columns.Get(7).Locked = True
        Me.spr_dmRegistration_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(7).Width = 151.0!
        Me.spr_dmRegistration_Sheet1.Columns.Get(8).CellType = TextCellType10
        Me.spr_dmRegistration_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(8).Label = "직장명"
        Me.spr_dmRegistration_Sheet1.Columns.Get(8).Locked = True
        Me.spr_dmRegistration_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(8).Width = 94.0!
        Me.spr_dmRegistration_Sheet1.Columns.Get(9).CellType = TextCellType11
        Me.spr_dmRegistration_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(9).Label = "Tel"
        Me.spr_dmRegistration_Sheet1.Columns.Get(9).Locked = True
        Me.spr_dmRegistration_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(9).Width = 86.0!
        Me.spr_dmRegistration_Sheet1.Columns.Get(10).CellType = TextCellType12
        Me.spr_dmRegistration_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(10).Label = "우편번호"
        Me.spr_dmRegistration_Sheet1.Columns.Get(10).Locked = True
        Me.spr_dmRegistration_Sheet1.Columns.Get(10).Width = 86.0!
        Me.spr_dmRegistration_Sheet1.Columns.Get(11).CellType = TextCellType13
        Me.spr_dmRegistration_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_dmRegistration_Sheet1.Columns.Get(11).Label = "주소"
        Me.spr_dmRegistration_Sheet1.Columns.Get(11).Locked = True
        Me.spr_dmRegistration_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(11).Width = 276.0!
        Me.spr_dmRegistration_Sheet1.Columns.Get(12).CellType = TextCellType14
        Me.spr_dmRegistration_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_dmRegistration_Sheet1.Columns.Get(12).Locked = True
        Me.spr_dmRegistration_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(12).Width = 157.0!
        Me.spr_dmRegistration_Sheet1.Columns.Get(13).CellType = TextCellType15
        Me.spr_dmRegistration_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(13).Label = "Fax"
        Me.spr_dmRegistration_Sheet1.Columns.Get(13).Locked = True
        Me.spr_dmRegistration_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(13).Width = 106.0!
        Me.spr_dmRegistration_Sheet1.Columns.Get(14).CellType = TextCellType16
        Me.spr_dmRegistration_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(14).Label = "E-Mail"
        Me.spr_dmRegistration_Sheet1.Columns.Get(14).Locked = True
        Me.spr_dmRegistration_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_dmRegistration_Sheet1.Columns.Get(14).Width = 119.0!
        Me.spr_dmRegistration_Sheet1.Columns.Get(15).CellType = TextCellType17
        Me.spr_dmRegistration_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_dmRegistration_Sheet1.Columns.Get(15).Label = "호칭"
        Me.spr_dmRegistration_Sheet1.Columns.Get(15).Locked = True
        Me.spr_dmRegistration_Sheet1.Columns.Get(16).CellType = TextCellType18
        Me.spr_dmRegistration_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_dmRegistration_Sheet1.Columns.Get(16).Label = "발송지"
        Me.spr_dmRegistration_Sheet1.Columns.Get(16).Locked = True
        TextCellType19.BackgroundImage = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        TextCellType19.Multiline = True
        TextCellType19.WordWrap = True
        Me.spr_dmRegistration_Sheet1.Columns.Get(17).CellType = TextCellType19
        Me.spr_dmRegistration_Sheet1.Columns.Get(17).Label = "비고"
        Me.spr_dmRegistration_Sheet1.Columns.Get(17).Locked = True
        Me.spr_dmRegistration_Sheet1.Columns.Get(17).Width = 110.0!
        Me.spr_dmRegistration_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_dmRegistration_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_dmRegistration_Sheet1.DefaultStyle.Locked = False
        Me.spr_dmRegistration_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_dmRegistration_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_dmRegistration_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_dmRegistration_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_dmRegistration_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr_dmRegistration_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_dmRegistration_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_dmRegistration_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_dmRegistration_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_dmRegistration_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_dmRegistration_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr_dmRegistration_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_dmRegistration_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_dmRegistration_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_dmRegistration_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_dmRegistration_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_dmRegistration_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_dmRegistration_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_dmRegistration_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr_dmRegistration_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_dmRegistration_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_dmRegistration_Sheet1.Rows.Get(0).CellType = TextCellType20
        Me.spr_dmRegistration_Sheet1.Rows.Get(0).Height = 19.0!
        Me.spr_dmRegistration_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.spr_dmRegistration_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_dmRegistration_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_dmRegistration_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_dmRegistration_Sheet1.SheetCornerStyle.Locked = False
        Me.spr_dmRegistration_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_dmRegistration_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_dmRegistration_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.LabelX42)
        Me.PanelEx4.Controls.Add(Me.LabelX41)
        Me.PanelEx4.Controls.Add(Me.PanelEx18)
        Me.PanelEx4.Controls.Add(Me.LabelX40)
        Me.PanelEx4.Controls.Add(Me.LabelX38)
        Me.PanelEx4.Controls.Add(Me.PanelEx17)
        Me.PanelEx4.Controls.Add(Me.PanelEx14)
        Me.PanelEx4.Controls.Add(Me.LabelX39)
        Me.PanelEx4.Controls.Add(Me.PanelEx16)
        Me.PanelEx4.Controls.Add(Me.PanelEx15)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx4.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(374, 587)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 12
        '
        'LabelX42
        '
        Me.LabelX42.BackgroundStyle.BackColorSchemePart = CType(41, DevComponents.DotNetBar.eColorSchemePart)
        Me.LabelX42.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX42.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX42.BackgroundStyle.BorderColorSchemePart = CType(2, DevComponents.DotNetBar.eColorSchemePart)
        Me.LabelX42.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX42.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX42.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX42.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX42.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX42.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX42.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX42.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.LabelX42.Location = New System.Drawing.Point(3, 322)
        Me.LabelX42.Name = "LabelX42"
        Me.LabelX42.Size = New System.Drawing.Size(75, 23)
        Me.LabelX42.TabIndex = 124
        Me.LabelX42.Text = "직장"
        Me.LabelX42.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX41
        '
        Me.LabelX41.BackgroundStyle.BackColorSchemePart = CType(41, DevComponents.DotNetBar.eColorSchemePart)
        Me.LabelX41.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX41.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX41.BackgroundStyle.BorderColorSchemePart = CType(2, DevComponents.DotNetBar.eColorSchemePart)
        Me.LabelX41.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX41.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX41.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX41.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX41.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX41.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX41.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX41.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.LabelX41.Location = New System.Drawing.Point(3, 171)
        Me.LabelX41.Name = "LabelX41"
        Me.LabelX41.Size = New System.Drawing.Size(75, 23)
        Me.LabelX41.TabIndex = 124
        Me.LabelX41.Text = "자택"
        Me.LabelX41.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PanelEx18
        '
        Me.PanelEx18.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx18.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx18.Controls.Add(Me.TxtJbunji)
        Me.PanelEx18.Controls.Add(Me.TxtJikPost)
        Me.PanelEx18.Controls.Add(Me.LabelX43)
        Me.PanelEx18.Controls.Add(Me.TxtJMyung)
        Me.PanelEx18.Controls.Add(Me.btn_jpost)
        Me.PanelEx18.Controls.Add(Me.LabelX44)
        Me.PanelEx18.Controls.Add(Me.TxtJTel)
        Me.PanelEx18.Controls.Add(Me.TxtFax)
        Me.PanelEx18.Controls.Add(Me.LabelX45)
        Me.PanelEx18.Controls.Add(Me.LabelX46)
        Me.PanelEx18.Controls.Add(Me.LabelX47)
        Me.PanelEx18.Controls.Add(Me.TxtJJuso)
        Me.PanelEx18.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx18.Location = New System.Drawing.Point(3, 337)
        Me.PanelEx18.Name = "PanelEx18"
        Me.PanelEx18.Size = New System.Drawing.Size(368, 150)
        Me.PanelEx18.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx18.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx18.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx18.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx18.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx18.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx18.Style.GradientAngle = 90
        Me.PanelEx18.TabIndex = 123
        '
        'TxtJbunji
        '
        Me.TxtJbunji.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtJbunji.Border.Class = "TextBoxBorder"
        Me.TxtJbunji.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtJbunji.DisabledBackColor = System.Drawing.Color.White
        Me.TxtJbunji.ForeColor = System.Drawing.Color.Black
        Me.TxtJbunji.Location = New System.Drawing.Point(94, 125)
        Me.TxtJbunji.Multiline = True
        Me.TxtJbunji.Name = "TxtJbunji"
        Me.TxtJbunji.PreventEnterBeep = True
        Me.TxtJbunji.Size = New System.Drawing.Size(263, 20)
        Me.TxtJbunji.TabIndex = 122
        '
        'TxtJikPost
        '
        Me.TxtJikPost.BackgroundStyle.Class = "TextBoxBorder"
        Me.TxtJikPost.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtJikPost.Location = New System.Drawing.Point(94, 81)
        Me.TxtJikPost.Mask = "000-000"
        Me.TxtJikPost.Name = "TxtJikPost"
        Me.TxtJikPost.Size = New System.Drawing.Size(75, 20)
        Me.TxtJikPost.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.TxtJikPost.TabIndex = 121
        Me.TxtJikPost.Text = ""
        Me.TxtJikPost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX43
        '
        Me.LabelX43.AutoSize = True
        Me.LabelX43.BackColor = System.Drawing.Color.Transparent
        Me.LabelX43.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX43.Location = New System.Drawing.Point(14, 17)
        Me.LabelX43.Name = "LabelX43"
        Me.LabelX43.Size = New System.Drawing.Size(44, 18)
        Me.LabelX43.TabIndex = 115
        Me.LabelX43.Text = "직장명"
        '
        'TxtJMyung
        '
        Me.TxtJMyung.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtJMyung.Border.Class = "TextBoxBorder"
        Me.TxtJMyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtJMyung.DisabledBackColor = System.Drawing.Color.White
        Me.TxtJMyung.ForeColor = System.Drawing.Color.Black
        Me.TxtJMyung.Location = New System.Drawing.Point(94, 15)
        Me.TxtJMyung.Name = "TxtJMyung"
        Me.TxtJMyung.PreventEnterBeep = True
        Me.TxtJMyung.Size = New System.Drawing.Size(123, 21)
        Me.TxtJMyung.TabIndex = 110
        '
        'btn_jpost
        '
        Me.btn_jpost.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_jpost.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_jpost.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_jpost.Location = New System.Drawing.Point(175, 81)
        Me.btn_jpost.Name = "btn_jpost"
        Me.btn_jpost.Size = New System.Drawing.Size(42, 21)
        Me.btn_jpost.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_jpost.TabIndex = 120
        Me.btn_jpost.Text = "조회"
        Me.btn_jpost.TextColor = System.Drawing.Color.White
        '
        'LabelX44
        '
        Me.LabelX44.AutoSize = True
        Me.LabelX44.BackColor = System.Drawing.Color.Transparent
        Me.LabelX44.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX44.Location = New System.Drawing.Point(14, 38)
        Me.LabelX44.Name = "LabelX44"
        Me.LabelX44.Size = New System.Drawing.Size(56, 18)
        Me.LabelX44.TabIndex = 116
        Me.LabelX44.Text = "직장전화"
        '
        'TxtJTel
        '
        Me.TxtJTel.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtJTel.Border.Class = "TextBoxBorder"
        Me.TxtJTel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtJTel.DisabledBackColor = System.Drawing.Color.White
        Me.TxtJTel.ForeColor = System.Drawing.Color.Black
        Me.TxtJTel.Location = New System.Drawing.Point(94, 37)
        Me.TxtJTel.Name = "TxtJTel"
        Me.TxtJTel.PreventEnterBeep = True
        Me.TxtJTel.Size = New System.Drawing.Size(123, 21)
        Me.TxtJTel.TabIndex = 111
        '
        'TxtFax
        '
        Me.TxtFax.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtFax.Border.Class = "TextBoxBorder"
        Me.TxtFax.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtFax.DisabledBackColor = System.Drawing.Color.White
        Me.TxtFax.ForeColor = System.Drawing.Color.Black
        Me.TxtFax.Location = New System.Drawing.Point(94, 59)
        Me.TxtFax.Name = "TxtFax"
        Me.TxtFax.PreventEnterBeep = True
        Me.TxtFax.Size = New System.Drawing.Size(123, 21)
        Me.TxtFax.TabIndex = 112
        '
        'LabelX45
        '
        Me.LabelX45.AutoSize = True
        Me.LabelX45.BackColor = System.Drawing.Color.Transparent
        Me.LabelX45.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX45.Location = New System.Drawing.Point(14, 62)
        Me.LabelX45.Name = "LabelX45"
        Me.LabelX45.Size = New System.Drawing.Size(30, 16)
        Me.LabelX45.TabIndex = 117
        Me.LabelX45.Text = "FAX"
        '
        'LabelX46
        '
        Me.LabelX46.AutoSize = True
        Me.LabelX46.BackColor = System.Drawing.Color.Transparent
        Me.LabelX46.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX46.Location = New System.Drawing.Point(14, 83)
        Me.LabelX46.Name = "LabelX46"
        Me.LabelX46.Size = New System.Drawing.Size(56, 18)
        Me.LabelX46.TabIndex = 118
        Me.LabelX46.Text = "우편번호"
        '
        'LabelX47
        '
        Me.LabelX47.AutoSize = True
        Me.LabelX47.BackColor = System.Drawing.Color.Transparent
        Me.LabelX47.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX47.Location = New System.Drawing.Point(14, 105)
        Me.LabelX47.Name = "LabelX47"
        Me.LabelX47.Size = New System.Drawing.Size(56, 18)
        Me.LabelX47.TabIndex = 119
        Me.LabelX47.Text = "직장주소"
        '
        'TxtJJuso
        '
        Me.TxtJJuso.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtJJuso.Border.Class = "TextBoxBorder"
        Me.TxtJJuso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtJJuso.DisabledBackColor = System.Drawing.Color.White
        Me.TxtJJuso.ForeColor = System.Drawing.Color.Black
        Me.TxtJJuso.Location = New System.Drawing.Point(94, 103)
        Me.TxtJJuso.Multiline = True
        Me.TxtJJuso.Name = "TxtJJuso"
        Me.TxtJJuso.PreventEnterBeep = True
        Me.TxtJJuso.Size = New System.Drawing.Size(263, 20)
        Me.TxtJJuso.TabIndex = 113
        '
        'LabelX40
        '
        Me.LabelX40.BackgroundStyle.BackColorSchemePart = CType(41, DevComponents.DotNetBar.eColorSchemePart)
        Me.LabelX40.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX40.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX40.BackgroundStyle.BorderColorSchemePart = CType(2, DevComponents.DotNetBar.eColorSchemePart)
        Me.LabelX40.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX40.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX40.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX40.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX40.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX40.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX40.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX40.Location = New System.Drawing.Point(3, 91)
        Me.LabelX40.Name = "LabelX40"
        Me.LabelX40.Size = New System.Drawing.Size(75, 23)
        Me.LabelX40.TabIndex = 117
        Me.LabelX40.Text = "사용자"
        Me.LabelX40.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX38
        '
        Me.LabelX38.BackgroundStyle.BackColorSchemePart = CType(41, DevComponents.DotNetBar.eColorSchemePart)
        Me.LabelX38.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX38.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX38.BackgroundStyle.BorderColorSchemePart = CType(2, DevComponents.DotNetBar.eColorSchemePart)
        Me.LabelX38.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX38.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX38.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX38.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX38.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX38.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX38.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX38.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.LabelX38.Location = New System.Drawing.Point(3, 492)
        Me.LabelX38.Name = "LabelX38"
        Me.LabelX38.Size = New System.Drawing.Size(75, 23)
        Me.LabelX38.TabIndex = 5
        Me.LabelX38.Text = "기타"
        Me.LabelX38.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PanelEx17
        '
        Me.PanelEx17.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx17.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx17.Controls.Add(Me.TxtHbunji)
        Me.PanelEx17.Controls.Add(Me.TxtHomePost)
        Me.PanelEx17.Controls.Add(Me.CmdJPost)
        Me.PanelEx17.Controls.Add(Me.LabelX18)
        Me.PanelEx17.Controls.Add(Me.LabelX22)
        Me.PanelEx17.Controls.Add(Me.TxtHp)
        Me.PanelEx17.Controls.Add(Me.TxtHTel)
        Me.PanelEx17.Controls.Add(Me.LabelX20)
        Me.PanelEx17.Controls.Add(Me.TxtHJuso)
        Me.PanelEx17.Controls.Add(Me.LabelX19)
        Me.PanelEx17.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx17.Location = New System.Drawing.Point(3, 186)
        Me.PanelEx17.Name = "PanelEx17"
        Me.PanelEx17.Size = New System.Drawing.Size(368, 129)
        Me.PanelEx17.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx17.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx17.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx17.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx17.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx17.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx17.Style.GradientAngle = 90
        Me.PanelEx17.TabIndex = 123
        '
        'TxtHbunji
        '
        Me.TxtHbunji.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtHbunji.Border.Class = "TextBoxBorder"
        Me.TxtHbunji.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtHbunji.DisabledBackColor = System.Drawing.Color.White
        Me.TxtHbunji.ForeColor = System.Drawing.Color.Black
        Me.TxtHbunji.Location = New System.Drawing.Point(94, 100)
        Me.TxtHbunji.Multiline = True
        Me.TxtHbunji.Name = "TxtHbunji"
        Me.TxtHbunji.PreventEnterBeep = True
        Me.TxtHbunji.Size = New System.Drawing.Size(263, 18)
        Me.TxtHbunji.TabIndex = 110
        '
        'TxtHomePost
        '
        Me.TxtHomePost.BackgroundStyle.Class = "TextBoxBorder"
        Me.TxtHomePost.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtHomePost.Location = New System.Drawing.Point(94, 58)
        Me.TxtHomePost.Mask = "000-000"
        Me.TxtHomePost.Name = "TxtHomePost"
        Me.TxtHomePost.Size = New System.Drawing.Size(80, 20)
        Me.TxtHomePost.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.TxtHomePost.TabIndex = 109
        Me.TxtHomePost.Text = ""
        Me.TxtHomePost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CmdJPost
        '
        Me.CmdJPost.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdJPost.BackColor = System.Drawing.Color.SteelBlue
        Me.CmdJPost.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdJPost.Location = New System.Drawing.Point(180, 58)
        Me.CmdJPost.Name = "CmdJPost"
        Me.CmdJPost.Size = New System.Drawing.Size(42, 21)
        Me.CmdJPost.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmdJPost.TabIndex = 108
        Me.CmdJPost.Text = "조회"
        Me.CmdJPost.TextColor = System.Drawing.Color.White
        '
        'LabelX18
        '
        Me.LabelX18.AutoSize = True
        Me.LabelX18.BackColor = System.Drawing.Color.Transparent
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.Location = New System.Drawing.Point(11, 37)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(56, 18)
        Me.LabelX18.TabIndex = 107
        Me.LabelX18.Text = "휴대전화"
        '
        'LabelX22
        '
        Me.LabelX22.AutoSize = True
        Me.LabelX22.BackColor = System.Drawing.Color.Transparent
        Me.LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX22.Location = New System.Drawing.Point(11, 15)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(56, 18)
        Me.LabelX22.TabIndex = 107
        Me.LabelX22.Text = "자택전화"
        '
        'TxtHp
        '
        Me.TxtHp.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtHp.Border.Class = "TextBoxBorder"
        Me.TxtHp.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtHp.DisabledBackColor = System.Drawing.Color.White
        Me.TxtHp.ForeColor = System.Drawing.Color.Black
        Me.TxtHp.Location = New System.Drawing.Point(94, 35)
        Me.TxtHp.Name = "TxtHp"
        Me.TxtHp.PreventEnterBeep = True
        Me.TxtHp.Size = New System.Drawing.Size(128, 21)
        Me.TxtHp.TabIndex = 1
        '
        'TxtHTel
        '
        Me.TxtHTel.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtHTel.Border.Class = "TextBoxBorder"
        Me.TxtHTel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtHTel.DisabledBackColor = System.Drawing.Color.White
        Me.TxtHTel.ForeColor = System.Drawing.Color.Black
        Me.TxtHTel.Location = New System.Drawing.Point(94, 12)
        Me.TxtHTel.Name = "TxtHTel"
        Me.TxtHTel.PreventEnterBeep = True
        Me.TxtHTel.Size = New System.Drawing.Size(128, 21)
        Me.TxtHTel.TabIndex = 1
        '
        'LabelX20
        '
        Me.LabelX20.AutoSize = True
        Me.LabelX20.BackColor = System.Drawing.Color.Transparent
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.Location = New System.Drawing.Point(11, 80)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(56, 18)
        Me.LabelX20.TabIndex = 107
        Me.LabelX20.Text = "자택주소"
        '
        'TxtHJuso
        '
        Me.TxtHJuso.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtHJuso.Border.Class = "TextBoxBorder"
        Me.TxtHJuso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtHJuso.DisabledBackColor = System.Drawing.Color.White
        Me.TxtHJuso.ForeColor = System.Drawing.Color.Black
        Me.TxtHJuso.Location = New System.Drawing.Point(94, 80)
    End Sub

End Class
