' Stand-in for FarPoint Spread for Windows Forms (not available here): the sheet model — SheetView with its
' rows, columns, cells, header areas and styles. Code reads and writes the model; FpSpread draws it.
Imports System.Globalization
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    ''' <summary>Appearance settings shared by cells, rows, columns and default styles. Unset colours are Color.Empty.</summary>
    Public MustInherit Class SpreadStyle
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property Font As Font
        Public Property HorizontalAlignment As CellHorizontalAlignment = CellHorizontalAlignment.General
        Public Property VerticalAlignment As CellVerticalAlignment = CellVerticalAlignment.General
        Public Property CellType As BaseCellType
        Friend LockedSet As Boolean
        Private _locked As Boolean

        Public Property Locked As Boolean
            Get
                Return _locked
            End Get
            Set(value As Boolean)
                _locked = value
                LockedSet = True
            End Set
        End Property
    End Class

    ''' <summary>A named style (DefaultStyle, SheetCornerStyle, header default styles ...).</summary>
    Public Class StyleInfo
        Inherits SpreadStyle
        Public Property Parent As String
        Public Property VisualStyles As FarPoint.Win.VisualStyles
        Public Property NoteIndicatorColor As Color
        Public Property Renderer As Object
    End Class

    ''' <summary>The stored contents of one cell: value, tag, note and own style.</summary>
    Public Class CellData
        Inherits SpreadStyle
        Public Value As Object
        Public Tag As Object
        Public RowSpan As Integer = 1
        Public ColumnSpan As Integer = 1

        Friend Function Clone() As CellData
            Return DirectCast(MemberwiseClone(), CellData)
        End Function
    End Class

    ''' <summary>One column of a sheet (or, through ColumnHeader.Columns, its header with its own style; the Tag is the column's).</summary>
    Public Class Column
        Inherits SpreadStyle
        Friend Sheet As SheetView
        Friend Owner As Column              ' set on the header view of a column
        Friend HeaderView As Column
        Friend HeaderCells As New Dictionary(Of Integer, CellData)
        Friend FooterCells As New Dictionary(Of Integer, CellData)
        Private _width As Single = -1
        Private _visible As Boolean = True
        Private _tag As Object

        Friend Sub New(sheet As SheetView)
            Me.Sheet = sheet
        End Sub

        Friend ReadOnly Property Data As Column
            Get
                Return If(Owner, Me)
            End Get
        End Property

        Public Property Tag As Object
            Get
                Return Data._tag
            End Get
            Set(value As Object)
                Data._tag = value
            End Set
        End Property

        Public Property Resizable As Boolean = True
        Public Property VisualStyles As FarPoint.Win.VisualStyles

        Public ReadOnly Property Index As Integer
            Get
                If Sheet Is Nothing Then Return -1
                Return Sheet.ColumnList.IndexOf(Data)
            End Get
        End Property

        ''' <summary>The text of the column's (last) header row.</summary>
        Public Property Label As String
            Get
                Dim c As Column = Data
                If c.Sheet Is Nothing Then Return ""
                Dim hr As Integer = Math.Max(0, c.Sheet.ColumnHeader.RowCount - 1)
                Dim d As CellData = Nothing
                If c.HeaderCells.TryGetValue(hr, d) AndAlso d.Value IsNot Nothing Then Return Convert.ToString(d.Value)
                Return SheetView.ColumnLetter(c.Index)
            End Get
            Set(value As String)
                Dim c As Column = Data
                If c.Sheet Is Nothing Then Return
                Dim hr As Integer = Math.Max(0, c.Sheet.ColumnHeader.RowCount - 1)
                c.HeaderCell(hr, True).Value = value
                c.Sheet.Invalidate()
            End Set
        End Property

        Public Property Width As Single
            Get
                Dim c As Column = Data
                If c._width >= 0 Then Return c._width
                If c.Sheet IsNot Nothing AndAlso c IsNot c.Sheet.Columns.Default Then Return c.Sheet.Columns.Default.Width
                Return 60
            End Get
            Set(value As Single)
                Data._width = value
                If Sheet IsNot Nothing Then Sheet.Invalidate()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return Data._visible
            End Get
            Set(value As Boolean)
                Data._visible = value
                If Sheet IsNot Nothing Then Sheet.Invalidate()
            End Set
        End Property

        Friend Function HeaderCell(r As Integer, create As Boolean) As CellData
            Dim d As CellData = Nothing
            If Not HeaderCells.TryGetValue(r, d) AndAlso create Then
                d = New CellData()
                HeaderCells(r) = d
            End If
            Return d
        End Function
    End Class

    ''' <summary>One row of a sheet: it carries its cells, so sorting and removing rows moves the data with them.</summary>
    Public Class Row
        Inherits SpreadStyle
        Friend Sheet As SheetView
        Friend Cells As New Dictionary(Of Column, CellData)
        Private _height As Single = -1
        Private _visible As Boolean = True

        Friend Sub New(sheet As SheetView)
            Me.Sheet = sheet
        End Sub

        Public Property VisualStyles As FarPoint.Win.VisualStyles

        Friend ReadOnly Property Index As Integer
            Get
                If Sheet Is Nothing Then Return -1
                Return Sheet.RowList.IndexOf(Me)
            End Get
        End Property

        Public Property Height As Single
            Get
                If _height >= 0 Then Return _height
                If Sheet IsNot Nothing AndAlso Me IsNot Sheet.Rows.Default Then Return Sheet.Rows.Default.Height
                Return 20
            End Get
            Set(value As Single)
                _height = value
                If Sheet IsNot Nothing Then Sheet.Invalidate()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Sheet IsNot Nothing Then Sheet.Invalidate()
            End Set
        End Property

        Friend Function GetCell(c As Column, create As Boolean) As CellData
            Dim d As CellData = Nothing
            If Not Cells.TryGetValue(c, d) AndAlso create Then
                d = New CellData()
                Cells(c) = d
            End If
            Return d
        End Function

        Public Sub Remove()
            If Sheet Is Nothing Then Return
            Dim i As Integer = Index
            If i >= 0 Then Sheet.RemoveRows(i, 1)
        End Sub

        ''' <summary>The height that shows every cell's text of the row (wrapping at the column widths).</summary>
        Public Function GetPreferredHeight() As Single
            If Sheet Is Nothing Then Return Height
            Dim h As Single = 0
            Using bmp As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bmp)
                For Each c As Column In Sheet.ColumnList
                    If Not c.Visible Then Continue For
                    Dim t As String = Sheet.CellText(Me, c)
                    If t = "" Then Continue For
                    Dim sz As SizeF = g.MeasureString(t, Sheet.EffectiveFont(Me, c), CInt(Math.Max(10, c.Width - 4)))
                    h = Math.Max(h, sz.Height + 4)
                Next
            End Using
            Return Math.Max(h, Sheet.Rows.Default.Height)
        End Function
    End Class

    ''' <summary>Where a Cell handle looks its data up.</summary>
    Friend Interface ICellArea
        Function GetData(r As Integer, c As Integer, create As Boolean) As CellData
        ReadOnly Property Sheet As SheetView
    End Interface

    ''' <summary>A cell or a block of cells. Reading gives the first cell; setting sets every cell of the block.</summary>
    Public Class Cell
        Private ReadOnly _area As ICellArea
        Private ReadOnly _r1, _c1, _r2, _c2 As Integer

        Friend Sub New(area As ICellArea, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
            _area = area
            _r1 = Math.Min(r1, r2) : _r2 = Math.Max(r1, r2)
            _c1 = Math.Min(c1, c2) : _c2 = Math.Max(c1, c2)
        End Sub

        Private Function Read() As CellData
            Return _area.GetData(_r1, _c1, False)
        End Function

        Private Sub Write(action As Action(Of CellData))
            For r As Integer = _r1 To _r2
                For c As Integer = _c1 To _c2
                    Dim d As CellData = _area.GetData(r, c, True)
                    If d IsNot Nothing Then action(d)
                Next
            Next
            If _area.Sheet IsNot Nothing Then _area.Sheet.Invalidate()
        End Sub

        Private ReadOnly Property Row As Row
            Get
                If _area.Sheet Is Nothing OrElse _r1 < 0 OrElse _r1 >= _area.Sheet.RowCount Then Return Nothing
                Return _area.Sheet.RowList(_r1)
            End Get
        End Property

        Private ReadOnly Property Column As Column
            Get
                If _area.Sheet Is Nothing OrElse _c1 < 0 OrElse _c1 >= _area.Sheet.ColumnCount Then Return Nothing
                Return _area.Sheet.ColumnList(_c1)
            End Get
        End Property

        Public Property Value As Object
            Get
                Dim d As CellData = Read()
                Return If(d Is Nothing, Nothing, d.Value)
            End Get
            Set(v As Object)
                Write(Sub(d) d.Value = v)
            End Set
        End Property

        ''' <summary>The value as shown (formatted by the cell type); setting it stores the string.</summary>
        Public Property Text As String
            Get
                Dim d As CellData = Read()
                If d Is Nothing OrElse d.Value Is Nothing Then Return ""
                Dim ct As BaseCellType = d.CellType
                If ct Is Nothing AndAlso TypeOf _area Is SheetView Then
                    Dim rw As Row = Row, col As Column = Column
                    If rw IsNot Nothing AndAlso col IsNot Nothing Then Return _area.Sheet.CellText(rw, col)
                End If
                If ct IsNot Nothing Then Return ct.Format(d.Value)
                Return Convert.ToString(d.Value, CultureInfo.CurrentCulture)
            End Get
            Set(v As String)
                Write(Sub(d) d.Value = v)
            End Set
        End Property

        Public Property Tag As Object
            Get
                Dim d As CellData = Read()
                Return If(d Is Nothing, Nothing, d.Tag)
            End Get
            Set(v As Object)
                Write(Sub(d) d.Tag = v)
            End Set
        End Property

        ''' <summary>How many rows the cell covers (drawn merged in the column header).</summary>
        Public Property RowSpan As Integer
            Get
                Dim d As CellData = Read()
                Return If(d Is Nothing, 1, d.RowSpan)
            End Get
            Set(v As Integer)
                Write(Sub(d) d.RowSpan = Math.Max(1, v))
            End Set
        End Property

        Public Property ColumnSpan As Integer
            Get
                Dim d As CellData = Read()
                Return If(d Is Nothing, 1, d.ColumnSpan)
            End Get
            Set(v As Integer)
                Write(Sub(d) d.ColumnSpan = Math.Max(1, v))
            End Set
        End Property

        Public Property CellType As BaseCellType
            Get
                Dim d As CellData = Read()
                Return If(d Is Nothing, Nothing, d.CellType)
            End Get
            Set(v As BaseCellType)
                Write(Sub(d) d.CellType = v)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Dim d As CellData = Read()
                Return If(d Is Nothing, Color.Empty, d.ForeColor)
            End Get
            Set(v As Color)
                Write(Sub(d) d.ForeColor = v)
            End Set
        End Property

        Public Property Font As Font
            Get
                Dim d As CellData = Read()
                Return If(d Is Nothing, Nothing, d.Font)
            End Get
            Set(v As Font)
                Write(Sub(d) d.Font = v)
            End Set
        End Property

        Public Property Locked As Boolean
            Get
                Dim d As CellData = Read()
                If d IsNot Nothing AndAlso d.LockedSet Then Return d.Locked
                If TypeOf _area Is SheetView AndAlso Row IsNot Nothing AndAlso Column IsNot Nothing Then
                    Return _area.Sheet.EffectiveLocked(Row, Column)
                End If
                Return False
            End Get
            Set(v As Boolean)
                Write(Sub(d) d.Locked = v)
            End Set
        End Property

        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Dim d As CellData = Read()
                Return If(d Is Nothing, CellHorizontalAlignment.General, d.HorizontalAlignment)
            End Get
            Set(v As CellHorizontalAlignment)
                Write(Sub(d) d.HorizontalAlignment = v)
            End Set
        End Property

        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Dim d As CellData = Read()
                Return If(d Is Nothing, CellVerticalAlignment.General, d.VerticalAlignment)
            End Get
            Set(v As CellVerticalAlignment)
                Write(Sub(d) d.VerticalAlignment = v)
            End Set
        End Property
    End Class

    ''' <summary>Cell access of an area: Cells(r, c), Cells(r1, c1, r2, c2), Cells.Get(...).</summary>
    Public Class Cells
        Private ReadOnly _area As ICellArea

        Friend Sub New(area As ICellArea)
            _area = area
        End Sub

        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Return New Cell(_area, row, column, row, column)
            End Get
        End Property

        Default Public ReadOnly Property Item(row As Integer, column As Integer, row2 As Integer, column2 As Integer) As Cell
            Get
                Return New Cell(_area, row, column, row2, column2)
            End Get
        End Property

        Public Function [Get](row As Integer, column As Integer) As Cell
            Return Item(row, column)
        End Function

        Public Function [Get](row As Integer, column As Integer, row2 As Integer, column2 As Integer) As Cell
            Return Item(row, column, row2, column2)
        End Function
    End Class

    ''' <summary>The columns of a sheet, by index, by index range, or by Tag (then Label).</summary>
    Public Class Columns
        Implements IEnumerable
        Private ReadOnly _sheet As SheetView
        Private ReadOnly _header As Boolean
        Public ReadOnly Property [Default] As Column

        Friend Sub New(sheet As SheetView, header As Boolean)
            _sheet = sheet
            _header = header
            [Default] = New Column(sheet)
        End Sub

        Private Function View(c As Column) As Column
            If Not _header Then Return c
            If c.HeaderView Is Nothing Then c.HeaderView = New Column(c.Sheet) With {.Owner = c}
            Return c.HeaderView
        End Function

        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                Return View(_sheet.ColumnList(index))
            End Get
        End Property

        ''' <summary>A block of columns: setting a style sets it on each.</summary>
        Default Public ReadOnly Property Item(index As Integer, index2 As Integer) As ColumnRange
            Get
                Dim l As New List(Of Column)
                For i As Integer = Math.Min(index, index2) To Math.Max(index, index2)
                    If i >= 0 AndAlso i < _sheet.ColumnList.Count Then l.Add(View(_sheet.ColumnList(i)))
                Next
                Return New ColumnRange(l)
            End Get
        End Property

        Default Public ReadOnly Property Item(tag As String) As Column
            Get
                Dim c As Column = _sheet.FindColumn(tag)
                If c Is Nothing Then Throw New ArgumentException("No column tagged or labelled '" & tag & "'.")
                Return View(c)
            End Get
        End Property

        Public Function [Get](index As Integer) As Column
            Return Item(index)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _sheet.ColumnList.Select(Function(c) View(c)).ToList().GetEnumerator()
        End Function
    End Class

    ''' <summary>Several columns set at once (Columns(first, last)).</summary>
    Public Class ColumnRange
        Private ReadOnly _cols As List(Of Column)

        Friend Sub New(cols As List(Of Column))
            _cols = cols
        End Sub

        ''' <summary>
        ''' Only CellType can be set across a range in this stub, unlike Spread, where
        ''' Columns(first, last) gives a Column whose other properties also apply to every column of
        ''' the range.
        ''' </summary>
        Public WriteOnly Property CellType As BaseCellType
            Set(value As BaseCellType)
                For Each c In _cols : c.CellType = value : Next
                If _cols.Count > 0 Then _cols(0).Sheet.Invalidate()
            End Set
        End Property
    End Class

    ''' <summary>The rows of a sheet.</summary>
    Public Class Rows
        Implements IEnumerable
        Private ReadOnly _sheet As SheetView
        Public ReadOnly Property [Default] As Row

        Friend Sub New(sheet As SheetView)
            _sheet = sheet
            [Default] = New Row(sheet)
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return _sheet.RowList(index)
            End Get
        End Property

        Public Function [Get](index As Integer) As Row
            Return Item(index)
        End Function

        ''' <summary>Removes every row.</summary>
        Public Sub Clear()
            _sheet.RowCount = 0
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _sheet.RowList.ToList().GetEnumerator()
        End Function
    End Class

    ''' <summary>A header row (ColumnHeader.Rows) or a header column (RowHeader.Columns): size and look only.</summary>
    Public Class HeaderLine
        Private ReadOnly _sheet As SheetView
        Private ReadOnly _isDefault As Boolean
        Private ReadOnly _defaultLine As HeaderLine
        Private _size As Single = -1

        Friend Sub New(sheet As SheetView, defaultLine As HeaderLine, baseSize As Single)
            _sheet = sheet
            _defaultLine = defaultLine
            If defaultLine Is Nothing Then _size = baseSize
        End Sub

        Public Property Height As Single
            Get
                Return Size
            End Get
            Set(value As Single)
                Size = value
            End Set
        End Property

        Public Property Width As Single
            Get
                Return Size
            End Get
            Set(value As Single)
                Size = value
            End Set
        End Property

        Private Property Size As Single
            Get
                If _size >= 0 Then Return _size
                Return _defaultLine.Size
            End Get
            Set(value As Single)
                _size = value
                _sheet.Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Header lines in this stub are always visible and have no public setter for Visible,
        ''' unlike Spread, where a header row or column can be hidden.
        ''' </summary>
        Friend ReadOnly Property Visible As Boolean = True
        Public Property Resizable As Boolean = True
        Public Property Locked As Boolean
        Public Property VisualStyles As FarPoint.Win.VisualStyles
        Public Property ForeColor As Color = Color.Empty
        Public Property Font As Font
        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
    End Class

    ''' <summary>The lines (rows or columns) of a header area.</summary>
    Public Class HeaderLines
        Private ReadOnly _sheet As SheetView
        Private ReadOnly _lines As New List(Of HeaderLine)
        Public ReadOnly Property [Default] As HeaderLine

        Friend Sub New(sheet As SheetView, baseSize As Single)
            _sheet = sheet
            [Default] = New HeaderLine(sheet, Nothing, baseSize)
        End Sub

        Friend Sub SetCount(n As Integer)
            While _lines.Count < n : _lines.Add(New HeaderLine(_sheet, [Default], 0)) : End While
            While _lines.Count > n : _lines.RemoveAt(_lines.Count - 1) : End While
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As HeaderLine
            Get
                Return _lines(index)
            End Get
        End Property

        Public Function [Get](index As Integer) As HeaderLine
            Return _lines(index)
        End Function

        Friend Function TotalVisible() As Single
            Dim t As Single = 0
            For Each l In _lines
                If l.Visible Then t += l.Height
            Next
            Return t
        End Function
    End Class

    ''' <summary>The column header (or footer) area: header rows over the sheet's columns.</summary>
    Public Class ColumnHeader
        Implements ICellArea
        Private ReadOnly _sheet As SheetView
        Private ReadOnly _footer As Boolean
        Private _rowCount As Integer

        Friend Sub New(sheet As SheetView, footer As Boolean)
            _sheet = sheet
            _footer = footer
            Rows = New HeaderLines(sheet, 20)
            Columns = New Columns(sheet, True)
            Cells = New Cells(Me)
            Visible = Not footer
            RowCount = 1 ' the footer too has one row (hidden with it), as the designers set it
        End Sub

        Public ReadOnly Property Rows As HeaderLines
        Public ReadOnly Property Columns As Columns
        Public ReadOnly Property Cells As Cells
        Public ReadOnly Property DefaultStyle As New StyleInfo()
        Public Property Visible As Boolean

        Public Property RowCount As Integer
            Get
                Return _rowCount
            End Get
            Set(value As Integer)
                _rowCount = Math.Max(0, value)
                Rows.SetCount(_rowCount)
                _sheet.Invalidate()
            End Set
        End Property

        Friend ReadOnly Property Height As Single
            Get
                If Not Visible Then Return 0
                Return Rows.TotalVisible()
            End Get
        End Property

        Private ReadOnly Property Sheet As SheetView Implements ICellArea.Sheet
            Get
                Return _sheet
            End Get
        End Property

        Friend Function HeaderData(r As Integer, c As Integer) As CellData
            Return GetData(r, c, False)
        End Function

        ''' <summary>The header cells to draw for the given (visible, ordered) columns, merged by their spans.</summary>
        Friend Function Boxes(cols As List(Of Integer), x0 As Single, y0 As Single) As List(Of KeyValuePair(Of RectangleF, CellData))
            Dim result As New List(Of KeyValuePair(Of RectangleF, CellData))
            If Not Visible Then Return result
            Dim covered As New HashSet(Of Long)
            Dim y As Single = y0
            For hr As Integer = 0 To _rowCount - 1
                If Not Rows(hr).Visible Then Continue For
                Dim x As Single = x0
                For qi As Integer = 0 To cols.Count - 1
                    Dim c As Integer = cols(qi)
                    Dim w As Single = _sheet.ColumnList(c).Width
                    If Not covered.Contains(CLng(hr) * 100000 + c) Then
                        Dim d As CellData = GetData(hr, c, False)
                        Dim rs As Integer = If(d Is Nothing, 1, Math.Max(1, d.RowSpan))
                        Dim cs As Integer = If(d Is Nothing, 1, Math.Max(1, d.ColumnSpan))
                        Dim bw As Single = 0
                        For k As Integer = qi To cols.Count - 1
                            If cols(k) >= c + cs Then Exit For
                            bw += _sheet.ColumnList(cols(k)).Width
                        Next
                        Dim bh As Single = 0
                        For k As Integer = hr To Math.Min(_rowCount, hr + rs) - 1
                            If Rows(k).Visible Then bh += Rows(k).Height
                        Next
                        For rr As Integer = hr To hr + rs - 1
                            For cc As Integer = c To c + cs - 1
                                covered.Add(CLng(rr) * 100000 + cc)
                            Next
                        Next
                        result.Add(New KeyValuePair(Of RectangleF, CellData)(New RectangleF(x, y, bw, bh), d))
                    End If
                    x += w
                Next
                y += Rows(hr).Height
            Next
            Return result
        End Function

        Private Function GetData(r As Integer, c As Integer, create As Boolean) As CellData Implements ICellArea.GetData
            If c < 0 OrElse c >= _sheet.ColumnList.Count OrElse r < 0 Then Return Nothing
            Dim col As Column = _sheet.ColumnList(c)
            Dim store As Dictionary(Of Integer, CellData) = If(_footer, col.FooterCells, col.HeaderCells)
            Dim d As CellData = Nothing
            If Not store.TryGetValue(r, d) AndAlso create Then
                d = New CellData()
                store(r) = d
            End If
            If d Is Nothing AndAlso Not _footer AndAlso r = _rowCount - 1 Then
                ' An unset label cell reads as the default label.
                Return New CellData() With {.Value = col.Label}
            End If
            Return d
        End Function
    End Class

    ''' <summary>The row header area: header columns beside the sheet's rows (shows row numbers).</summary>
    Public Class RowHeader
        Private ReadOnly _sheet As SheetView
        Private _columnCount As Integer

        Friend Sub New(sheet As SheetView)
            _sheet = sheet
            Columns = New HeaderLines(sheet, 40)
            Rows = New HeaderLines(sheet, 20)
            Visible = True
            ColumnCount = 1
        End Sub

        Public ReadOnly Property Columns As HeaderLines
        Public ReadOnly Property Rows As HeaderLines
        Public ReadOnly Property DefaultStyle As New StyleInfo()
        Public Property Visible As Boolean

        Public Property ColumnCount As Integer
            Get
                Return _columnCount
            End Get
            Set(value As Integer)
                _columnCount = Math.Max(0, value)
                Columns.SetCount(_columnCount)
                _sheet.Invalidate()
            End Set
        End Property

        Friend ReadOnly Property Width As Single
            Get
                If Not Visible Then Return 0
                Return Columns.TotalVisible()
            End Get
        End Property
    End Class

    ''' <summary>A filter bar setting (kept only).</summary>
    Public Class FilterBar
        Public ReadOnly Property DefaultStyle As New StyleInfo()
    End Class

End Namespace
