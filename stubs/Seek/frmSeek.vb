' Stand-in for the maker's search dialogs pelnodexSeek.dll / cspSeek.dll (not available here): the plain
' search dialog every clsSeek method shows (search box, list of matching rows, OK / cancel).
Namespace pelnodexSeek

    Friend Class frmSeek
        Inherits Form

        Private ReadOnly txtSeek As New TextBox()
        Private ReadOnly btnSeek As New Button()
        Private ReadOnly lstRows As New ListView()
        Private ReadOnly btnOK As New Button()
        Private ReadOnly btnCancel As New Button()
        Private ReadOnly _search As Func(Of String, DataTable)

        ''' <summary>The row picked with OK or a double click; Nothing when cancelled.</summary>
        Public SelectedRow As DataRow

        ''' <summary>search gets the box's text and returns the rows to list; its column names are the headers.</summary>
        Public Sub New(title As String, seekText As String, search As Func(Of String, DataTable))
            _search = search
            Text = title
            Font = New Font("NanumGothic", 9)
            ClientSize = New Size(560, 400)
            StartPosition = FormStartPosition.CenterScreen
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False : MinimizeBox = False : ShowInTaskbar = False

            txtSeek.SetBounds(10, 10, 440, 24)
            txtSeek.Text = seekText
            btnSeek.SetBounds(460, 9, 90, 26) : btnSeek.Text = "조회"
            lstRows.SetBounds(10, 44, 540, 306)
            lstRows.View = View.Details
            lstRows.FullRowSelect = True
            lstRows.MultiSelect = False
            lstRows.HideSelection = False
            btnOK.SetBounds(360, 360, 90, 30) : btnOK.Text = "확인"
            btnCancel.SetBounds(460, 360, 90, 30) : btnCancel.Text = "취소"
            btnCancel.DialogResult = DialogResult.Cancel
            CancelButton = btnCancel
            Controls.AddRange(New Control() {txtSeek, btnSeek, lstRows, btnOK, btnCancel})

            AddHandler btnSeek.Click, Sub() RunSearch()
            AddHandler btnOK.Click, Sub() Pick()
            AddHandler lstRows.DoubleClick, Sub() Pick()
            AddHandler txtSeek.KeyDown, AddressOf txtSeek_KeyDown
            AddHandler lstRows.KeyDown, AddressOf lstRows_KeyDown
            AddHandler Shown, Sub() RunSearch()
        End Sub

        Private Sub txtSeek_KeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : RunSearch()
        End Sub

        Private Sub lstRows_KeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : Pick()
        End Sub

        Private Sub RunSearch()
            Dim table As DataTable = _search(Trim(txtSeek.Text))
            lstRows.BeginUpdate()
            lstRows.Items.Clear()
            lstRows.Columns.Clear()
            Dim width As Integer = (lstRows.ClientSize.Width - 4) \ Math.Max(1, table.Columns.Count)
            For Each col As DataColumn In table.Columns
                lstRows.Columns.Add(col.ColumnName, width)
            Next
            For Each row As DataRow In table.Rows
                Dim item As New ListViewItem(CStr(row(0) & ""))
                For c As Integer = 1 To table.Columns.Count - 1
                    item.SubItems.Add(CStr(row(c) & ""))
                Next
                item.Tag = row
                lstRows.Items.Add(item)
            Next
            lstRows.EndUpdate()
            If lstRows.Items.Count > 0 Then
                lstRows.Items(0).Selected = True
                lstRows.Focus()
            Else
                txtSeek.Focus()
            End If
        End Sub

        Private Sub Pick()
            If lstRows.SelectedItems.Count = 0 Then Exit Sub
            SelectedRow = CType(lstRows.SelectedItems(0).Tag, DataRow)
            DialogResult = DialogResult.OK
        End Sub
    End Class

End Namespace
