' Shows send results for a chosen date and sequence number: the controller refills the number
' combo for each date and, on search, loads rows into the spreadsheet's active sheet.
Option Explicit On

Imports pelnodexModComSpread.modComSpread
Imports FarPoint.Win.Spread

Public Class FrmSendResultList

    Private Property _SendResultController As SendResultController = New SendResultController()

    '=========================================================================
    Private ReadOnly Property SV As SheetView
        Get
            ' Whichever sheet is active receives the search results.
            Return sprList.ActiveSheet
        End Get
    End Property

    Private Sub FrmSendResultList_Load(sender As Object, e As EventArgs) Handles Me.Load

        SpreadSetCursor(Me)

        ' Dates are passed to the controller as eight-digit year-month-day strings.
        Dim YMD As String = Date.Now.ToString("yyyyMMdd")


        dtpYmd.Value = Date.Now
        cmbNum.Properties.Items.Clear()
        ' Sequence numbers are loaded for today's date here; changing the date reloads
        ' them.
        _SendResultController.ComboSetting(YMD, cmbNum)

    End Sub

    Private Sub dtpYmd_ValueChanged(sender As Object, e As EventArgs) Handles dtpYmd.ValueChanged
        cmbNum.Properties.Items.Clear()
        ' Clearing the selection keeps a number from the previous date from being searched.
        cmbNum.SelectedIndex = -1
        _SendResultController.ComboSetting(dtpYmd.Value.ToString("yyyyMMdd"), cmbNum)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' Disposing closes the form and releases its controls.
        Me.Dispose()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Dim YMD As String = dtpYmd.Value.ToString("yyyyMMdd")
        Dim Num As String = CStr(cmbNum.SelectedItem)

        _SendResultController.ListLoad(YMD, Num, SV)
    End Sub

    '=========================================================================

End Class
