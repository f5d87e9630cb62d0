' Shared helpers for a search screen: they drive a late-bound progress control, normalise and vet
' mobile numbers before adding them to a CodeListRepository, test odd or even years, and turn a
' jumin string into a yyyyMMdd birthday. GetAgeCalculate and GetAgeRange both rely on the century
' rule in GetBirthdayByJumin.
Imports pelnodexModCommon
Imports DevComponents.DotNetBar.Rendering
Imports System.Windows.Forms

Public Class AgeGineung

    Public Shared Sub probStatClear(probStat As Object)
        probStat.Value = 0
        probStat.Text = ""
        probStat.Visible = True
    End Sub
    Public Shared Sub GetProbStatBar(probStat As Object, cCnt As Integer, rCnt As Integer, cyy As String, cmm As String, SBirth As String, EBirth As String, OPtIb As RadioButton, OptWE As RadioButton)
        ' The percentage is truncated, so 37 of 150 gives 24; rCnt must be nonzero.
        probStat.Value = Int(cCnt / rCnt * 100)
        If OPtIb.Checked Or OptWE.Checked Then
            Dim ttt As String = cyy & "년" & cmm
            probStat.text = ttt & "월 검색중"
        Else
            probStat.text = probStat.Value & "%"
        End If
    End Sub
    Public Shared Sub InsertTestHpPhone(clRepository As CodeListRepository, HpPhone As String, Chart As String, suName As String, Email As String, Age As String, Sex As String)
        Dim hp1 As String
        Dim hp2 As String
        Dim hp3 As String

        If Trim(HpPhone) <> "" Then
            HpPhone = Replace(HpPhone, "-", "")
            HpPhone = Replace(HpPhone, ".", "")

            ' After dashes and dots are stripped, ten digits split 3-3-4 and any other length
            ' splits 3-4-4, so 010-1234-5678 gives 010, 1234 and 5678.
            If Len(HpPhone) = 10 Then
                hp1 = Left(HpPhone, 3)
                hp2 = Mid(HpPhone, 4, 3)
                hp3 = Mid(HpPhone, 7, 4)

            Else
                hp1 = Left(HpPhone, 3)
                hp2 = Mid(HpPhone, 4, 4)
                hp3 = Mid(HpPhone, 8, 4)

            End If

        End If
        ' Blank input leaves the parts unset, and Trim reads them as empty, so nothing is added.
        ' Otherwise the prefix must be one of the listed codes and the other two parts must be
        ' numeric.
        If Not (Trim(hp1) = "" Or
                    Not IsNumeric(hp1) Or
                    Not (Trim(hp1) = "010" Or
                    Trim(hp1) = "011" Or
                    Trim(hp1) = "016" Or
                    Trim(hp1) = "017" Or
                    Trim(hp1) = "018" Or
                    Trim(hp1) = "019")) And
                    Not (Trim(hp2) = "" Or
                    Not IsNumeric(hp2)) And
                    Not (Trim(hp3) = "" Or
                    Not IsNumeric(hp3)) Then
            HpPhone = hp1 & "-" & hp2 & "-" & hp3
            clRepository.AddValues(Chart, suName, Email, HpPhone, Age, Sex)
        End If
    End Sub
    Public Shared Function OddorEvenCheck(yy As Integer, Gubun As Integer) As Boolean
        '1:홀수, 0:짝수
        If yy Mod 2 = Gubun Then
            OddorEvenCheck = True
        Else
            OddorEvenCheck = False
        End If
    End Function
    Public Shared Function OddOrEvenCheckFromBirthday(birthDay As String, Gubun As Integer) As Boolean
        If Not IsNumeric(birthDay) Then Return False

        ' In a yyyyMMdd birthday the fourth character is the last digit of the year: 19850312
        ' gives 5, which is odd and matches Gubun 1.
        Return (Val(Mid(birthDay, 4, 1)) Mod 2) = Gubun
    End Function
    ''' <summary>
    ''' The first six characters are read as yymmdd and the seventh picks the century: 850312 with 1
    ''' gives 19850312. Any other seventh character leaves a two-digit year.
    ''' </summary>
    Private Shared Function GetBirthdayByJumin(jumin As String)
        Dim yy = Left(jumin, 2)
        Dim mm = Mid(jumin, 3, 2)

        Dim dd = Mid(jumin, 5, 2)
        Dim an = Trim(Mid(jumin, 7, 1))
        Select Case an
            Case "1", "2", "5", "6"
                yy = String.Format("19{0}", yy)
            Case "3", "4", "7", "8"
                yy = String.Format("20{0}", yy)
            Case "0", "9"
                yy = String.Format("18{0}", yy)
        End Select
        Return String.Format("{0}{1}{2}", yy, mm, dd)
    End Function
    Public Shared Function GetAgeCalculate(Jumin As String, Ymd As String) As String
        Dim sBirthDay As String = GetBirthdayByJumin(Jumin)
        Return modCommon.AgeCalculate2(Ymd, sBirthDay)
    End Function
    Public Shared Function GetAgeRange(Jumin As String, Fymd As String, Lymd As String) As Boolean
        Dim sBirthDay As String = GetBirthdayByJumin(Jumin)
        ' This is an inclusive string comparison, and it orders correctly because both sides are
        ' fixed-width yyyyMMdd.
        Return sBirthDay >= Fymd And sBirthDay <= Lymd
    End Function
End Class
