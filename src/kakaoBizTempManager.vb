' Edits message templates shown in the sprTemp sheet. On load, the form fills the type and
' button-type combos and a 1–5 button-number combo, asks the controller for a new code and loads
' the template list into the sheet. Double-clicking a row fetches that template by code and fills
' the fields; picking a button number fetches the template again by the code in txtCode and shows
' that button's slot. Save and the delete menu item each go through the controller, then reset the
' form and reload the list. Combo values are stored and compared only by their first two
' characters.
Imports FarPoint.Win.Spread
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModCommon.modCommon

Public Class kakaoBizTempManager
    ''' <summary>
    ''' One controller instance serves every handler for new codes, list loading, fetching, saving
    ''' and deleting.
    ''' </summary>
    Private WithEvents _KakaoBizController As New KakaoBizController
    ''' <summary>
    ''' This field is replaced on each double-click, button-number change and save, so it only ever
    ''' holds the last fetched or built template.
    ''' </summary>
    Private WithEvents _KakaoBizTempManagerModel As KakaoBizTempManagerModel
    Private ReadOnly Property SV As SheetView
        Get
            Return sprTemp.ActiveSheet
        End Get
    End Property
    ''' <summary>
    ''' SpreadSetCursor runs after InitializeComponent so the form's controls already exist when it
    ''' is called.
    ''' </summary>
    Public Sub New()

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        SpreadSetCursor(Me)


    End Sub

    Private Sub kakaoBizTempManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FirstSetting()
    End Sub

    ''' <summary>
    ''' Runs once, from Load; cmbBtnNum items are appended without clearing, so a second call would
    ''' list each number twice.
    ''' </summary>
    Private Sub FirstSetting()
        txtCode.Text = _KakaoBizController.NewTempCode

        ' Every item starts with the two-letter code that gets stored, e.g. "EX (부가정보형)" gives
        ' "EX" through Strings.Left(item, 2) in the handlers below.
        cmbYuhyung.Properties.Items.Clear()
        cmbYuhyung.Properties.Items.Add("BA (기본형)")
        cmbYuhyung.Properties.Items.Add("EX (부가정보형)")
        cmbYuhyung.Properties.Items.Add("AD (채널추가형)")
        cmbYuhyung.Properties.Items.Add("MI (복합형)")
        ' Selecting index 0 raises SelectedIndexChanged, which disables pnlAdd for the basic type.
        cmbYuhyung.SelectedIndex = 0

        cmbBtnType.Properties.Items.Clear()
        cmbBtnType.Properties.Items.Add("WL / 웹URL")
        cmbBtnType.Properties.Items.Add("AL / App링크")
        cmbBtnType.Properties.Items.Add("DS / 배송조회")
        cmbBtnType.Properties.Items.Add("BK / 봇키워드")
        cmbBtnType.Properties.Items.Add("MD / 메시지전달")
        cmbBtnType.SelectedIndex = 0

        ' The items are Integers 1 to 5 and no index is set, so the selection stays Nothing until
        ' the user picks one; btnSave_Click relies on that case.
        For i As Integer = 1 To 5
            cmbBtnNum.Properties.Items.Add(i)
        Next
        pnlAdd.Enabled = False

        ' The list loads last, after every combo has been filled.
        _KakaoBizController.TempListLoad(SV)

    End Sub
    ''' <summary>
    ''' Prepares the form for a new template with a fresh code. cmbBtnNum and chkStop are not
    ''' touched, so they keep their previous values.
    ''' </summary>
    Private Sub Init()
        txtCode.Text = _KakaoBizController.NewTempCode
        txtTitle.Text = ""
        cmbYuhyung.SelectedIndex = 0
        cmbBtnType.SelectedIndex = 0
        txtMessage.Text = ""
        txtBtnTitle.Text = ""
        txtBtnLink.Text = ""
        txtBuga.Text = ""
        txtAd.Text = ""
    End Sub
    ''' <summary>
    ''' Only index 0 (BA) disables the extra-content panel; EX, AD and MI all enable it.
    ''' </summary>
    Private Sub cmbYuhyung_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbYuhyung.SelectedIndexChanged

        Select Case cmbYuhyung.SelectedIndex
            Case 0
                pnlAdd.Enabled = False
            Case Else
                pnlAdd.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' A throwaway model carries the code read from the "코드" column of the clicked row; it is then
    ''' replaced by the controller's stored record.
    ''' </summary>
    Private Sub sprTemp_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprTemp.CellDoubleClick
        _KakaoBizTempManagerModel = New KakaoBizTempManagerModel
        _KakaoBizTempManagerModel.Code = CellX(sprTemp.Sheets(0), e.Row, "코드").Value
        _KakaoBizTempManagerModel = _KakaoBizController.TempData(_KakaoBizTempManagerModel.Code)
        With _KakaoBizTempManagerModel
            txtCode.Text = .Code
            txtTitle.Text = .Title
            ' If no item matches the stored two-letter type, the combo keeps its previous
            ' selection.
            For i As Integer = 0 To cmbYuhyung.Properties.Items.Count - 1
                If Strings.Left(cmbYuhyung.Properties.Items(i), 2) = .Yuhyung Then
                    cmbYuhyung.SelectedItem = cmbYuhyung.Properties.Items(i)
                    Exit For
                End If
            Next
            For i As Integer = 0 To cmbBtnType.Properties.Items.Count - 1
                If Strings.Left(cmbBtnType.Properties.Items(i), 2) = .Link1Type Then
                    cmbBtnType.SelectedItem = cmbBtnType.Properties.Items(i)
                    Exit For
                End If
            Next
            txtMessage.Text = .Content
            ' If this changes the selection, cmbBtnNum_SelectedValueChanged fires and re-fetches
            ' by the code already placed in txtCode. The slot 1 fields are still set explicitly
            ' below.
            cmbBtnNum.SelectedIndex = 0
            txtBtnTitle.Text = .Link1Title
            txtBtnLink.Text = .Link1Path

            txtBuga.Text = .AddContent
            txtAd.Text = .ADmsg

            If .UseStop Then
                chkStop.Checked = True
            Else
                chkStop.Checked = False
            End If

        End With
    End Sub

    ''' <summary>
    ''' Fetches again from the controller on every change, so unsaved edits in the button fields are
    ''' replaced by the stored values of the chosen slot. When the selection is Nothing, no case
    ''' matches and the fields are left as they are.
    ''' </summary>
    Private Sub cmbBtnNum_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbBtnNum.SelectedValueChanged
        _KakaoBizTempManagerModel = New KakaoBizTempManagerModel
        _KakaoBizTempManagerModel.Code = txtCode.Text
        _KakaoBizTempManagerModel = _KakaoBizController.TempData(_KakaoBizTempManagerModel.Code)
        With _KakaoBizTempManagerModel
            Select Case cmbBtnNum.SelectedItem
                Case "1"
                    txtBtnTitle.Text = .Link1Title
                    txtBtnLink.Text = .Link1Path
                    For i As Integer = 0 To cmbBtnType.Properties.Items.Count - 1
                        If Strings.Left(cmbBtnType.Properties.Items(i), 2) = .Link1Type Then
                            cmbBtnType.SelectedItem = cmbBtnType.Properties.Items(i)
                            Exit For
                        End If
                    Next
                Case "2"
                    txtBtnTitle.Text = .Link2Title
                    txtBtnLink.Text = .Link2Path
                    For i As Integer = 0 To cmbBtnType.Properties.Items.Count - 1
                        If Strings.Left(cmbBtnType.Properties.Items(i), 2) = .Link2Type Then
                            cmbBtnType.SelectedItem = cmbBtnType.Properties.Items(i)
                            Exit For
                        End If
                    Next
                Case "3"
                    txtBtnTitle.Text = .Link3Title
                    txtBtnLink.Text = .Link3Path
                    For i As Integer = 0 To cmbBtnType.Properties.Items.Count - 1
                        If Strings.Left(cmbBtnType.Properties.Items(i), 2) = .Link3Type Then
                            cmbBtnType.SelectedItem = cmbBtnType.Properties.Items(i)
                            Exit For
                        End If
                    Next
                Case "4"
                    txtBtnTitle.Text = .Link4Title
                    txtBtnLink.Text = .Link4Path
                    For i As Integer = 0 To cmbBtnType.Properties.Items.Count - 1
                        If Strings.Left(cmbBtnType.Properties.Items(i), 2) = .Link4Type Then
                            cmbBtnType.SelectedItem = cmbBtnType.Properties.Items(i)
                            Exit For
                        End If
                    Next
                Case "5"
                    txtBtnTitle.Text = .Link5Title
                    txtBtnLink.Text = .Link5Path
                    For i As Integer = 0 To cmbBtnType.Properties.Items.Count - 1
                        If Strings.Left(cmbBtnType.Properties.Items(i), 2) = .Link5Type Then
                            cmbBtnType.SelectedItem = cmbBtnType.Properties.Items(i)
                            Exit For
                        End If
                    Next
            End Select


        End With
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Init()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' Closing (not disposing) ends the modal dialog so that the windows it disabled come back.
        Close()
    End Sub

    ''' <summary>
    ''' Any answer other than No goes ahead. A new empty model is built each time, so only the one
    ''' chosen button slot is filled, and the other four keep the model's defaults.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        _KakaoBizTempManagerModel = New KakaoBizTempManagerModel
        If Msg("템플릿 저장 혹은 수정하시겠습니까?" & vbCrLf & vbCrLf & "수정시 카카오 템플릿 검수후에 사용 가능합니다!!", MessageBoxButtons.YesNo, 1, "") <> DialogResult.No Then
            Dim btnNum As String
            With _KakaoBizTempManagerModel
                .Code = txtCode.Text
                .Title = txtTitle.Text
                .Yuhyung = Strings.Left(cmbYuhyung.SelectedItem, 2)
                .Content = txtMessage.Text


                .AddContent = txtBuga.Text
                .ADmsg = txtAd.Text

                ' With no number chosen but a title or link typed, slot 1 is assumed. For example,
                ' title "조회" with no number gives btnNum "1". With no number and both boxes blank,
                ' btnNum stays Nothing and CInt gives 0 below.
                If cmbBtnNum.SelectedItem Is Nothing AndAlso (Trim(txtBtnTitle.Text) <> "" OrElse Trim(txtBtnLink.Text) <> "") Then btnNum = "1" Else btnNum = cmbBtnNum.SelectedItem
                Select Case btnNum
                    Case "1"
                        .Link1Title = txtBtnTitle.Text
                        ' The link is trimmed before it is stored, but the title is kept as typed.
                        .Link1Path = Trim(txtBtnLink.Text)
                        .Link1Type = Strings.Left(cmbBtnType.SelectedItem, 2)
                    Case "2"
                        .Link2Title = txtBtnTitle.Text
                        .Link2Path = Trim(txtBtnLink.Text)
                        .Link2Type = Strings.Left(cmbBtnType.SelectedItem, 2)
                    Case "3"
                        .Link3Title = txtBtnTitle.Text
                        .Link3Path = Trim(txtBtnLink.Text)
                        .Link3Type = Strings.Left(cmbBtnType.SelectedItem, 2)
                    Case "4"
                        .Link4Title = txtBtnTitle.Text
                        .Link4Path = Trim(txtBtnLink.Text)
                        .Link4Type = Strings.Left(cmbBtnType.SelectedItem, 2)
                    Case "5"
                        .Link5Title = txtBtnTitle.Text
                        .Link5Path = Trim(txtBtnLink.Text)
                        .Link5Type = Strings.Left(cmbBtnType.SelectedItem, 2)
                End Select

                If chkStop.Checked = False Then .UseStop = False Else .UseStop = True
            End With
            ' The slot number is passed with the model so the save can tell which button's fields
            ' were filled.
            _KakaoBizController.TempSave(_KakaoBizTempManagerModel, CInt(btnNum))
            Msg("저장되었습니다.", MessageBoxButtons.OK, 1, "")
            ' The form is reset before the list reloads, so the next entry starts with a new code.
            Init()
            _KakaoBizController.TempListLoad(SV)
        End If
    End Sub

    ''' <summary>
    ''' The code and the name are read from the sheet's active row before the prompt, and only Yes
    ''' deletes. Afterwards the form is reset and the list reloaded, as after a save.
    ''' </summary>
    Private Sub 삭제ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 삭제ToolStripMenuItem.Click
        With SV
            Dim _code As String = CellX(SV, .ActiveRowIndex, "코드").Value
            If Msg(CellX(SV, .ActiveRowIndex, "템플릿명").Value & " 템플릿을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then

                _KakaoBizController.TempDelete(_code)
                Msg("삭제되었습니다.", MessageBoxButtons.OK, 1, "")
                Init()
                _KakaoBizController.TempListLoad(SV)
            End If
        End With
    End Sub

End Class
