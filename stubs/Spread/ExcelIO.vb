' Stand-in for FarPoint Spread's Excel import/export (FarPoint.Excel, not available here): SaveExcel/OpenExcel
' write and read real .xls (BIFF8) and .xlsx files through NPOI 2.4.1.
Imports System.IO
Imports NPOI.SS.UserModel
Imports NPOI.HSSF.UserModel
Imports NPOI.XSSF.UserModel

Namespace FarPoint.Excel
    ''' <summary>What SaveExcel writes (values as in Spread: 4 = column headers, 16 = .xlsx, 156 = both + as viewed).</summary>
    <Flags>
    Public Enum ExcelSaveFlags
        NoFlagsSet = 0
        SaveCustomColumnHeaders = 4
        UseOOXMLFormat = 16
    End Enum

    <Flags>
    Public Enum ExcelOpenFlags
        NoFlagsSet = 0
    End Enum
End Namespace

Namespace FarPoint.Win.Spread

    Friend Module ExcelIO

        ''' <summary>
        ''' Only plain values go out here: Booleans, numbers, date-times with one fixed date format,
        ''' and everything else as text. Unlike the library's own Excel export, cell formatting,
        ''' colours, fonts, spans and formulas are not written.
        ''' </summary>
        Friend Sub Save(sheets As List(Of SheetView), fileName As String, flags As FarPoint.Excel.ExcelSaveFlags)
            Dim xlsx As Boolean = (flags And FarPoint.Excel.ExcelSaveFlags.UseOOXMLFormat) <> 0 OrElse
                                  Path.GetExtension(fileName).Equals(".xlsx", StringComparison.OrdinalIgnoreCase)
            Dim withHeaders As Boolean = (flags And FarPoint.Excel.ExcelSaveFlags.SaveCustomColumnHeaders) <> 0
            Dim wb As IWorkbook = If(xlsx, CType(New XSSFWorkbook(), IWorkbook), New HSSFWorkbook())
            Dim dateStyle As ICellStyle = wb.CreateCellStyle()
            dateStyle.DataFormat = wb.CreateDataFormat().GetFormat("yyyy-mm-dd hh:mm:ss")
            Dim used As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For Each sv In sheets
                Dim name As String = If(String.IsNullOrEmpty(sv.SheetName), "Sheet", sv.SheetName)
                Dim n As Integer = 1
                Dim unique As String = name
                While used.Contains(unique) : n += 1 : unique = name & n : End While
                used.Add(unique)
                Dim ws As ISheet = wb.CreateSheet(unique)
                Dim r0 As Integer = 0
                ' the used range: up to the last row with data, the last column with data or a label set
                Dim lastRow As Integer = sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Dim lastCol As Integer = sv.GetLastNonEmptyColumn()
                For c As Integer = sv.ColumnCount - 1 To lastCol + 1 Step -1
                    If sv.ColumnList(c).HeaderCells.Values.Any(Function(h) Not SheetView.IsEmptyValue(h.Value)) Then lastCol = c : Exit For
                Next
                If withHeaders Then
                    For hr As Integer = 0 To sv.ColumnHeader.RowCount - 1
                        Dim xr As IRow = ws.CreateRow(r0)
                        For c As Integer = 0 To lastCol
                            Dim d As CellData = Nothing
                            If sv.ColumnList(c).HeaderCells.TryGetValue(hr, d) AndAlso Not SheetView.IsEmptyValue(d.Value) Then
                                xr.CreateCell(c).SetCellValue(Convert.ToString(d.Value))
                            End If
                        Next
                        r0 += 1
                    Next
                End If
                For r As Integer = 0 To lastRow
                    Dim row As Row = sv.RowList(r)
                    Dim xr As IRow = ws.CreateRow(r0 + r)
                    For c As Integer = 0 To lastCol
                        Dim d As CellData = row.GetCell(sv.ColumnList(c), False)
                        If d Is Nothing OrElse SheetView.IsEmptyValue(d.Value) Then Continue For
                        Dim xc As ICell = xr.CreateCell(c)
                        Dim v As Object = d.Value
                        If TypeOf v Is Boolean Then
                            xc.SetCellValue(CBool(v))
                        ElseIf SheetView.IsNumber(v) Then
                            xc.SetCellValue(Convert.ToDouble(v))
                        ElseIf TypeOf v Is DateTime Then
                            xc.SetCellValue(CDate(v))
                            xc.CellStyle = dateStyle
                        Else
                            xc.SetCellValue(Convert.ToString(v))
                        End If
                    Next
                    If Not row.Visible Then xr.ZeroHeight = True
                Next
                For c As Integer = 0 To lastCol
                    Dim col As Column = sv.ColumnList(c)
                    ws.SetColumnWidth(c, CInt(Math.Min(255 * 256, Math.Max(1, col.Width) / 7.0 * 256)))
                    If Not col.Visible Then ws.SetColumnHidden(c, True)
                Next
            Next
            Dim dir As String = Path.GetDirectoryName(Path.GetFullPath(fileName))
            If Not Directory.Exists(dir) Then Directory.CreateDirectory(dir)
            Using fs As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                wb.Write(fs)
            End Using
        End Sub

        Private Function ReadWorkbook(fileName As String) As IWorkbook
            Using fs As New FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Return WorkbookFactory.Create(fs)
            End Using
        End Function

        ''' <summary>Each worksheet into the spread's sheet of the same position (sheets are added as needed).</summary>
        Friend Sub Open(spread As FpSpread, fileName As String, flags As FarPoint.Excel.ExcelOpenFlags)
            Dim wb As IWorkbook = ReadWorkbook(fileName)
            For i As Integer = 0 To wb.NumberOfSheets - 1
                If i >= spread.Sheets.Count Then spread.Sheets.Add(New SheetView())
                Fill(spread.Sheets(i), wb.GetSheetAt(i))
            Next
        End Sub

        ''' <summary>One worksheet (by index) into one sheet.</summary>
        Friend Sub Open(sheet As SheetView, fileName As String, excelSheetIndex As Integer)
            Dim wb As IWorkbook = ReadWorkbook(fileName)
            Fill(sheet, wb.GetSheetAt(excelSheetIndex))
        End Sub

        ''' <summary>
        ''' Only values and hidden columns are brought in. A formula cell gives just its cached
        ''' result. Column widths, row heights, hidden rows and formatting are dropped, where the
        ''' library's import keeps the formulas and the sheet's look.
        ''' </summary>
        Private Sub Fill(sv As SheetView, ws As ISheet)
            sv.SheetName = ws.SheetName
            Dim lastRow As Integer = If(ws.PhysicalNumberOfRows = 0, -1, ws.LastRowNum)
            Dim lastCol As Integer = 0
            For r As Integer = 0 To lastRow
                Dim xr As IRow = ws.GetRow(r)
                If xr IsNot Nothing Then lastCol = Math.Max(lastCol, CInt(xr.LastCellNum))
            Next
            ' the worksheet replaces the sheet's contents and size
            sv.RowCount = 0
            sv.ColumnCount = 0
            sv.ColumnCount = lastCol
            sv.RowCount = lastRow + 1
            For r As Integer = 0 To lastRow
                Dim xr As IRow = ws.GetRow(r)
                If xr Is Nothing Then Continue For
                For Each xc As ICell In xr.Cells
                    Dim v As Object = CellValue(xc, xc.CellType)
                    If v IsNot Nothing Then sv.Cells(r, xc.ColumnIndex).Value = v
                Next
            Next
            For c As Integer = 0 To lastCol - 1
                If ws.IsColumnHidden(c) Then sv.Columns(c).Visible = False
            Next
        End Sub

        Private Function CellValue(xc As ICell, t As NPOI.SS.UserModel.CellType) As Object
            Select Case t
                Case NPOI.SS.UserModel.CellType.String
                    Return xc.StringCellValue
                Case NPOI.SS.UserModel.CellType.Numeric
                    If DateUtil.IsCellDateFormatted(xc) Then Return xc.DateCellValue
                    Return xc.NumericCellValue
                Case NPOI.SS.UserModel.CellType.Boolean
                    Return xc.BooleanCellValue
                Case NPOI.SS.UserModel.CellType.Formula
                    Return CellValue(xc, xc.CachedFormulaResultType)
                Case Else
                    Return Nothing
            End Select
        End Function
    End Module

    Partial Public Class SheetView
        ''' <summary>Reads one worksheet of an .xls/.xlsx file into this sheet.</summary>
        Public Function OpenExcel(fileName As String, excelSheetIndex As Integer) As Boolean
            ExcelIO.Open(Me, fileName, excelSheetIndex)
            Invalidate()
            Return True
        End Function
    End Class

End Namespace
