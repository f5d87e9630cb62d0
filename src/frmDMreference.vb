<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDMreference
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field below is declared Friend WithEvents. Handlers in this class can bind to
    ''' them with Handles clauses, and assigning a new instance to a field moves those bindings to
    ''' it. Friend also lets other code in the same assembly reach each control.
    ''' </summary>
    Friend WithEvents LabelX18 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX22 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' TxtHp and TxtHTel are separate TextBoxX inputs, so each value is read and checked on its
    ''' own.
    ''' </summary>
    Friend WithEvents TxtHp As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtHTel As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX20 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtHJuso As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX19 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx14 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TxtEmail As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' For ComboBoxEx fields, no choice means SelectedIndex is -1 and SelectedItem is Nothing, so
    ''' code reading them has to allow for that state.
    ''' </summary>
    Friend WithEvents CmbWhere As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX24 As DevComponents.DotNetBar.LabelX
    Friend WithEvents CmbEtcHoching As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtChamgo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX21 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX39 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx16 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TxtName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' Year, month and day are chosen in three separate combo boxes, so nothing in these
    ''' declarations keeps the three picks a valid calendar date together.
    ''' </summary>
    Friend WithEvents CmbYear As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbMonth As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbDay As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents PanelEx15 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents CmbDm As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents CmdChart As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TxtCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btn_DMSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' spr_dmRegistration_Sheet1 holds the SheetView of the spread control in its own field, so row
    ''' and cell work can go through that sheet directly.
    ''' </summary>
    Friend WithEvents spr_dmRegistration As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_dmRegistration_Sheet1 As FarPoint.Win.Spread.SheetView
    ''' <summary>
    ''' CheckBoxItem and ButtonItem are DotNetBar bar items rather than standalone controls, so they
    ''' sit inside a bar container and raise their own events.
    ''' </summary>
    Friend WithEvents rb_Cover As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents rb_Repeat As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents btnLineAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLindDelete As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' BarDM is a ProgressBarX, so long-running work must set its value from the UI thread for
    ''' progress to show.
    ''' </summary>
    Friend WithEvents BarDM As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TxtJbunji As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtHbunji As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnDel As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' SaveFileDialog1 only picks a path. ShowDialog returns DialogResult.OK on confirm, FileName
    ''' is read afterwards, and the dialog writes no file itself.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

    ''' <summary>
    ''' The fields from here on are plain state, not controls, and have no WithEvents, so no Handles
    ''' clause can be bound to them.
    ''' </summary>
    Private _frmCrmMain As frmCrmMain


    ''' <summary>
    ''' Starts as Nothing; any printer settings have to be assigned here before a member is read
    ''' through this field.
    ''' </summary>
    Private PrintSetting As Printing.PrinterSettings


End Class
