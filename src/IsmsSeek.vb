''' <summary>
''' Declares one search over Symd to Eymd that fills a FarPoint sheet.
''' </summary>
Public Interface IsmsSeek
    Sub GiganWeSeek(Saup As String, Jinchal As String, sprList As FarPoint.Win.Spread.SheetView, probStat As Object, Symd As String, Eymd As String)
End Interface
