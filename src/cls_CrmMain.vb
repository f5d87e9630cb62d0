' Opens the CRM main form for a user, storing the user record and the login log result before
' showing it.
Imports pelnodexVarSetup
Public Class cls_CrmMain

    Public Sub CRMLoad(tusrR As pelnodexVarSetup.clsVarSetup.userRecord)
        Dim frm As frmCrmMain
        frm = New frmCrmMain()
        frm.mUsrR = tusrR
        With frm
            .LoginAuto = pelnodexModCommon.modCommon.LoginLogInsert(tusrR, "CRM")
        End With
        frm.Show()
    End Sub

End Class
