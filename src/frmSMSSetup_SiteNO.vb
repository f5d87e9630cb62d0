Imports pelnodexModCommon.modCommon
Imports pelnodexModCommon
Imports System.Data.OleDb
Imports pelnodexVarSetup

''' <summary>
''' Form for viewing and saving the SMS site code. Load takes the current code from WSREC.Setup219,
''' and Saerch and Save both check a code through Site_View, which asks the SMS web service about
''' it. Saerch then fills the three text boxes with the site code and its "id,password" pair. Save
''' writes a rewritten Setup219 back to setup row 158 and to WSREC.
''' </summary>
Public Class frmSMSSetup_SiteNO
    Dim _frmCrmMain As frmCrmMain
    Dim SiteNo As String = ""
    Dim SMSID As String = ""
    Dim SMSPassword As String = ""
    Public Sub New(ByVal frmCrmMain As frmCrmMain)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
        _frmCrmMain = frmCrmMain
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

    End Sub
    Private Sub frmSMSSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Mid starting one past the last comma gives the final field. With no comma, InStrRev
        ' returns 0, so the whole value is taken.
        SiteNo = Trim(Mid(WSREC.Setup219, InStrRev(WSREC.Setup219, ",") + 1))
    End Sub

    Public Sub P_New()
    End Sub

    Public Sub Saerch()
        Dim SMSWebSrv As New kr.co.itsms.www.WebService
        Dim setupParts() As String
        setupParts = Split(WSREC.Setup223, ",")
        If UBound(setupParts) < 0 Then
            MsgBox("환경설정(서버 162번 'ITI&I SMS URL')을 확인하세요.!!", vbOKOnly, "샘 플 시 스 템 (주)")
            SMSWebSrv.Dispose()
            Exit Sub
        End If
        ' Site_View checks the code taken at Load; the third comma field read below then replaces
        ' it.
        If Site_View(SiteNo) = True Then

            setupParts = Split(WSREC.Setup219, ",")
            If UBound(setupParts) < 2 Then
                SMSWebSrv.Dispose()
                SMSWebSrv = Nothing
                Exit Sub
            End If
            SiteNo = setupParts(2)

            Dim str As String
            str = SMSWebSrv.ItintSMS(SiteNo)

            ' A reply such as "abc,xyz" gives SMSID "abc" and SMSPassword "xyz"; replies of three
            ' characters or fewer, or without a comma, keep the earlier values.
            If Len(str) > 3 AndAlso InStr(1, str, ",") > 0 Then
                SMSID = Mid(str, 1, InStr(1, str, ",") - 1)
                SMSPassword = Mid(str, InStr(1, str, ",") + 1)
            End If
            Txt_SiteNo.Text = SiteNo
            Txt_ID.Text = SMSID
            Txt_Password.Text = SMSPassword

        End If
        SMSWebSrv.Dispose()

    End Sub

    Public Sub Save()
        Dim str As String
        SiteNo = Trim(Txt_SiteNo.Text)

        If SiteNo = "" Then
            MsgBox("가맹점코드를 입력하세요.!!", vbOKOnly, "샘 플 시 스 템 (주)")
            Exit Sub
        End If
        If Site_View(SiteNo) = True Then
            Dim set_value As String
            ' Keeps the first two characters, forces the third to "Y", keeps the fourth character
            ' up to the last comma and appends the new code. With code 777, "ABN,x,123" becomes
            ' "ABY,x,777". Math.Max keeps the length from going negative when the last comma comes
            ' before position 4.
            set_value = Mid(WSREC.Setup219, 1, 2) & "Y" & Mid(WSREC.Setup219, 4, Math.Max(InStrRev(WSREC.Setup219, ",") - 4, 0)) & "," & SiteNo

            str = ""
            str = str & " UPDATE setup SET"
            str = str & "        su_value = '" & Replace(set_value, "'", "''") & "'"
            str = str & " WHERE su_kwamok = '00'"
            str = str & "   and su_no = '158'"
            Call My_EXECUTE(myCon, str, WSREC.DBDir)
            WSREC.Setup219 = set_value
        End If
    End Sub

    Public Sub Delete()
        If MsgBox("삭제하시겠습니까?", vbOKCancel, "샘 플 시 스 템 (주)") = vbCancel Then
            Txt_SiteNo.Focus()
            Exit Sub
        End If

    End Sub

    Public Sub Cancel()
        P_New()
    End Sub

    Public Sub Print()
    End Sub


    Private Function Site_View(ByVal SiteNo As String) As Boolean
        Dim SMSWebSrv As New kr.co.itsms.www.WebService
        Dim str As String
        str = SMSWebSrv.ItintSMS(SiteNo)
        SMSWebSrv.Dispose()
        ' Any reply longer than three characters counts as a known site; otherwise the user is
        ' prompted and False makes callers stop.
        If Len(str) > 3 Then
            Site_View = True
        Else
            MsgBox("가맹점코드를 입력하세요.!!", vbInformation + vbOKOnly, "샘 플 시 스 템 (주)")
            Site_View = False
        End If
    End Function
End Class
