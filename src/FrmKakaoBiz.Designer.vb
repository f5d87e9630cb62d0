<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmKakaoBiz
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer


    Friend WithEvents pnlLeft As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlMiddle As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlRight As DevExpress.XtraEditors.PanelControl
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlL02 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlL01 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlTab As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraTab As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents xTab3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents xTab1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents xTab2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents xTab4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkChartAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtChart02 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtChart01 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkWe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIb As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDetailItem As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDetail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbDetail As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbJogun As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblImg As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDateE As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDateS As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbJupjongCode As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEyear As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSyear As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkAgeWoman As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAgeMan As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAgeAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pnlPostcode As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEpost As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSpost As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pnlRegion As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkRegionAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkListBoxRegion As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents chkPostCode As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkRegion As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnEpost As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSpost As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbSaup As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbJinchal As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents pnlYY As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkYY01 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblYY As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkYY02 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkYY03 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pnlMSpr As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlMProgress As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pBar As ProgressBar
    Friend WithEvents pnlChart As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpYearEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpYearSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpJYeymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpJYsymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlR01 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSendMsg As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelControl32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents txtMessage As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents pnlR01Top As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlR01Middle As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkYeyakSend As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNowSend As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dtpYeyakYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents txtYeyakTime As MaskedTextBox
    Friend WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnTempSet As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chkTempList As DevExpress.XtraEditors.CheckedListBoxControl

    Private _frmCrmMain As frmCrmMain
End Class
