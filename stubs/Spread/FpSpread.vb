' Stand-in for FarPoint Spread for Windows Forms (not available here): FpSpread, the grid control. It draws its
' active SheetView (column headers, row numbers, cell values, check boxes, colours, fonts, hidden rows/columns),
' scrolls, ticks check boxes on click, edits unlocked text cells, and raises CellClick/CellDoubleClick.
'
' Model string for the designer constructor New FpSpread(LegacyBehaviors, model): the model is a String kept in
' the form's .resx (e.g. key "pnlM02.Controls"), one setting per line, fields split by "|", "#" starts a comment:
'   sheet|<name>                               starts a sheet (a column line before any sheet line starts "Sheet1")
'   column|<label>|<tag>|<width>[|<type>]      adds a column; <type> is text (default, editable when unlocked),
'                                              readonly (read-only text, locked) or check (a tickable Boolean)
'   rows|<count>                               the sheet's starting row count (default 0)
'   mode|<OperationMode>                       Normal, ReadOnly, RowMode, SingleSelect, MultiSelect, ExtendedSelect
' Example (kakaoBizTempManager, sprTemp):
'   sheet|Sheet1
'   mode|RowMode
'   column|코드|코드|60|readonly
'   column|템플릿명|템플릿명|140|readonly
'   column|유형|유형|55|readonly
' A model that is Nothing or not a String gives one empty sheet.
Imports System.ComponentModel
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    ''' <summary>A click on a cell (Row, Column), on a column header (ColumnHeader, Row = header row) or a row header (RowHeader).</summary>
    Public Class CellClickEventArgs
        Inherits EventArgs
        Public Sub New(row As Integer, column As Integer, button As MouseButtons, columnHeader As Boolean, rowHeader As Boolean)
            Me.Row = row
            Me.Column = column
            Me.Button = button
            Me.ColumnHeader = columnHeader
            Me.RowHeader = rowHeader
        End Sub
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property Button As MouseButtons
        Public ReadOnly Property ColumnHeader As Boolean
        Public ReadOnly Property RowHeader As Boolean
    End Class

    Public Delegate Sub CellClickEventHandler(sender As Object, e As CellClickEventArgs)

    Public Enum VerticalPosition
        Top
        Center
        Bottom
        Nearest
    End Enum

    ''' <summary>Which buttons a scroll bar shows (kept only).</summary>
    Public Class FpScrollBarButtonCollection
        Public Sub New(buttons As String)
            Me.Buttons = buttons
        End Sub
        Public ReadOnly Property Buttons As String
    End Class

    ''' <summary>A scroll bar of the grid: a plain Windows Forms scroll bar inside.</summary>
    Public Class FpScrollBar
        Inherits Control
        Friend ReadOnly Bar As ScrollBar

        Friend Sub New(vertical As Boolean)
            If vertical Then Bar = New VScrollBar() Else Bar = New HScrollBar()
            Bar.Dock = DockStyle.Fill
            Controls.Add(Bar)
        End Sub

        Public Property Buttons As FpScrollBarButtonCollection
        Public Property Renderer As Object
    End Class

    ''' <summary>The sheets of an FpSpread.</summary>
    Public Class SheetViewCollection
        Implements IEnumerable
        Private ReadOnly _owner As FpSpread
        Private ReadOnly _list As New List(Of SheetView)

        Friend Sub New(owner As FpSpread)
            _owner = owner
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As SheetView
            Get
                Return _list(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Function Add(sheet As SheetView) As Integer
            sheet.Owner = _owner
            _list.Add(sheet)
            _owner.SheetChanged(Nothing)
            Return _list.Count - 1
        End Function

        Public Sub AddRange(sheets As SheetView())
            For Each s In sheets : Add(s) : Next
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.ToList().GetEnumerator()
        End Function
    End Class

    <DefaultEvent("CellClick")>
    Public Class FpSpread
        Inherits Control
        Implements ISupportInitialize

        Public Event CellClick As CellClickEventHandler
        Public Event CellDoubleClick As CellClickEventHandler

        Private _activeSheetIndex As Integer
        Private ReadOnly _hBar As New FpScrollBar(False)
        Private ReadOnly _vBar As New FpScrollBar(True)
        Private _topRow As Integer         ' position among the visible rows
        Private _leftCol As Integer        ' position among the visible columns
        Private _editor As TextBox
        Private _editRow As Row, _editCol As Column
        Private _layoutBusy As Boolean
        Private _layoutDirty As Boolean = True

        Public Sub New()
            Sheets = New SheetViewCollection(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = Color.White
            Controls.Add(_hBar)
            Controls.Add(_vBar)
            AddHandler _hBar.Bar.ValueChanged, Sub() If Not _layoutBusy Then _leftCol = _hBar.Bar.Value : Invalidate()
            AddHandler _vBar.Bar.ValueChanged, Sub() If Not _layoutBusy Then _topRow = _vBar.Bar.Value : Invalidate()
            HorizontalScrollBarPolicy = ScrollBarPolicy.AsNeeded
            VerticalScrollBarPolicy = ScrollBarPolicy.AsNeeded
        End Sub

        Public Sub New(legacyBehaviors As LegacyBehaviors)
            Me.New()
        End Sub

        ''' <summary>Builds the sheets from a model string (format in the file header).</summary>
        Public Sub New(legacyBehaviors As LegacyBehaviors, model As Object)
            Me.New()
            LoadModel(TryCast(model, String))
        End Sub

        Private Sub LoadModel(model As String)
            Dim sheet As SheetView = Nothing
            Dim newSheet = Function(name As String) As SheetView
                               Dim s As New SheetView(name)
                               s.ColumnCount = 0
                               s.RowCount = 0
                               Sheets.Add(s)
                               Return s
                           End Function
            If model IsNot Nothing Then
                For Each raw As String In model.Replace(vbCr, "").Split(ControlChars.Lf)
                    Dim line As String = raw.Trim()
                    If line = "" OrElse line.StartsWith("#") Then Continue For
                    Dim f() As String = line.Split("|"c)
                    Select Case f(0).Trim().ToLowerInvariant()
                        Case "sheet"
                            sheet = newSheet(If(f.Length > 1 AndAlso f(1).Trim() <> "", f(1).Trim(), "Sheet" & (Sheets.Count + 1)))
                        Case "column"
                            If sheet Is Nothing Then sheet = newSheet("Sheet1")
                            sheet.ColumnCount += 1
                            Dim col As Column = sheet.Columns(sheet.ColumnCount - 1)
                            If f.Length > 1 Then col.Label = f(1)
                            If f.Length > 2 AndAlso f(2) <> "" Then col.Tag = f(2)
                            Dim w As Single
                            If f.Length > 3 AndAlso Single.TryParse(f(3), w) Then col.Width = w
                            Dim kind As String = If(f.Length > 4, f(4).Trim().ToLowerInvariant(), "text")
                            Select Case kind
                                Case "check"
                                    col.CellType = New CheckBoxCellType()
                                    col.HorizontalAlignment = CellHorizontalAlignment.Center
                                    col.Locked = False
                                Case "readonly"
                                    col.CellType = New TextCellType() With {.ReadOnly = True}
                                    col.Locked = True
                                Case Else
                                    col.CellType = New TextCellType()
                                    col.Locked = False
                            End Select
                        Case "rows"
                            If sheet Is Nothing Then sheet = newSheet("Sheet1")
                            sheet.RowCount = CInt(Val(If(f.Length > 1, f(1), "0")))
                        Case "mode"
                            If sheet Is Nothing Then sheet = newSheet("Sheet1")
                            Dim m As OperationMode
                            If f.Length > 1 AndAlso [Enum].TryParse(f(1).Trim(), True, m) Then sheet.OperationMode = m
                    End Select
                Next
            End If
            If Sheets.Count = 0 Then newSheet("Sheet1")
        End Sub

        Public ReadOnly Property Sheets As SheetViewCollection

        Public Function GetSheet(index As Integer) As SheetView
            Return Sheets(index)
        End Function

        Public Property ActiveSheetIndex As Integer
            Get
                If Sheets.Count = 0 Then Return -1
                Return Math.Max(0, Math.Min(_activeSheetIndex, Sheets.Count - 1))
            End Get
            Set(value As Integer)
                EndEdit(True)
                _activeSheetIndex = value
                _topRow = 0 : _leftCol = 0
                SheetChanged(Nothing)
            End Set
        End Property

        Public ReadOnly Property ActiveSheet As SheetView
            Get
                If Sheets.Count = 0 Then Return Nothing
                Return Sheets(ActiveSheetIndex)
            End Get
        End Property

        ' ---- settings the designer files set (kept) ----
        Public Property FocusRenderer As Object
        ''' <summary>
        ''' Kept but never applied in this stub. In Spread, setting a skin changes how the whole
        ''' control is drawn.
        ''' </summary>
        Public Property Skin As SpreadSkin
        ''' <summary>
        ''' Ignored by this stub. It draws no sheet tab strip, so only the active sheet is ever
        ''' seen. Spread shows tabs for switching sheets according to this policy.
        ''' </summary>
        Public Property TabStripPolicy As TabStripPolicy
        ''' <summary>
        ''' Not read anywhere in this stub, so rows can never be dragged to a new place. Spread
        ''' allows that when this is True.
        ''' </summary>
        Public Property AllowRowMove As Boolean
        Public Property BorderStyle As BorderStyle = BorderStyle.FixedSingle
        ''' <summary>
        ''' This stub handles no clipboard keys at all, so the setting has no effect. Spread copies
        ''' and pastes cells with Ctrl+C and Ctrl+V.
        ''' </summary>
        Public Property ClipboardPasteToFill As Boolean

        Public ReadOnly Property HorizontalScrollBar As FpScrollBar
            Get
                Return _hBar
            End Get
        End Property

        Public ReadOnly Property VerticalScrollBar As FpScrollBar
            Get
                Return _vBar
            End Get
        End Property

        Private _hPolicy, _vPolicy As ScrollBarPolicy

        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy
            Get
                Return _hPolicy
            End Get
            Set(value As ScrollBarPolicy)
                _hPolicy = value
                SheetChanged(Nothing)
            End Set
        End Property

        Public Property VerticalScrollBarPolicy As ScrollBarPolicy
            Get
                Return _vPolicy
            End Get
            Set(value As ScrollBarPolicy)
                _vPolicy = value
                SheetChanged(Nothing)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            SheetChanged(Nothing)
        End Sub

        ' ---- printing and Excel ----

        ''' <summary>Prints a sheet on this thread to the default printer with the sheet's PrintInfo.</summary>
        Public Sub SafePrint(spread As FpSpread, sheet As Integer)
            Dim sp As FpSpread = If(spread, Me)
            If sheet < 0 OrElse sheet >= sp.Sheets.Count Then sheet = sp.ActiveSheetIndex
            If sheet < 0 Then Return
            SheetPrinter.Print(sp.Sheets(sheet))
        End Sub

        ''' <summary>Prints the spread's active sheet.</summary>
        Public Sub SafePrint(spread As FpSpread)
            Dim sp As FpSpread = If(spread, Me)
            SafePrint(sp, sp.ActiveSheetIndex)
        End Sub

        ''' <summary>Writes every sheet to an .xls (or, with UseOOXMLFormat or an .xlsx name, .xlsx) file.</summary>
        Public Function SaveExcel(fileName As String) As Boolean
            Return SaveExcel(fileName, FarPoint.Excel.ExcelSaveFlags.NoFlagsSet)
        End Function

        Public Function SaveExcel(fileName As String, saveFlags As FarPoint.Excel.ExcelSaveFlags) As Boolean
            EndEdit(True)
            ExcelIO.Save(Sheets.Cast(Of SheetView)().ToList(), fileName, saveFlags)
            Return True
        End Function

        ''' <summary>Reads every worksheet of an .xls/.xlsx file into the sheets (adding sheets as needed).</summary>
        Public Function OpenExcel(fileName As String, openFlags As FarPoint.Excel.ExcelOpenFlags) As Boolean
            EndEdit(True)
            ExcelIO.Open(Me, fileName, openFlags)
            _topRow = 0 : _leftCol = 0
            SheetChanged(Nothing)
            Return True
        End Function

        ''' <summary>Scrolls so that the row is shown.</summary>
        Public Sub ShowRow(sheetIndex As Integer, row As Integer, position As VerticalPosition)
            If sheetIndex <> ActiveSheetIndex Then Return
            Dim vis = VisibleRows(ActiveSheet)
            Dim p As Integer = vis.IndexOf(row)
            If p < 0 Then Return
            Dim per As Integer = Math.Max(1, RowsPerPage())
            Select Case position
                Case VerticalPosition.Top : _topRow = p
                Case VerticalPosition.Center : _topRow = p - per \ 2
                Case VerticalPosition.Bottom : _topRow = p - per + 1
                Case Else
                    If p < _topRow Then _topRow = p
                    If p >= _topRow + per Then _topRow = p - per + 1
            End Select
            SheetChanged(Nothing)
        End Sub

        ' ---- layout ----

        ''' <summary>The model changed: the scroll bars are worked out again at the next paint.</summary>
        Friend Sub SheetChanged(sheet As SheetView)
            If sheet IsNot Nothing AndAlso sheet IsNot ActiveSheet Then Return
            _layoutDirty = True
            Invalidate()
        End Sub

        Private Shared Function VisibleRows(s As SheetView) As List(Of Integer)
            Dim l As New List(Of Integer)
            If s Is Nothing Then Return l
            For i As Integer = 0 To s.RowList.Count - 1
                If s.RowList(i).Visible Then l.Add(i)
            Next
            Return l
        End Function

        Private Shared Function VisibleColumns(s As SheetView) As List(Of Integer)
            Dim l As New List(Of Integer)
            If s Is Nothing Then Return l
            For i As Integer = 0 To s.ColumnList.Count - 1
                If s.ColumnList(i).Visible Then l.Add(i)
            Next
            Return l
        End Function

        Private ReadOnly Property DataArea As Rectangle
            Get
                Dim s As SheetView = ActiveSheet
                Dim x As Integer = If(s Is Nothing, 0, CInt(s.RowHeader.Width))
                Dim y As Integer = If(s Is Nothing, 0, CInt(s.ColumnHeader.Height))
                Dim w As Integer = ClientSize.Width - If(_vBar.Visible, _vBar.Width, 0) - x
                Dim h As Integer = ClientSize.Height - If(_hBar.Visible, _hBar.Height, 0) - y
                Return New Rectangle(x, y, Math.Max(0, w), Math.Max(0, h))
            End Get
        End Property

        Private Function RowsPerPage() As Integer
            If _layoutDirty Then UpdateScrollBars()
            Dim s As SheetView = ActiveSheet
            If s Is Nothing Then Return 1
            Dim vis = VisibleRows(s)
            Dim h As Single = 0, n As Integer = 0
            For p As Integer = Math.Max(0, _topRow) To vis.Count - 1
                h += s.RowList(vis(p)).Height
                If h > DataArea.Height Then Exit For
                n += 1
            Next
            Return Math.Max(1, n)
        End Function

        Private Sub UpdateScrollBars()
            If _layoutBusy Then Return
            _layoutBusy = True
            _layoutDirty = False
            Try
                Dim s As SheetView = ActiveSheet
                Dim vis = VisibleRows(s), cols = VisibleColumns(s)
                Dim sb As Integer = SystemInformation.VerticalScrollBarWidth
                Dim hh As Integer = SystemInformation.HorizontalScrollBarHeight
                Dim headH As Single = If(s Is Nothing, 0, s.ColumnHeader.Height)
                Dim headW As Single = If(s Is Nothing, 0, s.RowHeader.Width)
                Dim totalH As Single = headH, totalW As Single = headW
                If s IsNot Nothing Then
                    For Each i In vis : totalH += s.RowList(i).Height : Next
                    For Each i In cols : totalW += s.ColumnList(i).Width : Next
                End If
                Dim needV As Boolean = _vPolicy = ScrollBarPolicy.Always OrElse (_vPolicy = ScrollBarPolicy.AsNeeded AndAlso totalH > ClientSize.Height)
                Dim needH As Boolean = _hPolicy = ScrollBarPolicy.Always OrElse (_hPolicy = ScrollBarPolicy.AsNeeded AndAlso totalW > ClientSize.Width - If(needV, sb, 0))
                If Not needV AndAlso needH AndAlso _vPolicy = ScrollBarPolicy.AsNeeded AndAlso totalH > ClientSize.Height - hh Then needV = True
                _vBar.Visible = needV
                _hBar.Visible = needH
                _vBar.SetBounds(ClientSize.Width - sb, 0, sb, Math.Max(0, ClientSize.Height - If(needH, hh, 0)))
                _hBar.SetBounds(0, ClientSize.Height - hh, Math.Max(0, ClientSize.Width - If(needV, sb, 0)), hh)

                ' vertical: positions among visible rows; the last page starts where the remaining rows fit
                Dim areaH As Single = ClientSize.Height - If(needH, hh, 0) - headH
                Dim maxTop As Integer = 0
                Dim acc As Single = 0
                For p As Integer = vis.Count - 1 To 0 Step -1
                    acc += s.RowList(vis(p)).Height
                    If acc > areaH Then maxTop = p + 1 : Exit For
                Next
                _topRow = Math.Max(0, Math.Min(_topRow, maxTop))
                _vBar.Bar.Minimum = 0
                Dim pageRows As Integer = Math.Max(1, vis.Count - maxTop)
                _vBar.Bar.LargeChange = pageRows
                _vBar.Bar.SmallChange = 1
                _vBar.Bar.Maximum = maxTop + pageRows - 1
                _vBar.Bar.Value = _topRow

                Dim areaW As Single = ClientSize.Width - If(needV, sb, 0) - headW
                Dim maxLeft As Integer = 0
                acc = 0
                For p As Integer = cols.Count - 1 To 0 Step -1
                    acc += s.ColumnList(cols(p)).Width
                    If acc > areaW Then maxLeft = p + 1 : Exit For
                Next
                _leftCol = Math.Max(0, Math.Min(_leftCol, maxLeft))
                Dim pageCols As Integer = Math.Max(1, cols.Count - maxLeft)
                _hBar.Bar.Minimum = 0
                _hBar.Bar.LargeChange = pageCols
                _hBar.Bar.SmallChange = 1
                _hBar.Bar.Maximum = maxLeft + pageCols - 1
                _hBar.Bar.Value = _leftCol
            Finally
                _layoutBusy = False
            End Try
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            UpdateScrollBars()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            Invalidate()
        End Sub

        ' ---- drawing ----

        Private Shared ReadOnly HeaderBack As Color = Color.FromArgb(228, 236, 247)
        Private Shared ReadOnly GridLine As Color = Color.FromArgb(208, 215, 229)
        Private Shared ReadOnly SelectBack As Color = Color.FromArgb(198, 220, 250)

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If _layoutDirty Then UpdateScrollBars()
            Dim g As Graphics = e.Graphics
            Dim s As SheetView = ActiveSheet
            ' A transparent gray area shows the background of the first parent that has one.
            Dim back As Color = If(s Is Nothing, Color.White, s.GrayAreaBackColor)
            Dim owner As Control = Parent
            While back.A = 0 AndAlso owner IsNot Nothing
                back = owner.BackColor : owner = owner.Parent
            End While
            g.Clear(back)
            If s Is Nothing Then Return
            Dim area As Rectangle = DataArea
            Dim vis = VisibleRows(s), cols = VisibleColumns(s)
            Dim rowSelect As Boolean = s.SelectionUnit = Model.SelectionUnit.Row OrElse s.OperationMode = OperationMode.RowMode OrElse
                                       s.OperationMode = OperationMode.ReadOnly OrElse s.OperationMode = OperationMode.SingleSelect OrElse
                                       s.OperationMode = OperationMode.MultiSelect OrElse s.OperationMode = OperationMode.ExtendedSelect
            Using gridPen As New Pen(GridLine), headPen As New Pen(Color.FromArgb(158, 182, 206))
                g.SetClip(area)
                ' cells
                Dim y As Single = area.Top
                For p As Integer = _topRow To vis.Count - 1
                    If y > area.Bottom Then Exit For
                    Dim r As Row = s.RowList(vis(p))
                    Dim x As Single = area.Left
                    For q As Integer = _leftCol To cols.Count - 1
                        If x > area.Right Then Exit For
                        Dim c As Column = s.ColumnList(cols(q))
                        Dim rc As New RectangleF(x, y, c.Width, r.Height)
                        ' Only the active cell, or its whole row in the row-select modes, is drawn
                        ' as selected. This stub has no range selection by dragging or
                        ' Shift+arrow, unlike Spread, where the sheet's SelectionPolicy allows
                        ' ranges.
                        Dim selected As Boolean = vis(p) = s.ActiveRowIndex AndAlso (rowSelect OrElse cols(q) = s.ActiveColumnIndex)
                        DrawCell(g, s, r, c, rc, selected)
                        g.DrawRectangle(gridPen, rc.X, rc.Y, rc.Width, rc.Height)
                        x += c.Width
                    Next
                    y += r.Height
                Next
                ' active cell frame
                If Not rowSelect AndAlso s.ActiveRowIndex >= 0 AndAlso s.ActiveColumnIndex >= 0 Then
                    Dim rc As RectangleF = CellBounds(s, s.ActiveRowIndex, s.ActiveColumnIndex)
                    If Not rc.IsEmpty Then
                        Using p As New Pen(Color.FromArgb(80, 120, 200), 2)
                            g.DrawRectangle(p, rc.X + 1, rc.Y + 1, rc.Width - 2, rc.Height - 2)
                        End Using
                    End If
                End If
                g.ResetClip()

                ' column header rows (merged cells drawn once)
                If s.ColumnHeader.Visible Then
                    g.SetClip(New Rectangle(area.Left, 0, area.Width, area.Top))
                    For Each box In s.ColumnHeader.Boxes(cols.Skip(_leftCol).ToList(), area.Left, 0)
                        Dim d As CellData = box.Value
                        DrawHeader(g, headPen, box.Key, If(d Is Nothing, "", Convert.ToString(d.Value)),
                                   If(d Is Nothing OrElse d.Font Is Nothing, s.ColumnHeader.DefaultStyle.Font, d.Font),
                                   If(d Is Nothing OrElse d.ForeColor.IsEmpty, s.ColumnHeader.DefaultStyle.ForeColor, d.ForeColor), True)
                    Next
                    g.ResetClip()
                End If

                ' row header (row numbers)
                If s.RowHeader.Visible AndAlso area.Left > 0 Then
                    g.SetClip(New Rectangle(0, area.Top, area.Left, area.Height))
                    Dim ry As Single = area.Top
                    For p As Integer = _topRow To vis.Count - 1
                        If ry > area.Bottom Then Exit For
                        Dim r As Row = s.RowList(vis(p))
                        Dim label As String = (vis(p) + 1).ToString()
                        DrawHeader(g, headPen, New RectangleF(0, ry, area.Left, r.Height), label, Nothing, Color.Empty, True)
                        ry += r.Height
                    Next
                    g.ResetClip()
                End If

                ' corner
                If area.Left > 0 AndAlso area.Top > 0 Then DrawHeader(g, headPen, New RectangleF(0, 0, area.Left, area.Top), "", Nothing, Color.Empty, False)
            End Using
            If BorderStyle <> BorderStyle.None Then ControlPaint.DrawBorder(g, ClientRectangle, Color.FromArgb(158, 182, 206), ButtonBorderStyle.Solid)
            MyBase.OnPaint(e)
        End Sub

        Private Sub DrawHeader(g As Graphics, pen As Pen, rc As RectangleF, text As String, font As Font, fore As Color, center As Boolean)
            Using b As New SolidBrush(HeaderBack)
                g.FillRectangle(b, rc)
            End Using
            g.DrawRectangle(pen, rc.X, rc.Y, rc.Width, rc.Height)
            If text <> "" Then
                Using sf As New StringFormat() With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center,
                                                     .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap},
                      tb As New SolidBrush(If(fore.IsEmpty, Color.Black, fore))
                    g.DrawString(text, If(font, Me.Font), tb, rc, sf)
                End Using
            End If
        End Sub

        Private Sub DrawCell(g As Graphics, s As SheetView, r As Row, c As Column, rc As RectangleF, selected As Boolean)
            Dim back As Color = s.EffectiveBackColor(r, c)
            Using b As New SolidBrush(If(selected, SelectBack, back))
                g.FillRectangle(b, rc)
            End Using
            Dim ct As BaseCellType = s.EffectiveCellType(r, c)
            Dim d As CellData = r.GetCell(c, False)
            Dim value As Object = If(d Is Nothing, Nothing, d.Value)
            If TypeOf ct Is CheckBoxCellType Then
                Dim box As Integer = 13
                Dim bx As Single = rc.X + (rc.Width - box) / 2
                Select Case s.EffectiveHAlign(r, c)
                    Case CellHorizontalAlignment.Left : bx = rc.X + 3
                    Case CellHorizontalAlignment.Right : bx = rc.Right - box - 3
                End Select
                ControlPaint.DrawCheckBox(g, CInt(bx), CInt(rc.Y + (rc.Height - box) / 2), box, box,
                                          If(CheckBoxCellType.IsChecked(value), ButtonState.Checked Or ButtonState.Flat, ButtonState.Normal Or ButtonState.Flat))
                Return
            End If
            Dim text As String = s.CellText(r, c)
            If text = "" Then Return
            Dim wrap As Boolean = TypeOf ct Is TextCellType AndAlso (DirectCast(ct, TextCellType).WordWrap OrElse DirectCast(ct, TextCellType).Multiline)
            Using sf As New StringFormat()
                Select Case s.EffectiveHAlign(r, c)
                    Case CellHorizontalAlignment.Center : sf.Alignment = StringAlignment.Center
                    Case CellHorizontalAlignment.Right : sf.Alignment = StringAlignment.Far
                    Case CellHorizontalAlignment.General
                        sf.Alignment = If(SheetView.IsNumber(value), StringAlignment.Far, StringAlignment.Near)
                    Case Else : sf.Alignment = StringAlignment.Near
                End Select
                sf.LineAlignment = StringAlignment.Center
                sf.Trimming = StringTrimming.EllipsisCharacter
                If Not wrap Then sf.FormatFlags = StringFormatFlags.NoWrap
                Using tb As New SolidBrush(s.EffectiveForeColor(r, c))
                    g.DrawString(text, s.EffectiveFont(r, c), tb, New RectangleF(rc.X + 2, rc.Y + 1, rc.Width - 4, rc.Height - 2), sf)
                End Using
            End Using
        End Sub

        ''' <summary>Screen bounds of a cell (empty when scrolled out of view or hidden).</summary>
        Private Function CellBounds(s As SheetView, row As Integer, column As Integer) As RectangleF
            Dim area As Rectangle = DataArea
            Dim vis = VisibleRows(s), cols = VisibleColumns(s)
            Dim p As Integer = vis.IndexOf(row), q As Integer = cols.IndexOf(column)
            If p < _topRow OrElse q < _leftCol Then Return RectangleF.Empty
            Dim y As Single = area.Top
            For i As Integer = _topRow To p - 1 : y += s.RowList(vis(i)).Height : Next
            Dim x As Single = area.Left
            For i As Integer = _leftCol To q - 1 : x += s.ColumnList(cols(i)).Width : Next
            If y > area.Bottom OrElse x > area.Right Then Return RectangleF.Empty
            Return New RectangleF(x, y, s.ColumnList(column).Width, s.RowList(row).Height)
        End Function

        ' ---- mouse and keyboard ----

        Private Enum HitArea
            None
            Cell
            ColumnHeader
            RowHeader
            Corner
        End Enum

        Private Function HitTest(pt As Point, ByRef row As Integer, ByRef column As Integer) As HitArea
            row = -1 : column = -1
            Dim s As SheetView = ActiveSheet
            If s Is Nothing Then Return HitArea.None
            Dim area As Rectangle = DataArea
            If pt.X > area.Right OrElse pt.Y > area.Bottom Then Return HitArea.None
            Dim vis = VisibleRows(s), cols = VisibleColumns(s)
            If pt.X >= area.Left Then
                Dim x As Single = area.Left
                For q As Integer = _leftCol To cols.Count - 1
                    Dim w As Single = s.ColumnList(cols(q)).Width
                    If pt.X < x + w Then column = cols(q) : Exit For
                    x += w
                Next
            End If
            If pt.Y >= area.Top Then
                Dim y As Single = area.Top
                For p As Integer = _topRow To vis.Count - 1
                    Dim h As Single = s.RowList(vis(p)).Height
                    If pt.Y < y + h Then row = vis(p) : Exit For
                    y += h
                Next
            Else
                Dim hy As Single = 0
                For hr As Integer = 0 To s.ColumnHeader.RowCount - 1
                    Dim h As Single = s.ColumnHeader.Rows(hr).Height
                    If pt.Y < hy + h Then row = hr : Exit For
                    hy += h
                Next
            End If
            If pt.Y < area.Top AndAlso pt.X < area.Left Then Return HitArea.Corner
            If pt.Y < area.Top Then Return If(column >= 0, HitArea.ColumnHeader, HitArea.None)
            If pt.X < area.Left Then Return If(row >= 0, HitArea.RowHeader, HitArea.None)
            If row >= 0 AndAlso column >= 0 Then Return HitArea.Cell
            Return HitArea.None
        End Function

        ''' <summary>
        ''' This stub has no drag handling on header borders, so columns and rows cannot be resized
        ''' with the mouse. Spread allows that by default.
        ''' </summary>
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            EndEdit(True)
            If CanFocus Then Focus()
            Dim s As SheetView = ActiveSheet
            Dim row, col As Integer
            Select Case HitTest(e.Location, row, col)
                Case HitArea.ColumnHeader
                    RaiseEvent CellClick(Me, New CellClickEventArgs(row, col, e.Button, True, False))
                Case HitArea.RowHeader
                    s.SetActiveCell(row, Math.Max(0, s.ActiveColumnIndex))
                    RaiseEvent CellClick(Me, New CellClickEventArgs(row, -1, e.Button, False, True))
                Case HitArea.Cell
                    s.SetActiveCell(row, col)
                    RaiseEvent CellClick(Me, New CellClickEventArgs(row, col, e.Button, False, False))
                    If e.Button = MouseButtons.Left AndAlso row < s.RowCount AndAlso col < s.ColumnCount Then
                        Dim r As Row = s.RowList(row), c As Column = s.ColumnList(col)
                        If TypeOf s.EffectiveCellType(r, c) Is CheckBoxCellType AndAlso s.CanEdit(r, c) Then ToggleCheck(s, row, col)
                    End If
            End Select
        End Sub

        Private Sub ToggleCheck(s As SheetView, row As Integer, col As Integer)
            Dim cell As Cell = s.Cells(row, col)
            cell.Value = Not CheckBoxCellType.IsChecked(cell.Value)
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim s As SheetView = ActiveSheet
            Dim row, col As Integer
            Select Case HitTest(e.Location, row, col)
                Case HitArea.ColumnHeader
                    RaiseEvent CellDoubleClick(Me, New CellClickEventArgs(row, col, e.Button, True, False))
                Case HitArea.RowHeader
                    RaiseEvent CellDoubleClick(Me, New CellClickEventArgs(row, -1, e.Button, False, True))
                Case HitArea.Cell
                    RaiseEvent CellDoubleClick(Me, New CellClickEventArgs(row, col, e.Button, False, False))
                    If e.Button = MouseButtons.Left Then BeginEdit(s, row, col, Nothing)
            End Select
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            EndEdit(True)
            _topRow = Math.Max(0, _topRow - Math.Sign(e.Delta) * 3)
            SheetChanged(Nothing)
        End Sub

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.PageUp, Keys.PageDown, Keys.Home, Keys.End
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            Dim s As SheetView = ActiveSheet
            If s Is Nothing OrElse s.RowCount = 0 OrElse s.ColumnCount = 0 Then Return
            Dim vis = VisibleRows(s), cols = VisibleColumns(s)
            If vis.Count = 0 OrElse cols.Count = 0 Then Return
            Dim p As Integer = Math.Max(0, vis.IndexOf(s.ActiveRowIndex))
            Dim q As Integer = Math.Max(0, cols.IndexOf(s.ActiveColumnIndex))
            Select Case e.KeyCode
                Case Keys.Up : p -= 1
                Case Keys.Down : p += 1
                Case Keys.Left : q -= 1
                Case Keys.Right : q += 1
                Case Keys.PageUp : p -= RowsPerPage()
                Case Keys.PageDown : p += RowsPerPage()
                Case Keys.Home : p = 0
                Case Keys.End : p = vis.Count - 1
                Case Keys.Space
                    Dim r As Row = s.RowList(vis(p)), c As Column = s.ColumnList(cols(q))
                    If TypeOf s.EffectiveCellType(r, c) Is CheckBoxCellType AndAlso s.CanEdit(r, c) Then ToggleCheck(s, vis(p), cols(q))
                    Return
                Case Keys.F2, Keys.Enter
                    BeginEdit(s, vis(p), cols(q), Nothing)
                    Return
                ' Tab and typed characters end up here and do nothing in this stub. In Spread, Tab
                ' moves the active cell to the next column, and typing a character starts editing
                ' the cell.
                Case Else
                    Return
            End Select
            p = Math.Max(0, Math.Min(p, vis.Count - 1))
            q = Math.Max(0, Math.Min(q, cols.Count - 1))
            s.SetActiveCell(vis(p), cols(q))
            If p < _topRow Then _topRow = p
            If p >= _topRow + RowsPerPage() Then _topRow = p - RowsPerPage() + 1
            If q < _leftCol Then _leftCol = q
            SheetChanged(Nothing)
            e.Handled = True
        End Sub

        ' ---- editing a text cell ----

        Private Sub BeginEdit(s As SheetView, row As Integer, col As Integer, initial As String)
            Dim r As Row = s.RowList(row), c As Column = s.ColumnList(col)
            Dim ct As BaseCellType = s.EffectiveCellType(r, c)
            If Not s.CanEdit(r, c) Then Return
            If ct IsNot Nothing AndAlso Not ct.Editable Then Return
            Dim rc As RectangleF = CellBounds(s, row, col)
            If rc.IsEmpty Then Return
            EndEdit(True)
            _editRow = r : _editCol = c
            _editor = New TextBox() With {.BorderStyle = BorderStyle.None, .Font = s.EffectiveFont(r, c),
                                          .Text = If(initial, s.CellText(r, c))}
            _editor.SetBounds(CInt(rc.X + 2), CInt(rc.Y + 2), CInt(rc.Width - 4), CInt(rc.Height - 4))
            AddHandler _editor.KeyDown, Sub(sender, ke)
                                            If ke.KeyCode = Keys.Enter Then EndEdit(True) : ke.Handled = True
                                            If ke.KeyCode = Keys.Escape Then EndEdit(False) : ke.Handled = True
                                        End Sub
            AddHandler _editor.LostFocus, Sub() EndEdit(True)
            Controls.Add(_editor)
            _editor.Focus()
            _editor.SelectAll()
        End Sub

        Private Sub EndEdit(commit As Boolean)
            If _editor Is Nothing Then Return
            Dim ed As TextBox = _editor
            _editor = Nothing
            Dim s As SheetView = ActiveSheet
            If commit AndAlso s IsNot Nothing AndAlso _editRow IsNot Nothing AndAlso _editRow.Sheet Is s Then
                Dim row As Integer = _editRow.Index, col As Integer = s.ColumnList.IndexOf(_editCol)
                If row >= 0 AndAlso col >= 0 AndAlso s.CellText(_editRow, _editCol) <> ed.Text Then
                    s.Cells(row, col).Value = ed.Text
                End If
            End If
            Controls.Remove(ed)
            ed.Dispose()
            If CanFocus Then Focus()
            Invalidate()
        End Sub
    End Class

End Namespace
