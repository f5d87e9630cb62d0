' Prepares the reference form for use. The constructor stores the main form, resets both tab
' strips to their first tab, empties three grids and makes the first two columns of two grids
' read-only. Load then applies environment settings and marks loading finished. Two chart-number
' buttons share one lookup path that fills the start or end box.
Option Strict Off
Option Explicit On

Imports System.Threading.Thread
Imports DevComponents.DotNetBar
Imports cspModCommon
Imports cspModComSpread

Partial Public Class frmDMreference
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Set True only at the end of Load.
    ''' </summary>
    Dim FormLoadCheck As Boolean = False
    Private Property frmdmSaerch As frmDMSaerch

    Public Sub New(ByVal frmCrmMain As frmCrmMain)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        _frmCrmMain = frmCrmMain
        tabDM.SelectedTabIndex = 0

        stabCode.SelectedTabIndex = 0
        SprSk.Sheets(0).RowCount = 0
        SprCode.Sheets(0).RowCount = 0

        ' One read-only text cell type is shared by columns 0 and 1 of the code and Sk grids, so
        ' users cannot edit those columns.
        Dim mbttype As New FarPoint.Win.Spread.CellType.TextCellType
        mbttype.ReadOnly = True

        SprCode.ActiveSheet.Columns(0, 1).CellType = mbttype
        SprSk.ActiveSheet.Columns(0, 1).CellType = mbttype
        sprDm.Sheets(0).RowCount = 0

        Call TxtSelectALL(txtSchart, txtEchart, txt_SName, txt_EName, txt_sLocal, txt_eLocal)
    End Sub

    Private Sub frmDMreference_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call Environment_Setting()

        Call SpreadSetCursor(Me)
        FormLoadCheck = True
        _frmCrmMain.ButtonText = "DM등록"
    End Sub

    Private Sub txt_Schart_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSchart.ButtonCustomClick
        Dim strChartNo As String = ""
        Dim ObjSeek As Object
        ' The Seek class is created by reflection on each click; the untyped call below compiles
        ' only because Option Strict is Off.
        ObjSeek = DllReflection("cspSeek.dll", "clsSeek")
        ObjSeek.InjukSearch(WSREC, myCon, "차트번호", strChartNo, "") '//clsSeek

        If Trim(strChartNo) <> "" Then
            ' Only the first 8 characters are kept, so a returned "12345678 Kim" becomes
            ' "12345678"; a blank result leaves the box unchanged.
            txtSchart.Text = Microsoft.VisualBasic.Left(strChartNo, 8)
        End If
    End Sub

    Private Sub txt_Echart_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEchart.ButtonCustomClick
        Dim strChartNo As String = ""
        Dim ObjSeek As Object
        ObjSeek = DllReflection("cspSeek.dll", "clsSeek")
        ObjSeek.InjukSearch(WSREC, myCon, "차트번호", strChartNo, "") '//clsSeek

        If Trim(strChartNo) <> "" Then
            ' Same as the start box, but fills the end of the range.
            txtEchart.Text = Microsoft.VisualBasic.Left(strChartNo, 8)
        End If
    End Sub

End Class
