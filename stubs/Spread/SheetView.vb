' Stand-in for FarPoint Spread for Windows Forms (not available here): SheetView, the sheet model that code reads
' and writes (rows, columns, cells, headers, active cell, sorting, print settings); its FpSpread draws it.
Imports System.Globalization
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    Public Class SheetView
        Implements ICellArea, System.ComponentModel.ISupportInitialize

        ' The designers bracket their settings with BeginInit/EndInit; a sheet needs no deferral.
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Friend ReadOnly RowList As New List(Of Row)
        Friend ReadOnly ColumnList As New List(Of Column)
        Friend Owner As FpSpread
        Private _activeRow As Integer = -1
        Private _activeColumn As Integer = -1
        Private _printInfo As New PrintInfo()

        Public Sub New()
            Init()
        End Sub

        Public Sub New(name As String)
            Init()
            SheetName = name
        End Sub

        Private Sub Init()
            RowList.Clear()
            ColumnList.Clear()
            _Rows = New Rows(Me)
            _Columns = New Columns(Me, False)
            _Cells = New Cells(Me)
            _ColumnHeader = New ColumnHeader(Me, False)
            _ColumnFooter = New ColumnHeader(Me, True)
            _RowHeader = New RowHeader(Me)
            _DefaultStyle = New StyleInfo()
            _SheetCornerStyle = New StyleInfo()
            _ColumnFooterSheetCornerStyle = New StyleInfo()
            _FilterBarHeaderStyle = New StyleInfo()
            _FilterBar = New FilterBar()
            _activeRow = -1
            _activeColumn = -1
            Protect = True
            OperationMode = OperationMode.Normal
            SheetName = If(SheetName, "Sheet1")
            ColumnCount = 500           ' a new sheet has 500 rows and 500 columns, as in Spread
            RowCount = 500
        End Sub

        ''' <summary>Back to a fresh sheet (the designer calls this before setting everything).</summary>
        Public Sub Reset()
            Dim name As String = SheetName
            Init()
            SheetName = name
            Invalidate()
        End Sub

        Private _Rows As Rows
        Public ReadOnly Property Rows As Rows
            Get
                Return _Rows
            End Get
        End Property
        Private _Columns As Columns
        Public ReadOnly Property Columns As Columns
            Get
                Return _Columns
            End Get
        End Property
        Private _Cells As Cells
        Public ReadOnly Property Cells As Cells
            Get
                Return _Cells
            End Get
        End Property
        Private _ColumnHeader As ColumnHeader
        Public ReadOnly Property ColumnHeader As ColumnHeader
            Get
                Return _ColumnHeader
            End Get
        End Property
        Private _ColumnFooter As ColumnHeader
        Public ReadOnly Property ColumnFooter As ColumnHeader
            Get
                Return _ColumnFooter
            End Get
        End Property
        Private _RowHeader As RowHeader
        Public ReadOnly Property RowHeader As RowHeader
            Get
                Return _RowHeader
            End Get
        End Property
        Private _DefaultStyle As StyleInfo
        Public ReadOnly Property DefaultStyle As StyleInfo
            Get
                Return _DefaultStyle
            End Get
        End Property
        Private _SheetCornerStyle As StyleInfo
        Public ReadOnly Property SheetCornerStyle As StyleInfo
            Get
                Return _SheetCornerStyle
            End Get
        End Property
        Private _ColumnFooterSheetCornerStyle As StyleInfo
        Public ReadOnly Property ColumnFooterSheetCornerStyle As StyleInfo
            Get
                Return _ColumnFooterSheetCornerStyle
            End Get
        End Property
        Private _FilterBarHeaderStyle As StyleInfo
        Public ReadOnly Property FilterBarHeaderStyle As StyleInfo
            Get
                Return _FilterBarHeaderStyle
            End Get
        End Property
        Private _FilterBar As FilterBar
        Public ReadOnly Property FilterBar As FilterBar
            Get
                Return _FilterBar
            End Get
        End Property

        Public Property SheetName As String
        Public Property ReferenceStyle As Model.ReferenceStyle
        Public Property ActiveSkin As SheetSkin
        Public Property GrayAreaBackColor As Color = Color.White
        Public Property Protect As Boolean
        Public Property OperationMode As OperationMode
        Public Property SelectionUnit As Model.SelectionUnit
        Public Property SelectionPolicy As Model.SelectionPolicy
        Public Property DisplayZero As Boolean = True

        ''' <summary>The FpSpread showing this sheet (Nothing until the sheet is added to one).</summary>
        Public ReadOnly Property FpSpread As FpSpread
            Get
                Return Owner
            End Get
        End Property

        Public Property PrintInfo As PrintInfo
            Get
                Return _printInfo
            End Get
            Set(value As PrintInfo)
                _printInfo = If(value, New PrintInfo())
            End Set
        End Property

        Friend Sub Invalidate()
            If Owner IsNot Nothing Then Owner.SheetChanged(Me)
        End Sub

        ' ---- size ----

        Public Property RowCount As Integer
            Get
                Return RowList.Count
            End Get
            Set(value As Integer)
                value = Math.Max(0, value)
                While RowList.Count < value : RowList.Add(New Row(Me)) : End While
                If RowList.Count > value Then RowList.RemoveRange(value, RowList.Count - value)
                If _activeRow >= value Then _activeRow = value - 1
                Invalidate()
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return ColumnList.Count
            End Get
            Set(value As Integer)
                value = Math.Max(0, value)
                While ColumnList.Count < value : ColumnList.Add(New Column(Me)) : End While
                While ColumnList.Count > value : RemoveColumnAt(ColumnList.Count - 1) : End While
                If _activeColumn >= value Then _activeColumn = value - 1
                Invalidate()
            End Set
        End Property

        Public Sub AddRows(row As Integer, count As Integer)
            row = Math.Max(0, Math.Min(row, RowList.Count))
            For i As Integer = 1 To count
                RowList.Insert(row, New Row(Me))
            Next
            Invalidate()
        End Sub

        Public Sub RemoveRows(row As Integer, count As Integer)
            If row < 0 OrElse row >= RowList.Count Then Return
            count = Math.Min(count, RowList.Count - row)
            For Each r In RowList.GetRange(row, count) : r.Sheet = Nothing : Next
            RowList.RemoveRange(row, count)
            If _activeRow >= RowList.Count Then _activeRow = RowList.Count - 1
            Invalidate()
        End Sub

        Private Sub RemoveColumnAt(index As Integer)
            Dim c As Column = ColumnList(index)
            For Each r In RowList : r.Cells.Remove(c) : Next
            ColumnList.RemoveAt(index)
        End Sub

        ' ---- active cell ----

        Public Property ActiveRowIndex As Integer
            Get
                Return _activeRow
            End Get
            Set(value As Integer)
                _activeRow = Math.Max(-1, Math.Min(value, RowList.Count - 1))
                Invalidate()
            End Set
        End Property

        Public Property ActiveColumnIndex As Integer
            Get
                Return _activeColumn
            End Get
            Set(value As Integer)
                _activeColumn = Math.Max(-1, Math.Min(value, ColumnList.Count - 1))
                Invalidate()
            End Set
        End Property

        Public Sub SetActiveCell(row As Integer, column As Integer)
            ActiveRowIndex = row
            ActiveColumnIndex = column
        End Sub

        Public ReadOnly Property ActiveRow As Row
            Get
                If _activeRow < 0 OrElse _activeRow >= RowList.Count Then Return Nothing
                Return RowList(_activeRow)
            End Get
        End Property


        ' ---- values ----

        Private ReadOnly Property AreaSheet As SheetView Implements ICellArea.Sheet
            Get
                Return Me
            End Get
        End Property

        Private Function GetData(r As Integer, c As Integer, create As Boolean) As CellData Implements ICellArea.GetData
            If r < 0 OrElse r >= RowList.Count OrElse c < 0 OrElse c >= ColumnList.Count Then Return Nothing
            Return RowList(r).GetCell(ColumnList(c), create)
        End Function

        Friend Shared Function IsEmptyValue(v As Object) As Boolean
            Return v Is Nothing OrElse TypeOf v Is DBNull OrElse (TypeOf v Is String AndAlso CStr(v) = "")
        End Function

        ''' <summary>Index of the last row holding any value, an empty string too (-1 when none).</summary>
        Public Function GetLastNonEmptyRow(flags As NonEmptyItemFlag) As Integer
            ' The flags argument is ignored in this stub, and only cell values are looked at,
            ' unlike Spread, where the NonEmptyItemFlag value chooses which kinds of cell content
            ' (such as data, styles or tags) make a row count as non-empty.
            For r As Integer = RowList.Count - 1 To 0 Step -1
                For Each kv In RowList(r).Cells
                    If kv.Value.Value IsNot Nothing AndAlso Not TypeOf kv.Value.Value Is DBNull Then Return r
                Next
            Next
            Return -1
        End Function

        Friend Function GetLastNonEmptyColumn() As Integer
            Dim last As Integer = -1
            For Each r In RowList
                For Each kv In r.Cells
                    If Not IsEmptyValue(kv.Value.Value) Then last = Math.Max(last, ColumnList.IndexOf(kv.Key))
                Next
            Next
            Return last
        End Function

        ''' <summary>Sorts rows 0..RowCount-1 by the values of one column (numbers as numbers, empty cells first).</summary>
        Public Sub SortRows(column As Integer, ascending As Boolean, showIndicator As Boolean)
            ' The showIndicator argument is ignored in this stub, so no sort indicator appears in
            ' the column header, unlike Spread, which shows one on the sorted column when the
            ' argument is true.
            If column < 0 OrElse column >= ColumnList.Count Then Return
            Dim col As Column = ColumnList(column)
            Dim active As Row = ActiveRow
            Dim keyed = RowList.Select(Function(r, i) New With {.Row = r, .Pos = i, .Val = If(r.GetCell(col, False) Is Nothing, Nothing, r.GetCell(col, False).Value)}).ToList()
            Dim cmp As Comparison(Of Object) = AddressOf CompareValues
            keyed.Sort(Function(a, b)
                           Dim x As Integer = cmp(a.Val, b.Val)
                           If Not ascending Then x = -x
                           If x = 0 Then x = a.Pos.CompareTo(b.Pos)
                           Return x
                       End Function)
            RowList.Clear()
            RowList.AddRange(keyed.Select(Function(k) k.Row))
            If active IsNot Nothing Then _activeRow = RowList.IndexOf(active)
            Invalidate()
        End Sub

        Friend Shared Function CompareValues(a As Object, b As Object) As Integer
            Dim ea As Boolean = IsEmptyValue(a), eb As Boolean = IsEmptyValue(b)
            If ea OrElse eb Then Return If(ea, 0, 1) - If(eb, 0, 1)
            Dim da, db As Double
            If Not TypeOf a Is String AndAlso Not TypeOf b Is String AndAlso Not TypeOf a Is DateTime AndAlso Not TypeOf b Is DateTime AndAlso
               Double.TryParse(Convert.ToString(a, CultureInfo.InvariantCulture), NumberStyles.Any, CultureInfo.InvariantCulture, da) AndAlso
               Double.TryParse(Convert.ToString(b, CultureInfo.InvariantCulture), NumberStyles.Any, CultureInfo.InvariantCulture, db) Then
                Return da.CompareTo(db)
            End If
            If TypeOf a Is DateTime AndAlso TypeOf b Is DateTime Then Return CDate(a).CompareTo(CDate(b))
            Return String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCulture)
        End Function

        ' ---- measuring ----

        ''' <summary>Width that shows the header and every value of the column.</summary>
        Public Function GetPreferredColumnWidth(column As Integer) As Single
            If column < 0 OrElse column >= ColumnList.Count Then Return 0
            Dim col As Column = ColumnList(column)
            Dim w As Single = 0
            Using bmp As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bmp)
                w = g.MeasureString(col.Label, BaseFont).Width
                For Each r In RowList
                    Dim t As String = CellText(r, col)
                    If t <> "" Then w = Math.Max(w, g.MeasureString(t, EffectiveFont(r, col)).Width)
                Next
            End Using
            Return CSng(Math.Ceiling(w + 6))
        End Function

        ' ---- lookups and effective styles (used by the control, printing and Excel) ----

        ''' <summary>First column whose Tag, then whose Label, equals name (Nothing when none).</summary>
        Friend Function FindColumn(name As String) As Column
            For Each c In ColumnList
                If c.Tag IsNot Nothing AndAlso Convert.ToString(c.Tag) = name Then Return c
            Next
            For Each c In ColumnList
                If c.Label = name Then Return c
            Next
            Return Nothing
        End Function

        Friend Shared Function ColumnLetter(index As Integer) As String
            If index < 0 Then Return ""
            Dim s As String = ""
            Dim n As Integer = index + 1
            While n > 0
                Dim m As Integer = (n - 1) Mod 26
                s = ChrW(AscW("A"c) + m) & s
                n = (n - 1) \ 26
            End While
            Return s
        End Function

        Friend ReadOnly Property BaseFont As Font
            Get
                If DefaultStyle.Font IsNot Nothing Then Return DefaultStyle.Font
                If Owner IsNot Nothing Then Return Owner.Font
                Return Control.DefaultFont
            End Get
        End Property

        Friend Function EffectiveCellType(r As Row, c As Column) As BaseCellType
            Dim d As CellData = r.GetCell(c, False)
            If d IsNot Nothing AndAlso d.CellType IsNot Nothing Then Return d.CellType
            If r.CellType IsNot Nothing Then Return r.CellType
            If c.CellType IsNot Nothing Then Return c.CellType
            Return DefaultStyle.CellType
        End Function

        Friend Function EffectiveFont(r As Row, c As Column) As Font
            Dim d As CellData = r.GetCell(c, False)
            If d IsNot Nothing AndAlso d.Font IsNot Nothing Then Return d.Font
            If r.Font IsNot Nothing Then Return r.Font
            If c.Font IsNot Nothing Then Return c.Font
            Return BaseFont
        End Function

        Friend Function EffectiveForeColor(r As Row, c As Column) As Color
            Dim d As CellData = r.GetCell(c, False)
            If d IsNot Nothing AndAlso Not d.ForeColor.IsEmpty Then Return d.ForeColor
            If Not r.ForeColor.IsEmpty Then Return r.ForeColor
            If Not c.ForeColor.IsEmpty Then Return c.ForeColor
            If Not DefaultStyle.ForeColor.IsEmpty Then Return DefaultStyle.ForeColor
            Return Color.Black
        End Function

        Friend Function EffectiveBackColor(r As Row, c As Column) As Color
            Dim d As CellData = r.GetCell(c, False)
            If d IsNot Nothing AndAlso Not d.BackColor.IsEmpty Then Return d.BackColor
            If Not r.BackColor.IsEmpty Then Return r.BackColor
            If Not c.BackColor.IsEmpty Then Return c.BackColor
            If Not DefaultStyle.BackColor.IsEmpty Then Return DefaultStyle.BackColor
            Return Color.White
        End Function

        Friend Function EffectiveHAlign(r As Row, c As Column) As CellHorizontalAlignment
            Dim d As CellData = r.GetCell(c, False)
            If d IsNot Nothing AndAlso d.HorizontalAlignment <> CellHorizontalAlignment.General Then Return d.HorizontalAlignment
            If r.HorizontalAlignment <> CellHorizontalAlignment.General Then Return r.HorizontalAlignment
            If c.HorizontalAlignment <> CellHorizontalAlignment.General Then Return c.HorizontalAlignment
            Return DefaultStyle.HorizontalAlignment
        End Function

        Friend Function EffectiveLocked(r As Row, c As Column) As Boolean
            Dim d As CellData = r.GetCell(c, False)
            If d IsNot Nothing AndAlso d.LockedSet Then Return d.Locked
            If r.LockedSet Then Return r.Locked
            If c.LockedSet Then Return c.Locked
            Return DefaultStyle.Locked
        End Function

        ''' <summary>True when the user may change the cell (type into it or tick it).</summary>
        Friend Function CanEdit(r As Row, c As Column) As Boolean
            If OperationMode <> OperationMode.Normal AndAlso OperationMode <> OperationMode.RowMode Then Return False
            If Protect AndAlso EffectiveLocked(r, c) Then Return False
            Return True
        End Function

        ''' <summary>The text a cell shows.</summary>
        Friend Function CellText(r As Row, c As Column) As String
            Dim d As CellData = r.GetCell(c, False)
            If d Is Nothing OrElse IsEmptyValue(d.Value) Then Return ""
            Dim ct As BaseCellType = EffectiveCellType(r, c)
            If ct IsNot Nothing Then Return ct.Format(d.Value)
            Return FormatGeneral(d.Value, DisplayZero)
        End Function

        Friend Shared Function FormatGeneral(v As Object, displayZero As Boolean) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short Then
                If Not displayZero AndAlso Convert.ToDouble(v) = 0 Then Return ""
            End If
            Return Convert.ToString(v, CultureInfo.CurrentCulture)
        End Function

        Friend Shared Function IsNumber(v As Object) As Boolean
            Return TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte
        End Function
    End Class

End Namespace
