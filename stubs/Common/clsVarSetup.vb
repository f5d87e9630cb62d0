' Stand-in for the maker's record types pelnodexVarSetup.clsVarSetup (not available here): the user,
' business, settings and table-request records that the common library's globals and calls use.
' Compiled into pelnodexModCommon.dll only; cspModCommon.dll uses these same types by reference.
#If Not CSP Then
Namespace pelnodexVarSetup

    Public Class clsVarSetup

        ' The logged-in user, handed by the host to cls_CrmMain.CRMLoad. The module itself reads no
        ' field; the login log (modCommon.LoginLogInsert) records these two.
        Public Class userRecord
            Public UserId As String = ""
            Public UserName As String = ""
        End Class

        ' One business (사업장) of the clinic; modCommon.WKSREC holds one per business number.
        ' kSetup11 = "Y" marks a Korean-medicine (한방) business.
        Public Class KwaSuRec
            Public SangHo As String = ""
            Public TelNo As String = ""
            Public SaupNo As String = ""
            Public Daepyo As String = ""
            Public Yoyangno As String = ""
            Public kSetup11 As String = ""
        End Class

        ' The program settings (modCommon.WSREC). A class, so that WSREC.Setup219 = x also works
        ' through the cspModCommon property that forwards to the same record.
        Public Class SetupRecord
            Public DBDir As String = ""           ' main database
            Public JinryoDir As String = ""       ' prefix of the per-business visit databases (+ "01"...)
            Public MisDir As String = ""          ' the same for Korean-medicine businesses
            Public Setup137 As String = ""        ' "Y": check privacy consent before sending
            Public Setup219 As String = ""        ' SMS site setting "NNY,n,siteNo" (readers take the third field)
            Public Setup220 As String = ""        ' SMS gateway (SQL Server) login id
            Public Setup221 As String = ""        ' SMS gateway password
            Public Setup222 As String = ""        ' SMS gateway "ip,port"
            Public Setup223 As String = ""        ' SMS provider web site "host[,...]"
            Public Setup237 As String = ""
            Public KakaoBizMsgUse As Boolean
            Public KakaoBizMsgProfileKey As String = ""
        End Class

        ' Basic-list settings (modCommon.BaseListR).
        Public Class BaseListRecord
            Public 개인정보동의 As New ConsentRecord
        End Class

        Public Class ConsentRecord
            ' True: the clinic holds written privacy consent, so no per-patient check is needed.
            Public 서면수취 As Boolean
        End Class

        ' One table that modCommon.TableCreate(con, list) is asked to create.
        Public Class CreateTableRecord
            Public DB As String
            Public Table As String
            Public Kind As String         ' "" for a fixed table, "jinryo"/"han" for a monthly one

            Public Sub New(db As String, table As String, kind As String)
                Me.DB = db
                Me.Table = table
                Me.Kind = kind
            End Sub
        End Class

    End Class

End Namespace
#End If
