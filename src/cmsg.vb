''' <summary>
''' Dialog form that stores which of its four buttons closed it in ButtonIndex (0 all-yes, 1 yes, 2
''' no, 3 cancel), then closes and disposes itself. ButtonIndex starts at 3, so closing without
''' pressing a button reads as cancel.
''' </summary>
Public Class Cmsg
    Friend ButtonIndex As Integer = 3

    Private Sub btnAllYes_Click(sender As Object, e As EventArgs) Handles btnCancel.Click, btnNo.Click, btnYes.Click, btnAllYes.Click
        Select Case sender.Name
            Case btnAllYes.Name
                ButtonIndex = 0
            Case btnYes.Name
                ButtonIndex = 1
            Case btnNo.Name
                ButtonIndex = 2
            Case btnCancel.Name
                ButtonIndex = 3
        End Select

        Me.Close()
    End Sub
    Private Sub Cmsg_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

End Class
