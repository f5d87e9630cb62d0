Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon
Imports System.Data.OleDb
Imports pelnodexVarSetup

''' <summary>
''' Form that opens the SMS web site already logged in. Callers set Web_gubun before showing it, and
''' Load passes it to Web_Show. Web_Show takes the host from the first field of WSREC.Setup223 and
''' the site code from the third field of WSREC.Setup219. It then fetches the "id,password" pair
''' from the SMS web service and sends WebBrowser1 to the login page.
''' </summary>
Public Class frmSMSwebResult
    Dim _frmCrmMain As frmCrmMain
    Public Web_gubun As String = ""
    Public Sub New(ByVal frmCrmMain As frmCrmMain)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
        _frmCrmMain = frmCrmMain

    End Sub
    Private Sub frmSMSResult_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Web_Show(Web_gubun)
    End Sub

    Private Sub Web_Show(ByVal gubun As String)
        Dim SMSWebSrv As New kr.co.itsms.www.WebService
        Dim tmp() As String
        Dim str As String = ""
        Dim wsite As String = ""

        tmp = Split(WSREC.Setup223, ",")
        If UBound(tmp) < 0 OrElse Trim(tmp(0)) = "" Then
            MsgBox("환경설정(서버 162번 'ITI&T SMS URL')을 확인하세요.!!", vbInformation + vbOKOnly, "샘 플 시 스 템 (주)")
            Exit Sub
        End If
        wsite = tmp(0)

        tmp = Split(WSREC.Setup219, ",")
        If UBound(tmp) < 2 Then
            SMSWebSrv = Nothing
            Exit Sub
        End If
        SiteNo = tmp(2)

        str = SMSWebSrv.ItintSMS(SiteNo)

        If Len(str) > 3 AndAlso InStr(1, str, ",") > 0 Then
            SMSID = Mid(str, 1, InStr(1, str, ",") - 1)
            SMSPassword = Mid(str, InStr(1, str, ",") + 1)
        End If

        ' A value of 1 opens the SMSMoney page and 2 the SMSTSend page; any other value leaves the
        ' browser unnavigated.
        If gubun = 1 Then
            WebBrowser1.Navigate("https://" & wsite & "/Login00.aspx?id=" & SMSID & "&pw=" & SMSPassword & "&pages=SMSMoney")  '사이트 주소
        ElseIf gubun = 2 Then
            WebBrowser1.Navigate("https://" & wsite & "/Login00.aspx?id=" & SMSID & "&pw=" & SMSPassword & "&pages=SMSTSend")  '사이트 주소
        End If
        SMSWebSrv = Nothing
    End Sub

    Dim SQL As String
    Dim ds As DataSet
    Dim dds As New DataSet
    ''' <summary>
    ''' Filled by Web_Show: the reply "abc,xyz" gives SMSID "abc" and SMSPassword "xyz".
    ''' </summary>
    Dim SiteNo As String = ""
    Dim SMSID As String = ""
    Dim SMSPassword As String = ""

End Class
