' Shows caller-supplied names and phone numbers in a grid, one row each, and on closing leaves
' SendStop set to say whether the user chose send or exit.
Imports FarPoint.Win
Imports pelnodexModComSpread

Public Class frmSMSWrongNumList
    Public SendStop As Boolean
    Public Names As List(Of String)
    Public Phone As List(Of String)

    Private Sub frmSMSWrongNumList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        modComSpread.SpreadSetCursor(Me)

        ListLoad()
    End Sub

    Private Sub ListLoad()
        With sprList.Sheets(0)
            ' Names and Phone are parallel lists set before loading, so Phone needs at least
            ' Names.Count entries.
            .RowCount = Names.Count
            For i As Integer = 0 To Names.Count - 1
                modComSpread.CellX(sprList.Sheets(0), i, "이름").Value = Names(i)
                modComSpread.CellX(sprList.Sheets(0), i, "번호").Value = Phone(i)
            Next
        End With
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' The caller reads SendStop afterwards; True means stop.
        SendStop = True
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        SendStop = False
        Me.Close()
        Me.Dispose()
    End Sub
End Class
