' The example host: does the clinic program's part and no more. It reads App.config, opens the
' clinic database, fills the common library's globals and calls the module the way the clinic
' program does: CRMLoad (no argument), or by argument the host's other calls and toolbar screens.
'   gardeBexHost                      the CRM window (cls_CrmMain.CRMLoad)
'   gardeBexHost sms-main             clsNewSMS.SMSMainShow
'   gardeBexHost sms-send SAUP NAME CHART YKYMD HP [YKTIME]   clsNewSMS.SMSSendShow
'   gardeBexHost code | site          frmSMSSetup_Code / frmSMSSetup_SiteNO under the host toolbar
Imports System.Configuration
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
Imports pelnodexVarSetup

Namespace Host
    Public Module Program
        <STAThread>
        Public Sub Main(args As String())
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ko-KR") : Threading.Thread.CurrentThread.CurrentUICulture = Threading.Thread.CurrentThread.CurrentCulture
            Application.EnableVisualStyles()
            Setup()
            Dim user As New clsVarSetup.userRecord
            Dim u = Setting("User").Split("|"c)
            user.UserId = u(0)
            user.UserName = If(u.Length > 1, u(1), "")

            Dim kind As String = If(args.Length > 0, args(0), "")
            Dim before As Integer = Application.OpenForms.Count
            Select Case kind
                Case "sms-main"
                    Call New gardeBex.clsNewSMS().SMSMainShow()
                Case "sms-send"
                    Call New gardeBex.clsNewSMS().SMSSendShow(args(1), args(2), args(3), args(4), args(5), If(args.Length > 6, args(6), ""))
                Case "code"
                    Call New HostToolbar(New gardeBex.frmSMSSetup_Code(Nothing), "SMS 코드 등록").Show()
                Case "site"
                    Call New HostToolbar(New gardeBex.frmSMSSetup_SiteNO(Nothing), "SMS 가맹점 번호").Show()
                Case Else
                    Call New gardeBex.cls_CrmMain().CRMLoad(user)
            End Select
            ' Run the message loop until the window the call opened is closed.
            Dim main As Form = Application.OpenForms(Application.OpenForms.Count - 1)
            AddHandler main.FormClosed, Sub() Application.ExitThread()
            Application.Run()
        End Sub

        Private Function Setting(name As String) As String
            Return If(ConfigurationManager.AppSettings(name), "")
        End Function

        ' Fills the common library's globals from App.config and opens the clinic connection.
        Public Sub Setup()
            With modCommon.WSREC
                .DBDir = Setting("DBDir")
                .JinryoDir = Setting("JinryoDir")
                .MisDir = Setting("MisDir")
                .Setup137 = Setting("Setup137")
                .Setup219 = Setting("Setup219")
                .Setup220 = Setting("Setup220")
                .Setup221 = Setting("Setup221")
                .Setup222 = Setting("Setup222")
                .Setup223 = Setting("Setup223")
                .Setup237 = Setting("Setup237")
                .KakaoBizMsgUse = Setting("KakaoBizMsgUse") = "True"
                .KakaoBizMsgProfileKey = Setting("KakaoBizMsgProfileKey")
            End With
            For i As Integer = 1 To 9
                Dim b = Setting("Business" & i.ToString("00"))
                If b = "" Then Continue For
                Dim f = b.Split("|"c)
                With modCommon.WKSREC(i)
                    .SangHo = f(0) : .TelNo = f(1) : .SaupNo = f(2) : .Daepyo = f(3) : .Yoyangno = f(4) : .kSetup11 = f(5)
                End With
            Next
            modCommon.BaseListR.개인정보동의.서면수취 = Setting("WrittenConsent") = "True"
            modCommon.myCon = New MySqlConnection(ConfigurationManager.ConnectionStrings("clinic").ConnectionString)
            modCommon.myCon.Open()
        End Sub
    End Module

    ' The clinic program's toolbar for a screen it opens itself: each button calls the screen's
    ' public method of the same name.
    Public Class HostToolbar
        Inherits Form

        Public Sub New(screen As Form, title As String)
            Dim bar As New ToolStrip With {.Dock = DockStyle.Top}
            For Each b In {"P_New", "Saerch", "Save", "Delete", "Cancel", "Print"}
                Dim name As String = b
                bar.Items.Add(New ToolStripButton(name, Nothing, Sub() CallByName(screen, name, CallType.Method)) With {.Name = name})
            Next
            screen.TopLevel = False
            screen.FormBorderStyle = FormBorderStyle.None
            screen.Dock = DockStyle.Fill
            Controls.Add(screen)
            Controls.Add(bar)
            Text = title
            Size = New Size(screen.Width + 20, screen.Height + 70)
            screen.Show()
        End Sub
    End Class
End Namespace
