' The CRM window as the host opens it.
Imports Xunit
Imports pelnodexModCommon

''' <summary>
''' Starts the CRM window through its two host entry points and checks what each leaves behind:
''' CRMLoad with a user record, and SMSMainShow. Each test drops a table first so its creation can
''' be seen, pumps messages so the window opens, takes the last frmCrmMain from OpenForms, and
''' closes it in Finally.
''' </summary>
Public Class ShellTests
    Public Sub New()
        Clinic.Open()
    End Sub

    <Fact>
    Public Sub CRMLoad_logs_the_login_creates_dm_and_shows_the_DM_tab()
        Sql("DROP TABLE IF EXISTS dm")
        Dim before = CInt(Scalar("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema='clinic' AND table_name='loginlog'"))
        Dim user As New pelnodexVarSetup.clsVarSetup.userRecord With {.UserId = "tester", .UserName = "시험"}
        Call New gardeBex.cls_CrmMain().CRMLoad(user)
        Pump()
        Dim crm = Application.OpenForms.OfType(Of gardeBex.frmCrmMain)().Last()
        Try
            Assert.True(crm.Visible)
            Assert.Equal(1L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema='clinic' AND table_name='dm'")))
            ' The newest loginlog row, by ll_auto, is the one this load wrote.
            Assert.Equal("tester", Scalar("SELECT ll_userid FROM loginlog ORDER BY ll_auto DESC LIMIT 1"))
            Assert.Equal("DM등록", crm.ButtonText)
        Finally
            crm.Close()
        End Try
        ' Read after Finally: closing the window has stamped ll_outdate on that same newest row.
        Assert.False(IsDBNull(Scalar("SELECT ll_outdate FROM loginlog ORDER BY ll_auto DESC LIMIT 1")))
    End Sub

    <Fact>
    Public Sub SMSMainShow_creates_the_SMS_tables_and_shows_the_window()
        Sql("DROP TABLE IF EXISTS smsautosend")
        Call New gardeBex.clsNewSMS().SMSMainShow()
        Pump()
        Dim crm = Application.OpenForms.OfType(Of gardeBex.frmCrmMain)().Last()
        Try
            Assert.True(crm.Visible)
            Assert.Equal(1L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema='clinic' AND table_name='smsautosend'")))
        Finally
            crm.Close()
        End Try
    End Sub
End Class
