' Stand-in for FarPoint Spread for Windows Forms (not available here): print settings (PrintInfo, PrintMargin,
' smart-print rules) and the printing itself: the sheet's header text, column headers and rows are drawn page by
' page through System.Drawing.Printing.PrintDocument on the default printer (with a preview dialog first when
' PrintInfo.Preview is set). Header codes: /l /c /r align, /n new line, /fn"name" /fz"size" /fb1 /fi1
' /fu1 /fk1 font, /p page number, /pc page count, // a slash.
Imports System.Drawing.Printing
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    Public Enum PrintOrientation
        Auto
        Portrait
        Landscape
    End Enum

    Public Enum PrintType
        All
        CellRange
        CurrentPage
        PageRange
    End Enum

    Public Enum Centering
        None
        Horizontal
        Vertical
        Both
    End Enum

    Public Enum ResetOption
        None
        Current
        All
    End Enum

    ''' <summary>Page margins in hundredths of an inch.</summary>
    Public Class PrintMargin
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Class

    Public MustInherit Class SmartPrintRule
    End Class

    ''' <summary>Try scales from StartFactor down to EndFactor by Interval until the sheet fits the pages wide/tall.</summary>
    Public Class ScaleRule
        Inherits SmartPrintRule
        Public Sub New(resetOption As ResetOption, startFactor As Single, endFactor As Single, interval As Single)
            Me.ResetOption = resetOption
            Me.StartFactor = startFactor
            Me.EndFactor = endFactor
            Me.Interval = interval
        End Sub
        Public Property ResetOption As ResetOption
        Public Property StartFactor As Single
        Public Property EndFactor As Single
        Public Property Interval As Single
    End Class

    Public Class SmartPrintRulesCollection
        Inherits List(Of SmartPrintRule)
    End Class

    Public Class PrintInfo
        Public Property Header As String = ""
        Public Property Margin As New PrintMargin()
        Public Property Orientation As PrintOrientation = PrintOrientation.Auto
        Public Property ShowColor As Boolean = True
        Public Property PrintType As PrintType = PrintType.All
        Public Property Centering As Centering = Centering.None
        Public Property Preview As Boolean
        Public Property SmartPrintRules As New SmartPrintRulesCollection()
        Public Property SmartPrintPagesWide As Integer = 1
        Public Property SmartPrintPagesTall As Integer = 1
        Public Property UseSmartPrint As Boolean
    End Class

    ''' <summary>Draws a sheet onto printed pages.</summary>
    Friend Class SheetPrinter
        Private ReadOnly _sheet As SheetView
        Private ReadOnly _info As PrintInfo
        Private _rows As List(Of Integer)
        Private _bands As List(Of List(Of Integer))    ' column groups, one per page across
        Private _rowPages As List(Of List(Of Integer))  ' row groups, one per page down
        Private _scale As Single = 1
        Private _page As Integer
        Private _pageCount As Integer

        Private Sub New(sheet As SheetView)
            _sheet = sheet
            _info = If(sheet.PrintInfo, New PrintInfo())
        End Sub

        Friend Shared Sub Print(sheet As SheetView)
            Dim p As New SheetPrinter(sheet)
            Using doc As New PrintDocument()
                doc.DocumentName = If(sheet.SheetName, "Sheet")
                doc.PrintController = New StandardPrintController()
                If p._info.Orientation <> PrintOrientation.Auto Then doc.DefaultPageSettings.Landscape = p._info.Orientation = PrintOrientation.Landscape
                With p._info.Margin
                    doc.DefaultPageSettings.Margins = New Margins(.Left, .Right, .Top, .Bottom)
                End With
                AddHandler doc.BeginPrint, Sub(s, e) p._page = 0
                AddHandler doc.PrintPage, AddressOf p.PrintPage
                If p._info.Preview Then
                    Using dlg As New PrintPreviewDialog()
                        dlg.Document = doc
                        dlg.Width = 900 : dlg.Height = 700
                        ' Mono's preview (a ToolBar, its first button print) only logs "do print here": the button prints here.
                        For Each bar In dlg.Controls.OfType(Of ToolBar)()
                            AddHandler bar.ButtonClick, Sub(s, e)
                                                            If bar.Buttons.IndexOf(e.Button) <> 0 Then Return
                                                            doc.PrintController = New StandardPrintController()   ' the preview put its own
                                                            doc.Print()
                                                        End Sub
                        Next
                        dlg.ShowDialog()
                    End Using
                Else
                    doc.Print()
                End If
            End Using
        End Sub

        ' ---- layout ----

        Private Const PxToHundredths As Single = 100.0F / 96.0F

        Private Function HeaderHeight() As Single
            Return If(_sheet.ColumnHeader.Visible, _sheet.ColumnHeader.Height, 0)
        End Function

        ''' <summary>
        ''' Every visible row and column is laid out whatever PrintInfo.PrintType says, so
        ''' CellRange, CurrentPage and PageRange print the whole sheet in this stub, unlike Spread,
        ''' which prints only the chosen cells or pages for those settings.
        ''' </summary>
        Private Sub Layout(bounds As RectangleF, headerH As Single)
            _rows = New List(Of Integer)
            For i As Integer = 0 To _sheet.RowCount - 1
                If _sheet.RowList(i).Visible Then _rows.Add(i)
            Next
            Dim cols As New List(Of Integer)
            For i As Integer = 0 To _sheet.ColumnCount - 1
                If _sheet.ColumnList(i).Visible Then cols.Add(i)
            Next
            Dim availH As Single = Math.Max(10, bounds.Height - headerH)
            Dim totalW As Single = cols.Sum(Function(c) _sheet.ColumnList(c).Width) + RowHeadW()
            Dim totalH As Single = HeaderHeight() + _rows.Sum(Function(r) _sheet.RowList(r).Height)

            _scale = 1
            If _info.UseSmartPrint Then
                For Each rule In _info.SmartPrintRules.OfType(Of ScaleRule)()
                    Dim f As Single = rule.StartFactor
                    Dim stepv As Single = If(rule.Interval > 0, rule.Interval, 0.01F)
                    Do
                        _scale = f
                        If Fits(totalW, totalH, bounds.Width, availH) Then Exit Do
                        f -= stepv
                        If f < rule.EndFactor - 0.00001F Then _scale = rule.EndFactor : Exit Do
                    Loop
                Next
            End If

            ' column bands that fit the page width
            _bands = New List(Of List(Of Integer))
            Dim band As New List(Of Integer)
            Dim w As Single = RowHeadW()
            For Each c In cols
                Dim cw As Single = _sheet.ColumnList(c).Width
                If band.Count > 0 AndAlso (w + cw) * _scale * PxToHundredths > bounds.Width Then
                    _bands.Add(band) : band = New List(Of Integer) : w = RowHeadW()
                End If
                band.Add(c) : w += cw
            Next
            _bands.Add(band)

            ' row pages that fit the page height (under the column headers)
            _rowPages = New List(Of List(Of Integer))
            Dim pageRows As New List(Of Integer)
            Dim h As Single = HeaderHeight()
            For Each r In _rows
                Dim rh As Single = _sheet.RowList(r).Height
                If pageRows.Count > 0 AndAlso (h + rh) * _scale * PxToHundredths > availH Then
                    _rowPages.Add(pageRows) : pageRows = New List(Of Integer) : h = HeaderHeight()
                End If
                pageRows.Add(r) : h += rh
            Next
            _rowPages.Add(pageRows)
            _pageCount = _bands.Count * _rowPages.Count
        End Sub

        Private Function RowHeadW() As Single
            Return If(_sheet.RowHeader.Visible, _sheet.RowHeader.Width, 0)
        End Function

        Private Function Fits(totalW As Single, totalH As Single, pageW As Single, pageH As Single) As Boolean
            Dim wide As Integer = Math.Max(1, _info.SmartPrintPagesWide)
            Dim tall As Integer = Math.Max(1, _info.SmartPrintPagesTall)
            Return totalW * _scale * PxToHundredths <= pageW * wide AndAlso totalH * _scale * PxToHundredths <= pageH * tall
        End Function

        ' ---- header / footer text ----

        Private Class Run
            Public Text As String
            Public Font As Font
        End Class

        Private Class Segment
            Public Align As StringAlignment
            Public Runs As New List(Of Run)
        End Class

        ''' <summary>Splits header/footer text with its codes into lines of aligned segments.</summary>
        Private Function ParseCodes(text As String) As List(Of List(Of Segment))
            Dim lines As New List(Of List(Of Segment))
            Dim line As New List(Of Segment)
            lines.Add(line)
            Dim fontName As String = "돋움", fontSize As Single = 10
            Dim style As FontStyle = FontStyle.Regular
            Dim align As StringAlignment = StringAlignment.Near
            Dim seg As Segment = Nothing
            Dim sb As New System.Text.StringBuilder()
            Dim flush = Sub()
                            If sb.Length = 0 Then Return
                            If seg Is Nothing Then seg = New Segment() With {.Align = align} : line.Add(seg)
                            seg.Runs.Add(New Run() With {.Text = sb.ToString(), .Font = New Font(fontName, fontSize, style)})
                            sb.Clear()
                        End Sub
            Dim readQuoted = Function(ByRef i As Integer) As String
                                 ' i points at the opening quote
                                 Dim j As Integer = text.IndexOf(""""c, i + 1)
                                 If j < 0 Then j = text.Length
                                 Dim v As String = text.Substring(i + 1, Math.Max(0, j - i - 1))
                                 i = j + 1
                                 Return v
                             End Function
            Dim setStyle = Sub(flag As FontStyle, onoff As Boolean)
                               If onoff Then style = style Or flag Else style = style And Not flag
                           End Sub
            Dim i2 As Integer = 0
            While i2 < text.Length
                Dim ch As Char = text(i2)
                If ch <> "/"c OrElse i2 + 1 >= text.Length Then
                    sb.Append(ch) : i2 += 1 : Continue While
                End If
                Dim nx As Char = Char.ToLowerInvariant(text(i2 + 1))
                Select Case nx
                    Case "/"c : sb.Append("/"c) : i2 += 2
                    Case "n"c
                        flush() : line = New List(Of Segment) : lines.Add(line) : seg = Nothing : i2 += 2
                    Case "l"c, "c"c, "r"c
                        flush()
                        align = If(nx = "l"c, StringAlignment.Near, If(nx = "c"c, StringAlignment.Center, StringAlignment.Far))
                        seg = Nothing : i2 += 2
                    Case "p"c
                        If i2 + 2 < text.Length AndAlso Char.ToLowerInvariant(text(i2 + 2)) = "c"c Then
                            sb.Append(_pageCount.ToString()) : i2 += 3
                        Else
                            sb.Append((_page + 1).ToString()) : i2 += 2
                        End If
                    Case "d"c
                        sb.Append(If(i2 + 2 < text.Length AndAlso Char.ToLowerInvariant(text(i2 + 2)) = "l"c, Date.Now.ToLongDateString(), Date.Now.ToShortDateString()))
                        i2 += If(i2 + 2 < text.Length AndAlso "ls".Contains(Char.ToLowerInvariant(text(i2 + 2))), 3, 2)
                    Case "t"c
                        ' Both /tl and /ts give the short time in this stub, unlike Spread, where
                        ' /tl prints the long time.
                        sb.Append(Date.Now.ToShortTimeString())
                        i2 += If(i2 + 2 < text.Length AndAlso "ls".Contains(Char.ToLowerInvariant(text(i2 + 2))), 3, 2)
                    Case "f"c
                        If i2 + 2 >= text.Length Then i2 += 2 : Continue While
                        Dim k As Char = Char.ToLowerInvariant(text(i2 + 2))
                        flush()
                        Dim j As Integer = i2 + 3
                        Select Case k
                            Case "n"c
                                If j < text.Length AndAlso text(j) = """"c Then fontName = readQuoted(j)
                            Case "z"c
                                If j < text.Length AndAlso text(j) = """"c Then
                                    Dim v As Single
                                    If Single.TryParse(readQuoted(j), v) AndAlso v > 0 Then fontSize = v
                                End If
                            Case "b"c, "i"c, "u"c, "k"c
                                Dim onoff As Boolean = j < text.Length AndAlso text(j) = "1"c
                                If j < text.Length AndAlso (text(j) = "0"c OrElse text(j) = "1"c) Then j += 1
                                setStyle(If(k = "b"c, FontStyle.Bold, If(k = "i"c, FontStyle.Italic, If(k = "u"c, FontStyle.Underline, FontStyle.Strikeout))), onoff)
                        End Select
                        i2 = j
                    Case Else
                        sb.Append(ch) : i2 += 1
                End Select
            End While
            flush()
            Return lines
        End Function

        Private Function MeasureLines(g As Graphics, lines As List(Of List(Of Segment))) As Single
            Dim h As Single = 0
            For Each ln In lines
                h += LineHeight(g, ln)
            Next
            Return h
        End Function

        Private Function LineHeight(g As Graphics, ln As List(Of Segment)) As Single
            Dim h As Single = 0
            For Each sg In ln
                For Each r In sg.Runs : h = Math.Max(h, r.Font.GetHeight(g)) : Next
            Next
            If h = 0 Then h = New Font("돋움", 10).GetHeight(g)
            Return h
        End Function

        Private Sub DrawLines(g As Graphics, lines As List(Of List(Of Segment)), bounds As RectangleF, top As Single)
            Dim y As Single = top
            For Each ln In lines
                Dim lh As Single = LineHeight(g, ln)
                For Each sg In ln
                    Dim w As Single = sg.Runs.Sum(Function(r) g.MeasureString(r.Text, r.Font, PointF.Empty, StringFormat.GenericTypographic).Width)
                    Dim x As Single = bounds.Left
                    If sg.Align = StringAlignment.Center Then x = bounds.Left + (bounds.Width - w) / 2
                    If sg.Align = StringAlignment.Far Then x = bounds.Right - w
                    For Each r In sg.Runs
                        g.DrawString(r.Text, r.Font, Brushes.Black, x, y + lh - r.Font.GetHeight(g), StringFormat.GenericTypographic)
                        x += g.MeasureString(r.Text, r.Font, PointF.Empty, StringFormat.GenericTypographic).Width
                    Next
                Next
                y += lh
            Next
        End Sub

        ' ---- one page ----

        Private Const Zoom As Integer = 2

        ''' <summary>Draws the page into a bitmap (so text is measured and placed exactly) and prints the bitmap.
        ''' The bitmap has 100 dpi (one pixel = 1/100 inch, the unit of the page bounds) drawn Zoom times larger.</summary>
        Private Sub PrintPage(sender As Object, e As PrintPageEventArgs)
            Dim pb As Rectangle = e.PageBounds
            ' Mono gives a landscape page portrait bounds: the picture takes the landscape page's width and height.
            If e.PageSettings.Landscape AndAlso pb.Width < pb.Height Then pb = New Rectangle(pb.X, pb.Y, pb.Height, pb.Width)
            Using bmp As New Bitmap(Math.Max(1, pb.Width * Zoom), Math.Max(1, pb.Height * Zoom))
                bmp.SetResolution(100, 100)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Drawing.Color.White)
                    g.PageUnit = GraphicsUnit.Pixel
                    g.ScaleTransform(Zoom, Zoom)
                    g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    DrawPage(g, e.MarginBounds)
                End Using
                e.Graphics.DrawImage(bmp, pb)
            End Using
            _page += 1
            e.HasMorePages = _page < _pageCount
        End Sub

        Private Sub DrawPage(g As Graphics, mb As Rectangle)
            Dim bounds As RectangleF = mb
            Dim head = ParseCodes(If(_info.Header, ""))
            Dim headH As Single = If(String.IsNullOrEmpty(_info.Header), 0, MeasureLines(g, head) + 8)
            If _page = 0 Then
                Layout(bounds, headH)
                head = ParseCodes(If(_info.Header, ""))   ' the page count is known now
            End If
            If headH > 0 Then DrawLines(g, head, bounds, bounds.Top)

            Dim band As List(Of Integer) = _bands(_page \ _rowPages.Count)
            Dim rows As List(Of Integer) = _rowPages(_page Mod _rowPages.Count)
            Dim tableW As Single = (RowHeadW() + band.Sum(Function(c) _sheet.ColumnList(c).Width)) * _scale * PxToHundredths
            Dim left As Single = bounds.Left
            ' Only horizontal centering is applied, so Centering.Vertical adds nothing and
            ' Centering.Both centres only across the page in this stub, unlike Spread, which also
            ' centres the table down the page.
            If _info.Centering = Centering.Horizontal OrElse _info.Centering = Centering.Both Then left = bounds.Left + Math.Max(0, (bounds.Width - tableW) / 2)

            Dim state = g.Save()
            g.TranslateTransform(left, bounds.Top + headH)
            g.ScaleTransform(_scale * PxToHundredths, _scale * PxToHundredths)
            DrawTable(g, band, rows)
            g.Restore(state)
        End Sub

        ''' <summary>Draws the column headers and the rows in sheet pixels from (0,0).</summary>
        Private Sub DrawTable(g As Graphics, band As List(Of Integer), rows As List(Of Integer))
            Dim color As Boolean = _info.ShowColor
            Dim rhW As Single = RowHeadW()
            Using pen As New Pen(Drawing.Color.Gray, 1), headBrush As New SolidBrush(If(color, Drawing.Color.FromArgb(228, 236, 247), Drawing.Color.FromArgb(235, 235, 235)))
                Dim y As Single = 0
                If _sheet.ColumnHeader.Visible Then
                    If rhW > 0 Then
                        g.FillRectangle(headBrush, 0, 0, rhW, HeaderHeight()) : g.DrawRectangle(pen, 0, 0, rhW, HeaderHeight())
                    End If
                    ' Column header cells print centred in black with only the cell's own Font. In
                    ' this stub the header's DefaultStyle, colours and alignment are not applied,
                    ' unlike Spread, which prints headers in their set appearance.
                    For Each box In _sheet.ColumnHeader.Boxes(band, rhW, 0)
                        Dim d As CellData = box.Value
                        g.FillRectangle(headBrush, box.Key)
                        g.DrawRectangle(pen, box.Key.X, box.Key.Y, box.Key.Width, box.Key.Height)
                        DrawText(g, If(d Is Nothing, "", Convert.ToString(d.Value)), If(d IsNot Nothing AndAlso d.Font IsNot Nothing, d.Font, _sheet.BaseFont),
                                 Drawing.Color.Black, box.Key, StringAlignment.Center)
                    Next
                    y = HeaderHeight()
                End If
                For Each ri In rows
                    Dim r As Row = _sheet.RowList(ri)
                    Dim x As Single = 0
                    If rhW > 0 Then
                        g.FillRectangle(headBrush, x, y, rhW, r.Height) : g.DrawRectangle(pen, x, y, rhW, r.Height)
                        DrawText(g, (ri + 1).ToString(), _sheet.BaseFont, Drawing.Color.Black, New RectangleF(x, y, rhW, r.Height), StringAlignment.Center)
                        x += rhW
                    End If
                    ' Data cells print one by one and ignore RowSpan and ColumnSpan in this stub,
                    ' unlike Spread, which prints spanned cells merged.
                    For Each c In band
                        Dim col As Column = _sheet.ColumnList(c)
                        Dim rc As New RectangleF(x, y, col.Width, r.Height)
                        If color Then
                            Using b As New SolidBrush(_sheet.EffectiveBackColor(r, col))
                                g.FillRectangle(b, rc)
                            End Using
                        End If
                        g.DrawRectangle(pen, rc.X, rc.Y, rc.Width, rc.Height)
                        Dim ct As BaseCellType = _sheet.EffectiveCellType(r, col)
                        Dim d As CellData = r.GetCell(col, False)
                        If TypeOf ct Is CheckBoxCellType Then
                            Dim bx As New RectangleF(rc.X + (rc.Width - 10) / 2, rc.Y + (rc.Height - 10) / 2, 10, 10)
                            g.DrawRectangle(Pens.Black, bx.X, bx.Y, bx.Width, bx.Height)
                            If CheckBoxCellType.IsChecked(If(d Is Nothing, Nothing, d.Value)) Then
                                g.DrawLines(Pens.Black, {New PointF(bx.X + 2, bx.Y + 5), New PointF(bx.X + 4, bx.Y + 8), New PointF(bx.X + 8, bx.Y + 2)})
                            End If
                        Else
                            Dim al As StringAlignment = StringAlignment.Near
                            Select Case _sheet.EffectiveHAlign(r, col)
                                Case CellHorizontalAlignment.Center : al = StringAlignment.Center
                                Case CellHorizontalAlignment.Right : al = StringAlignment.Far
                                Case CellHorizontalAlignment.General
                                    If d IsNot Nothing AndAlso SheetView.IsNumber(d.Value) Then al = StringAlignment.Far
                            End Select
                            Dim tct As TextCellType = TryCast(ct, TextCellType)
                            DrawText(g, _sheet.CellText(r, col), _sheet.EffectiveFont(r, col),
                                     If(color, _sheet.EffectiveForeColor(r, col), Drawing.Color.Black), rc, al,
                                     tct IsNot Nothing AndAlso (tct.WordWrap OrElse tct.Multiline))
                        End If
                        x += col.Width
                    Next
                    y += r.Height
                Next
            End Using
        End Sub

        Private ReadOnly _fonts As New Dictionary(Of Font, Font)

        ''' <summary>The table is drawn in screen pixels scaled to 1/100 inch; fonts shrink by the same factor so text fits as on screen.</summary>
        Private Function TableFont(f As Font) As Font
            Dim t As Font = Nothing
            If Not _fonts.TryGetValue(f, t) Then
                t = New Font(f.FontFamily, f.SizeInPoints / PxToHundredths, f.Style, GraphicsUnit.Point)
                _fonts(f) = t
            End If
            Return t
        End Function

        Private Sub DrawText(g As Graphics, text As String, font As Font, fore As Color, rc As RectangleF, align As StringAlignment, Optional wrap As Boolean = False)
            If String.IsNullOrEmpty(text) Then Return
            Using sf As New StringFormat() With {.Alignment = align, .LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter},
                  b As New SolidBrush(fore)
                If Not wrap Then sf.FormatFlags = StringFormatFlags.NoWrap
                g.DrawString(text, TableFont(font), b, New RectangleF(rc.X + 2, rc.Y + 1, rc.Width - 4, rc.Height - 2), sf)
            End Using
        End Sub
    End Class

End Namespace
