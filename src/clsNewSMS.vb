' Entry points that open the SMS send form and the CRM main form, fill a doctor combo box, and
' register two extra button colour tables with the DotNetBar renderer. Both form-opening methods
' run KichoTableCreate before creating their form. JinchalLoad reads the doctor table on each call
' and leaves the first entry, the one for all doctors, selected.
Imports DevComponents.DotNetBar.Rendering
Imports pelnodexVarSetup
Imports pelnodexModCommon

Public Class clsNewSMS

    ''' <summary>
    ''' HP is ByVal, and the optional values default to empty strings and False; all of them are
    ''' passed unchanged to the presenter.
    ''' </summary>
    Public Sub SMSSendShow(Saup As String, suName As String, Chart As String, Ykymd As String, ByVal HP As String, Optional Yktime As String = "", Optional temp As String = "", Optional JupsuSend As Boolean = False)
        Dim view As frmNewSendSMS
        Dim presenter As NewSendSmsPresenter
        KichoTableCreate()
        view = New frmNewSendSMS
        presenter = New NewSendSmsPresenter(view, HP, Saup, Chart, suName, Ykymd, Yktime, temp, JupsuSend)
        ' Show is modeless, so the method returns while the form stays open.
        view.Show()
    End Sub
    Public Sub SMSMainShow()
        KichoTableCreate()
        Dim frm As frmCrmMain
        frm = New frmCrmMain
        frm.Show()

    End Sub
    Public Sub JinchalLoad(Saup As String, cmbJinchal As ComboBox)
        Dim OldJinchalCode As String = ""
        Dim JinChalCode As String
        Dim JinChalName As String
        cmbJinchal.Items.Clear()
        ' The 00 entry matches the code that the repository queries treat as no jinchal filter.
        cmbJinchal.Items.Add("00 전  체")
        Dim SQL = " SELECT doctor_code, doctor_myung FROM doctor "
        ' Only doctor rows whose doctor_ymd is on or before today, formatted as yyyyMMdd, are
        ' read.
        SQL = SQL & " WHERE doctor_ymd <= '" & Format(Now, "yyyyMMdd") & "' "
        ' Sorting by code, then by newest date first, puts each code's latest name first.
        SQL = SQL & " ORDER BY doctor_code ASC, doctor_ymd DESC "
        Dim dt As DataTable = modCommon.My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count <> 0 Then
            For Each row As DataRow In dt.Rows
                JinChalCode = Trim(row("doctor_code") & "")
                JinChalName = Trim(row("doctor_myung") & "")
                ' An item is added only when the code changes, so rows 01/20200101/A then
                ' 01/20150101/B give the single item 01 A.
                If Trim(OldJinchalCode) <> Trim(JinChalCode) Then
                    cmbJinchal.Items.Add(JinChalCode & " " & JinChalName)
                    OldJinchalCode = Trim(JinChalCode)
                End If
            Next
        End If
        dt = Nothing
        ' Index 0 always exists because the 00 entry is added before the query.
        cmbJinchal.SelectedIndex = 0
    End Sub
    Public Sub mycolorbtn()
        ' 사용자 테마 설정
        ' 첫번째 테마
        Dim c1 As New Office2007ButtonItemColorTable()
        c1.Name = "MyColors01"
        ' Define colors for normal buttons
        c1.Default = New Office2007ButtonItemStateColorTable()
        ' Start and End are equal in each pair, so every state paints one flat colour.
        c1.Default.TopBackground.Start = Color.FromArgb(0, 191, 255)
        c1.Default.TopBackground.End = Color.FromArgb(0, 191, 255)
        c1.Default.BottomBackground.Start = Color.FromArgb(0, 191, 255)
        c1.Default.BottomBackground.End = Color.FromArgb(0, 191, 255)
        c1.Default.Text = Color.FromArgb(23, 61, 88)
        c1.MouseOver = New Office2007ButtonItemStateColorTable()
        c1.MouseOver.TopBackground.Start = Color.FromArgb(0, 103, 138)
        c1.MouseOver.TopBackground.End = Color.FromArgb(0, 103, 138)
        c1.MouseOver.BottomBackground.Start = Color.FromArgb(0, 103, 138)
        c1.MouseOver.BottomBackground.End = Color.FromArgb(0, 103, 138)
        c1.MouseOver.Text = Color.White
        c1.Pressed = New Office2007ButtonItemStateColorTable()
        c1.Pressed.TopBackground.Start = Color.FromArgb(0, 163, 217)
        c1.Pressed.TopBackground.End = Color.FromArgb(0, 163, 217)
        c1.Pressed.BottomBackground.Start = Color.FromArgb(0, 163, 217)
        c1.Pressed.BottomBackground.End = Color.FromArgb(0, 163, 217)
        c1.Pressed.Text = Color.White
        '====================================================================================
        ' 두번째 테마
        Dim c2 As New Office2007ButtonItemColorTable()
        ' Name identifies each table once it is in the renderer's ButtonItemColors list.
        c2.Name = "MyColors02"
        ' Define colors for normal buttons
        c2.Default = New Office2007ButtonItemStateColorTable()
        c2.Default.TopBackground.Start = Color.FromArgb(255, 69, 0)
        c2.Default.TopBackground.End = Color.FromArgb(255, 69, 0)
        c2.Default.BottomBackground.Start = Color.FromArgb(255, 69, 0)
        c2.Default.BottomBackground.End = Color.FromArgb(255, 69, 0)
        c2.Default.Text = Color.DarkBlue
        c2.MouseOver = New Office2007ButtonItemStateColorTable()
        c2.MouseOver.TopBackground.Start = Color.FromArgb(255, 144, 0)
        c2.MouseOver.TopBackground.End = Color.FromArgb(255, 144, 0)
        c2.MouseOver.BottomBackground.Start = Color.FromArgb(255, 144, 0)
        c2.MouseOver.BottomBackground.End = Color.FromArgb(255, 144, 0)
        c2.MouseOver.Text = Color.White
        c2.Pressed = New Office2007ButtonItemStateColorTable()
        c2.Pressed.TopBackground.Start = Color.FromArgb(255, 215, 53)
        c2.Pressed.TopBackground.End = Color.FromArgb(255, 215, 53)
        c2.Pressed.BottomBackground.Start = Color.FromArgb(255, 215, 53)
        c2.Pressed.BottomBackground.End = Color.FromArgb(255, 215, 53)
        c2.Pressed.Text = Color.Black
        '======================================================================================

        '컬러 추가
        If (TypeOf GlobalManager.Renderer Is Office2007Renderer) Then
            Dim renderer As Office2007Renderer = GlobalManager.Renderer
            ' The tables are added only when the list holds exactly 9 entries. After adding, it
            ' holds 11, so a repeat call adds nothing, and other renderers are left unchanged.
            If renderer.ColorTable.ButtonItemColors.Count = 9 Then
                renderer.ColorTable.ButtonItemColors.Add(c1)
                renderer.ColorTable.ButtonItemColors.Add(c2)
            End If
        End If

    End Sub
End Class
