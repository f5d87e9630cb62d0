' Stand-in for the maker's spread helpers, module modComSpread of pelnodexModCommon.dll / cspModCommon.dll
' (not available here). One source compiled twice: namespace pelnodexModComSpread, and with CSP=True
' namespace cspModComSpread. Members the module's files call:
'   CellX(sheet, row, tag or label / index)   the Cell of a row in the column found by Tag, then Label (or index)
'   SpreadSetCursor(form)                     plain arrow cursor on every FpSpread of the form
'   SpreadSort / SprSort(spread, e)           a left click on a column header sorts by that column
'                                             (ascending first, then alternating per column)
'   SprSearchShow(spread, sheet, col, caption) asks for a value and selects the first row whose cell in
'                                             that column contains it
' (SafePrint is FpSpread's own method in the Spread stand-in.)
Imports System.Runtime.CompilerServices
Imports FarPoint.Win.Spread

#If CSP Then
Namespace cspModComSpread
#Else
Namespace pelnodexModComSpread
#End If

    Public Module modComSpread

        ''' <summary>The cell of a row in the column whose Tag (or else Label) is the given name.</summary>
        Public Function CellX(sheet As SheetView, row As Integer, column As String) As Cell
            Dim col As Column = sheet.Columns(column)
            Return sheet.Cells(row, col.Index)
        End Function

        ''' <summary>The cell of a row in the column of the given index.</summary>
        Public Function CellX(sheet As SheetView, row As Integer, column As Integer) As Cell
            Return sheet.Cells(row, column)
        End Function

        ''' <summary>Gives every FpSpread on the form (at any depth) the ordinary arrow cursor.</summary>
        Public Sub SpreadSetCursor(form As Control)
            For Each c As Control In form.Controls
                If TypeOf c Is FpSpread Then c.Cursor = Cursors.Default
                If c.HasChildren Then SpreadSetCursor(c)
            Next
        End Sub

        ' last sort per sheet: column and direction
        Private ReadOnly SortState As New ConditionalWeakTable(Of SheetView, Tuple(Of Integer, Boolean))

        ''' <summary>A left click on a column header sorts the active sheet by that column, reversing on the next click.</summary>
        Public Sub SpreadSort(spread As FpSpread, e As CellClickEventArgs)
            If spread Is Nothing OrElse e Is Nothing OrElse Not e.ColumnHeader OrElse e.Button <> MouseButtons.Left Then Return
            Dim sv As SheetView = spread.ActiveSheet
            If sv Is Nothing OrElse e.Column < 0 OrElse e.Column >= sv.ColumnCount Then Return
            Dim last As Tuple(Of Integer, Boolean) = Nothing
            Dim ascending As Boolean = True
            If SortState.TryGetValue(sv, last) Then
                If last.Item1 = e.Column Then ascending = Not last.Item2
                SortState.Remove(sv)
            End If
            SortState.Add(sv, Tuple.Create(e.Column, ascending))
            sv.SortRows(e.Column, ascending, True)
        End Sub

        Public Sub SprSort(spread As FpSpread, e As CellClickEventArgs)
            SpreadSort(spread, e)
        End Sub

        ''' <summary>Asks for a value and selects the first row whose cell in the column contains it.</summary>
        Public Sub SprSearchShow(spread As FpSpread, sheetIndex As Integer, column As Integer, caption As String)
            If spread Is Nothing OrElse sheetIndex < 0 OrElse sheetIndex >= spread.Sheets.Count Then Return
            Dim sv As SheetView = spread.Sheets(sheetIndex)
            If column < 0 OrElse column >= sv.ColumnCount Then Return
            Dim wanted As String = AskValue(If(caption, "").Trim(), spread.FindForm())
            If wanted Is Nothing OrElse wanted.Trim() = "" Then Return
            wanted = wanted.Trim()
            For r As Integer = 0 To sv.RowCount - 1
                If Not sv.Rows(r).Visible Then Continue For
                If sv.Cells(r, column).Text.IndexOf(wanted, StringComparison.CurrentCultureIgnoreCase) >= 0 Then
                    If spread.ActiveSheetIndex <> sheetIndex Then spread.ActiveSheetIndex = sheetIndex
                    sv.SetActiveCell(r, column)
                    spread.ShowRow(sheetIndex, r, VerticalPosition.Center)
                    spread.Focus()
                    Return
                End If
            Next
            MessageBox.Show("'" & wanted & "' 을(를) 찾을 수 없습니다.", "찾기", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        ''' <summary>A small prompt: the column name, a text box, 찾기/취소. Nothing when cancelled.</summary>
        Private Function AskValue(caption As String, owner As Form) As String
            Using f As New Form(), lbl As New Label(), txt As New TextBox(), ok As New Button(), cancel As New Button()
                f.Text = "찾기"
                f.FormBorderStyle = FormBorderStyle.FixedDialog
                f.StartPosition = If(owner Is Nothing, FormStartPosition.CenterScreen, FormStartPosition.CenterParent)
                f.MinimizeBox = False
                f.MaximizeBox = False
                f.ShowInTaskbar = False
                f.ClientSize = New Size(300, 92)
                lbl.Text = If(caption = "", "찾을 내용", caption & " 에서 찾을 내용")
                lbl.SetBounds(10, 10, 280, 18)
                txt.SetBounds(10, 30, 280, 22)
                ok.Text = "찾기"
                ok.DialogResult = DialogResult.OK
                ok.SetBounds(130, 60, 75, 25)
                cancel.Text = "취소"
                cancel.DialogResult = DialogResult.Cancel
                cancel.SetBounds(215, 60, 75, 25)
                f.Controls.AddRange(New Control() {lbl, txt, ok, cancel})
                f.AcceptButton = ok
                f.CancelButton = cancel
                Dim result As DialogResult = If(owner Is Nothing, f.ShowDialog(), f.ShowDialog(owner))
                Return If(result = DialogResult.OK, txt.Text, Nothing)
            End Using
        End Function
    End Module

End Namespace
