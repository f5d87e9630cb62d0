''' <summary>
''' Declares loading, updating and printing a no-send list in a FarPoint sheet.
''' </summary>
Public Interface INoSendList
    Sub ListLoad(sv As FarPoint.Win.Spread.SheetView, Gubun As Integer)
    Sub NoSendUpdate(sv As FarPoint.Win.Spread.SheetView)

    Sub ListPrint(sv As FarPoint.Win.Spread.SheetView, Gubun As Integer)
End Interface
