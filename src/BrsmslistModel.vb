''' <summary>
''' One brsmslist row as NewSendSmsPresenter fills it; Auto is the sms_auto the repository hands back.
''' </summary>
Public Class BrsmslistModel
    Public Property Auto As Long
    Public Property Saup As String
    Public Property Sendymd As String
    Public Property Reserve As String
    Public Property Chart As String
    Public Property Name As String
    Public Property Hptel As String
    Public Property Msg As String
    Public Property Regymd As String
    Public Property Sender As String
    Public Property Sendtel As String
    Public Property Click As String
    Public Property Center As String
End Class
