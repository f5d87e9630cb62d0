' Declares, as one part of the partial form class, the controls and fields of an SMS sending form
' built on the DevComponents OfficeForm. The controls come from several libraries: DotNetBar
' labels, buttons, text boxes, combo boxes and a progress bar; DevExpress check, label, panel and
' stack panel controls; and standard WinForms radio buttons. Three private fields hold a main CRM
' form reference, a status string and printer settings. None of the three is set here, so each
' stays Nothing until other members of the class assign it.
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient
Imports FarPoint.Win.Spread
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar.Controls
Imports FarPoint.Win
Imports System.Drawing.Text
Imports CefSharp
Imports gardeBex.CeffectMain
Imports Newtonsoft.Json
Imports gardeBex.ModuleCrm
Imports DevComponents.DotNetBar.Layout
Imports FarPoint.Excel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSMSSend
    Inherits DevComponents.DotNetBar.OfficeForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Every control is declared WithEvents, so methods elsewhere in the class can handle its
    ''' events with Handles clauses. Assigning a new instance to one of these fields moves those
    ''' handlers to the new control.
    ''' </summary>
    Friend WithEvents lab_SMS_Ment7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lab_SMS_Ment8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnGunsuChk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX34 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX33 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX32 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSendCount2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX31 As DevComponents.DotNetBar.LabelX
    Friend WithEvents optMan As System.Windows.Forms.RadioButton
    Friend WithEvents optWoman As System.Windows.Forms.RadioButton
    Friend WithEvents optSexall As System.Windows.Forms.RadioButton
    Friend WithEvents optodd As System.Windows.Forms.RadioButton
    Friend WithEvents opteven As System.Windows.Forms.RadioButton
    Friend WithEvents VirtualServerModeSource1 As DevExpress.Data.VirtualServerModeSource
    Friend WithEvents optall As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents StackPanel2 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    ''' <summary>
    ''' The agee and ages groups each hold a year, month and day combo box, and each group has a
    ''' matching year text box.
    ''' </summary>
    Friend WithEvents cmb_agee_DD As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmb_agee_MM As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmb_agee_YY As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmb_ages_DD As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmb_ages_MM As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmb_ages_YY As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents PanelEx11 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txt_agee_YY As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_ages_YY As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX35 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX36 As DevComponents.DotNetBar.LabelX
    Friend WithEvents probStat As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents dt_Receive_startday As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents chkNotDuplicate As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnSendResultList As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl

    ''' <summary>
    ''' Holds a reference to the main CRM form; code using it must allow for Nothing until it is
    ''' assigned.
    ''' </summary>
    Private _frmCrmMain As frmCrmMain

    Private Stat As String

    ''' <summary>
    ''' Holds a System.Drawing.Printing settings object, which is Nothing until some other member
    ''' creates or assigns it.
    ''' </summary>
    Private PrintSetting As PrinterSettings
End Class
