' Input checks for a search form. Each shows a message when a value is out of order or missing,
' and the date checks also move focus to the matching input.
Imports pelnodexModCommon
Public Class SelectGubun

    Public Shared Sub StartEndAgeSize(startAge As String, endAge As String)
        ' Val compares numerically, so 19850312 against 19801231 triggers the message; blank text
        ' counts as 0.
        If Val(Trim(startAge)) > Val(Trim(endAge)) Then
            modCommon.Msg("시작생년월일이 종료생년월일보다 더 큽니다.!!", MessageBoxButtons.OK, 1, "")
        End If
    End Sub
    Public Shared Sub GetSymd(Symd As String, dt_Receive_startday As DevComponents.Editors.DateTimeAdv.DateTimeInput)
        If Trim(Symd) = "" Or Not IsNumeric(Symd) Then
            modCommon.Msg("시작일자를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            dt_Receive_startday.Focus()
        End If

    End Sub
    Public Shared Sub GetEymd(Eymd As String, dt_Receive_Endday As DevComponents.Editors.DateTimeAdv.DateTimeInput)
        If Trim(Eymd) = "" Or Not IsNumeric(Eymd) Then
            modCommon.Msg("종료일자를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            dt_Receive_Endday.Focus()
        End If

    End Sub
End Class
