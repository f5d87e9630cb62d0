' Event handlers for the FrmKakaoBiz form that keep its condition controls consistent. The
' template list is held to a single checked item, and that item's Tag fetches the text shown in
' txtMessage through _KakaoBizController. The region list is kept as a run of checked items
' beginning at the first checked one. Date, tab and panel controls are enabled according to the
' two-character code that starts the cmbJogun selection. The two ItemChecking handlers share the
' isHandlingCheckEvent flag, so check changes made inside one handler are ignored by both while it
' runs.
Imports pelnodexModCommon
Imports DevExpress.XtraEditors.Controls

Partial Public Class FrmKakaoBiz
    Inherits System.Windows.Forms.Form


    Private Sub chkTempList_ItemChecking(sender As Object, e As ItemCheckingEventArgs) Handles chkTempList.ItemChecking
        Dim currentIndex = e.Index
        ' The flag stops the SetItemCheckState calls below from running this logic again for the
        ' items they change.
        If Not isHandlingCheckEvent Then
            isHandlingCheckEvent = True
            If currentIndex >= 0 AndAlso currentIndex < chkTempList.Items.Count Then
                ' A click that would make the item indeterminate is turned into a plain check, so
                ' the list only holds checked and unchecked items.
                If e.NewValue = CheckState.Indeterminate Then
                    e.NewValue = CheckState.Checked
                End If

                ' 다른 항목들을 언체크하여 단일 선택을 보장
                For i As Integer = 0 To chkTempList.Items.Count - 1
                    ' The clicked item is skipped here because its own state comes from e.NewValue
                    ' once the handler returns.
                    If i <> e.Index Then
                        chkTempList.SetItemCheckState(i, CheckState.Unchecked)
                    End If
                Next
            End If

            ' The clicked item's Tag is the key passed to TemplateTxt, so checking or unchecking
            ' an item both reload txtMessage with that item's template text.
            txtMessage.Text = _KakaoBizController.TemplateTxt(CStr(chkTempList.Items(currentIndex).Tag))
            isHandlingCheckEvent = False
        End If
    End Sub

    Private Sub chkListBoxRegion_ItemChecking(sender As Object, e As ItemCheckingEventArgs) Handles chkListBoxRegion.ItemChecking
        Dim currentIndex = e.Index
        Dim SpaceRow As Integer = -1
        ' While chkRegionAll is checked, individual region clicks are left exactly as the control
        ' applies them.
        If chkRegionAll.Checked = True Then Exit Sub
        If isHandlingCheckEvent Then Exit Sub

        isHandlingCheckEvent = True
        If currentIndex >= 0 AndAlso currentIndex < chkListBoxRegion.Items.Count Then
            If e.NewValue = CheckState.Indeterminate Then
                e.NewValue = CheckState.Checked
            End If
        End If

        ' SpaceRow becomes the index of the first checked item, or stays -1 when none is checked.
        For i As Integer = 0 To chkListBoxRegion.ItemCount - 1
            If chkListBoxRegion.Items.Item(i).CheckState = CheckState.Checked Then
                SpaceRow = i
                Exit For
            End If
        Next

        ' Example: item 1 is checked and item 4 is clicked. Items 1 to 4 are checked, and then
        ' items 4 onward are cleared, leaving 1 to 3 checked with item 4 set by e.NewValue. With
        ' no checked item, only the clearing loop runs.
        If SpaceRow > -1 Then
            For i As Integer = SpaceRow To currentIndex
                chkListBoxRegion.Items.Item(i).CheckState = CheckState.Checked
            Next
        End If
        ' Every checked item from the clicked one to the end is cleared, so the run never extends
        ' past the clicked item.
        For i As Integer = currentIndex To chkListBoxRegion.ItemCount - 1
            If chkListBoxRegion.Items.Item(i).CheckState = CheckState.Checked Then chkListBoxRegion.Items.Item(i).CheckState = CheckState.Unchecked
        Next

        isHandlingCheckEvent = False
    End Sub


    Private Sub cmbJogun_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbJogun.SelectedValueChanged
        ' The detail combo, chart selection and pnlYY are reset on every change before the
        ' code-specific setup below.
        cmbDetail.Properties.Items.Clear()
        cmbDetail.Text = ""
        chkChartAll.Checked = True
        pnlYY.Visible = False
        ' The code is the first two characters of the selected text. Codes other than 01 and 03
        ' show a message and stop after the reset above.
        If Strings.Left(CStr(cmbJogun.SelectedItem), 2) <> "01" And Strings.Left(CStr(cmbJogun.SelectedItem), 2) <> "03" Then
            modCommon.Msg("카카오비즈 메시지는 해당 템플릿이 있어야 전송이 가능합니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Select Case Strings.Left(CStr(cmbJogun.SelectedItem), 2)
            Case "01"
                dtpYmd.Enabled = True
                XtraTab.Enabled = True
                XtraTab.SelectedTabPageIndex = 0
                cmbDetail.Enabled = True
                ' YeyakComboSet fills cmbDetail for this code, and checking chkYY01 raises the
                ' shared chkYY handler when its state changes.
                _KakaoBizController.YeyakComboSet(cmbDetail)
                pnlYY.Visible = True
                chkYY01.Checked = True
                ' These lines disable the range pickers directly, which also covers the case where
                ' chkYY01 was already checked and raised no event.
                dtpSymd.Enabled = False
                dtpEymd.Enabled = False
                pnlChart.Enabled = False
                btnSendMsg.Enabled = True

            Case "02"
                XtraTab.Enabled = True
                XtraTab.SelectedTabPageIndex = 0
                cmbDetail.Enabled = False
                chkAll.Enabled = False
                chkIb.Enabled = False
                chkWe.Enabled = False
                dtpYmd.Enabled = False
                dtpSymd.Enabled = True
                dtpEymd.Enabled = True
                pnlChart.Enabled = False
            ' Only this code enables chkAll, chkIb and chkWe. It disables the tab control and uses
            ' the single date picker.
            Case "03"
                dtpYmd.Enabled = True
                XtraTab.Enabled = False
                chkAll.Enabled = True
                chkIb.Enabled = True
                chkWe.Enabled = True
                cmbDetail.Enabled = False
                pnlChart.Enabled = False

            Case "04"
                XtraTab.Enabled = True
                dtpYmd.Enabled = False
                cmbDetail.Enabled = True
                XtraTab.SelectedTabPageIndex = 0
                dtpSymd.Enabled = True
                dtpEymd.Enabled = True
                ' Codes 04 and 05 both fill cmbDetail through SusulComboSet and differ only in the
                ' code they pass, 08 or 09.
                _KakaoBizController.SusulComboSet(cmbDetail, "08")
                pnlChart.Enabled = True

            Case "05"
                XtraTab.Enabled = True
                dtpYmd.Enabled = False
                cmbDetail.Enabled = True
                XtraTab.SelectedTabPageIndex = 0
                dtpSymd.Enabled = True
                dtpEymd.Enabled = True
                _KakaoBizController.SusulComboSet(cmbDetail, "09")
                pnlChart.Enabled = True
            Case "06"
                XtraTab.Enabled = True
                XtraTab.SelectedTabPageIndex = 1
                cmbDetail.Enabled = False
                dtpYmd.Enabled = True
                pnlChart.Enabled = False
            Case "07"
                XtraTab.Enabled = True
                XtraTab.SelectedTabPageIndex = 0
                cmbDetail.Enabled = False
                dtpYmd.Enabled = False
                dtpSymd.Enabled = True
                dtpEymd.Enabled = True
                pnlChart.Enabled = False
            Case "08"
                XtraTab.Enabled = True
                XtraTab.SelectedTabPageIndex = 0
                cmbDetail.Enabled = False
                dtpYmd.Enabled = False
                dtpSymd.Enabled = True
                dtpEymd.Enabled = True
                pnlChart.Enabled = False
            Case "09"
                XtraTab.Enabled = False
                dtpYmd.Enabled = False
                pnlChart.Enabled = True
            Case "10"
                XtraTab.Enabled = True
                XtraTab.SelectedTabPageIndex = 2
                cmbDetail.Enabled = False
                dtpYmd.Enabled = False
                pnlChart.Enabled = False
            Case "11"
                XtraTab.Enabled = True
                XtraTab.SelectedTabPageIndex = 3
                cmbDetail.Enabled = False
                dtpYmd.Enabled = False
                pnlChart.Enabled = False
            Case "12"
                XtraTab.Enabled = True
                XtraTab.SelectedTabPageIndex = 0
                cmbDetail.Enabled = False
                dtpYmd.Enabled = False
                dtpSymd.Enabled = True
                dtpEymd.Enabled = True
                pnlChart.Enabled = False

        End Select

    End Sub

    Private Sub chkYY01_CheckedChanged(sender As Object, e As EventArgs) Handles chkYY01.CheckedChanged, chkYY02.CheckedChanged, chkYY03.CheckedChanged
        ' Either chkYY01 or chkYY02 selects the single-date picker, and chkYY03 selects the start
        ' and end range. With none checked, the pickers keep their current state.
        If chkYY01.Checked = True Or chkYY02.Checked = True Then
            dtpSymd.Enabled = False
            dtpEymd.Enabled = False
            dtpYmd.Enabled = True
        ElseIf chkYY03.Checked = True Then
            dtpSymd.Enabled = True
            dtpEymd.Enabled = True
            dtpYmd.Enabled = False
        End If
    End Sub

End Class
