' Looks up a code's Korean name in the database and appends the code and name as a new row of a
' spread grid, refusing codes the grid already holds. YsSeek and SkSeek both build the query, add
' an empty row, then call Dupchk, which takes that row back off when the code is already listed. A
' Delete key press on SprCode removes the grid's last row. PtSeek loads a postal-code search
' object at run time and splits the code it returns across the start or end text boxes. SiDoAdd
' fills the start and end province combo boxes.
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports pelnodexVarSetup.clsVarSetup
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports System.Windows.Forms
Imports FarPoint.Excel
Imports Newtonsoft.Json
Imports MySql.Data.MySqlClient

Partial Public Class frmSMSSend
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Hanbang picks the hjk table instead of jk. Both tables are read through the same jk_ column
    ''' names.
    ''' </summary>
    Public Sub YsSeek(ByVal Code As String, ByVal Ymd As String, ByVal SprCode As Object, ByVal Hanbang As Boolean)

        Dim Tmp_Rec As DataTable
        Dim SqlQry, tableName As String

        Dim Rowcnt As Long
        Dim tmpSheet As Object
        Dim I As Object

        If Hanbang = True Then
            tableName = "hjk"
        Else
            tableName = "jk"
        End If

        ' Keeps rows for this code dated on or before Ymd, newest first, so the first row is the
        ' name in force at that date. Appending "" turns a Nothing argument into an empty string
        ' before escaping.
        SqlQry = $" SELECT jk_kormyung FROM {tableName} "
        SqlQry += " WHERE  jk_code = '" & MySqlHelper.EscapeString(Code & "") & "'  "
        SqlQry += " AND jk_ymd  <= '" & MySqlHelper.EscapeString(Ymd & "") & "'   "
        SqlQry += " ORDER BY jk_ymd DESC "

        Tmp_Rec = modCommon.My_SELECT(modCommon.myCon, SqlQry, modCommon.WSREC.DBDir)

        ' With no match the grid is left untouched and no duplicate message appears.
        If Tmp_Rec.Rows.Count = 0 Then
            Exit Sub
        Else
            tmpSheet = SprCode.Sheets(0)
            With tmpSheet
                ' The row must be added before Dupchk runs. On a duplicate, Dupchk deletes the
                ' last row, so only this new row goes and earlier rows stay.
                .RowCount += 1
            End With
            If Dupchk(SprCode, Code) = True Then

                Rowcnt = tmpSheet.RowCount

                For I = 0 To tmpSheet.Rowcount - 1
                    ' Exit For keeps only the first result row, which is the latest date because
                    ' of the DESC order. Code and name go into columns 0 and 1 of the row just
                    ' added.
                    For Each Rw_Rec As DataRow In Tmp_Rec.Rows
                        tmpSheet.cells(Rowcnt - 1, 0).value = Code
                        tmpSheet.cells(Rowcnt - 1, 1).value = Trim(Rw_Rec("jk_kormyung") & "")
                        Exit For
                    Next
                Next
            End If
            tmpSheet = Nothing
        End If
        Tmp_Rec = Nothing

    End Sub
    Public Sub SkSeek(ByVal Code As String, ByVal Ymd As String, ByVal SprCode As Object)
        Dim Tmp_Rec As DataTable
        Dim SqlQry As String

        Dim Rowcnt As Integer
        Dim tmpSheet As Object
        Dim I As Object

        ' A dot in the fourth position is dropped, so "ABC.DE" becomes "ABCDE". The stripped form
        ' is the one queried, duplicate-checked and shown in the grid. Codes shorter than four
        ' characters pass through unchanged, because Mid returns "".
        If Mid(Code, 4, 1) = "." Then
            Code = Strings.Left(Code, 3) & Mid(Code, 5)
        Else
            Code = Code
        End If


        SqlQry = " SELECT sk_kormyung FROM sk "
        SqlQry += " WHERE sk_code = '" & MySqlHelper.EscapeString(Code & "") & "'  "
        SqlQry += " AND sk_ymd <= '" & MySqlHelper.EscapeString(Ymd & "") & "' "
        SqlQry += " ORDER BY sk_ymd DESC "
        Tmp_Rec = modCommon.My_SELECT(modCommon.myCon, SqlQry, modCommon.WSREC.DBDir)

        If Tmp_Rec.Rows.Count = 0 Then
            Exit Sub
        Else
            tmpSheet = SprCode.sheets(0)
            With tmpSheet
                .RowCount += 1
            End With
            ' As in YsSeek, the empty row was added first so that Dupchk can remove it when the
            ' code is already listed.
            If Dupchk(SprCode, Code) = True Then

                Rowcnt = tmpSheet.RowCount

                For I = 0 To tmpSheet.Rowcount - 1
                    For Each Rw_Rec As DataRow In Tmp_Rec.Rows
                        tmpSheet.cells(Rowcnt - 1, 0).value = Code
                        tmpSheet.cells(Rowcnt - 1, 1).value = Trim(Rw_Rec("sk_kormyung") & "")
                        Exit For
                    Next
                Next
            End If
            tmpSheet = Nothing
        End If
        Tmp_Rec = Nothing

    End Sub
    ''' <summary>
    ''' Returns True when column 0 of no row in the first sheet equals Code, including when the
    ''' sheet is empty. On the first match it shows a warning, drops the sheet's last row and
    ''' returns False, so callers must have appended their new row beforehand.
    ''' </summary>
    Public Function Dupchk(ByVal SprCode As Object, ByVal Code As String) As Boolean
        Dim I As Integer
        Dim Tmp_Sheet As Object

        Tmp_Sheet = SprCode.sheets(0)
        With Tmp_Sheet
            If .RowCount = 0 Then
                Return True
            Else
                For I = 0 To .RowCount - 1
                    If .cells(I, 0).value = Code Then
                        Msg("이미 선택한 코드가 존재합니다. 확인하세요.!!!", System.Windows.Forms.MessageBoxButtons.OK, 1, "")
                        ' Removes the last row, not row I. With the callers' order this is the
                        ' empty row they just added.
                        .rowCount = .rowCount - 1
                        Return False
                    End If
                Next
            End If
            Tmp_Sheet = Nothing
            Return True
        End With
    End Function

    Private Sub SprCode_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SprCode.KeyDown

        Dim tmpRowCount As FarPoint.Win.Spread.SheetView
        Select Case e.KeyCode

            ' Delete always removes the last row, whichever cell is selected. The RowCount check
            ' keeps an empty grid from going below zero rows.
            Case Keys.Delete
                tmpRowCount = SprCode.Sheets(0)
                If tmpRowCount.RowCount > 0 Then
                    tmpRowCount.RowCount = tmpRowCount.RowCount - 1
                End If

        End Select

    End Sub

    Private Sub cmdSPtSeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSPtSeek.Click
        PtSeek("1", txtSPost1, txtSPost2, txtEPost1, txtEPost2)
    End Sub
    Private Sub cmdEPtSeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEPtSeek.Click
        PtSeek("2", txtSPost1, txtSPost2, txtEPost1, txtEPost2)
    End Sub
    ''' <summary>
    ''' Gubun "1" fills the start boxes and any other value fills the end boxes. A False result from
    ''' PTSearch shows a no-data message and leaves all four boxes as they were.
    ''' </summary>
    Public Sub PtSeek(ByVal Gubun As String, ByVal txtSPost1 As System.Windows.Forms.TextBox, ByVal txtSPost2 As System.Windows.Forms.TextBox, ByVal txtEPost1 As System.Windows.Forms.TextBox, ByVal txtEPost2 As System.Windows.Forms.TextBox)
        Dim pelnodexSeek As Object
        Dim PostCode As String = ""
        ' The search class is loaded by name from the DLL and called late-bound, so the PTSearch
        ' signature is checked only at run time.
        pelnodexSeek = modCommon.DllReflection("pelnodexSeek.dll", "clsSeek")
        If pelnodexSeek.PTSearch(WSREC, myCon, "", PostCode) = False Then
            Msg("자료가 없습니다.!!!", System.Windows.Forms.MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' PostCode is read after the call, so the method relies on PTSearch filling it. A blank
        ' code leaves the boxes unchanged.
        If Trim(PostCode) <> "" Then
            If Trim(Gubun) = "1" Then
                ' The first three characters go to the first box and the next three to the second,
                ' so "123456" becomes "123" and "456". Any characters after the sixth are dropped.
                txtSPost1.Text = Strings.Left(PostCode, 3)
                txtSPost2.Text = Mid(PostCode, 4, 3)
            Else
                txtEPost1.Text = Strings.Left(PostCode, 3)
                txtEPost2.Text = Mid(PostCode, 4, 3)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Both lists get the same 16 items in the same order, each a two-digit number and a name, such
    ''' as "01 서울특별시". The same index therefore means the same province in both lists. Both lists
    ''' are cleared first.
    ''' </summary>
    Public Sub SiDoAdd(ByVal cmbSSiDo As System.Windows.Forms.ComboBox, ByVal cmbESiDo As System.Windows.Forms.ComboBox)
        Dim I As Integer = 0
        cmbSSiDo.Items.Clear()
        cmbESiDo.Items.Clear()
        ' Format(I, "00") pads the index to two digits, so 1 becomes "01" and 16 stays "16".
        For I = 1 To 16
            Select Case I
                Case 1
                    cmbSSiDo.Items.Add(Format(I, "00") & " " & "서울특별시")
                    cmbESiDo.Items.Add(Format(I, "00") & " " & "서울특별시")
                Case 2
                    cmbSSiDo.Items.Add(Format(I, "00") & " " & "강원도")
                    cmbESiDo.Items.Add(Format(I, "00") & " " & "강원도")
                Case 3
                    cmbSSiDo.Items.Add(Format(I, "00") & " " & "대전광역시")
                    cmbESiDo.Items.Add(Format(I, "00") & " " & "대전광역시")
                Case 4
                    cmbSSiDo.Items.Add(Format(I, "00") & " " & "충청남도")
                    cmbESiDo.Items.Add(Format(I, "00") & " " & "충청남도")
                Case 5
                    cmbSSiDo.Items.Add(Format(I, "00") & " " & "충청북도")
                    cmbESiDo.Items.Add(Format(I, "00") & " " & "충청북도")
                Case 6
                    cmbSSiDo.Items.Add(Format(I, "00") & " " & "인천광역시")
                    cmbESiDo.Items.Add(Format(I, "00") & " " & "인천광역시")
                Case 7
                    cmbSSiDo.Items.Add(Format(I, "00") & " " & "경기도")
                    cmbESiDo.Items.Add(Format(I, "00") & " " & "경기도")
                Case 8
                    cmbSSiDo.Items.Add(Format(I, "00") & " " & "광주광역시")
                    cmbESiDo.Items.Add(Format(I, "00") & " " & "광주광역시")
                Case 9
                    cmbSSiDo.Items.Add(Format(I, "00") & " " & "전라남도")
                    cmbESiDo.Items.Add(Format(I, "00") & " " & "전라남도")
                Case 10
                    cmbSSiDo.Items.Add(Format(I, "00") & " " & "전라북도")
                    cmbESiDo.Items.Add(Format(I, "00") & " " & "전라북도")
                Case 11
                    cmbSSiDo.Items.Add(Format(I, "00") & " " & "부산광역시")
                    cmbESiDo.Items.Add(Format(I, "00") & " " & "부산광역시")
                Case 12
                    cmbSSiDo.Items.Add(Format(I, "00") & " " & "경상남도")
                    cmbESiDo.Items.Add(Format(I, "00") & " " & "경상남도")
                Case 13
                    cmbSSiDo.Items.Add(Format(I, "00") & " " & "울산광역시")
                    cmbESiDo.Items.Add(Format(I, "00") & " " & "울산광역시")
                Case 14
                    cmbSSiDo.Items.Add(Format(I, "00") & " " & "제주도")
                    cmbESiDo.Items.Add(Format(I, "00") & " " & "제주도")
                Case 15
                    cmbSSiDo.Items.Add(Format(I, "00") & " " & "대구광역시")
                    cmbESiDo.Items.Add(Format(I, "00") & " " & "대구광역시")
                Case 16
                    cmbSSiDo.Items.Add(Format(I, "00") & " " & "경상북도")
                    cmbESiDo.Items.Add(Format(I, "00") & " " & "경상북도")
            End Select
        Next
        ' Both combos start on the first item, "01 서울특별시". Setting SelectedIndex raises
        ' SelectedIndexChanged on any combo whose selection changes.
        cmbSSiDo.SelectedIndex = 0
        cmbESiDo.SelectedIndex = 0
    End Sub
End Class
