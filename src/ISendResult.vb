''' <summary>
''' Declares filling a number combo and a result sheet for one date.
''' </summary>
Public Interface ISendResult
    Sub ComboSetting(Ymd As String, Combo As DevExpress.XtraEditors.ComboBoxEdit)
    Sub ListLoad(Ymd As String, Num As String, SV As FarPoint.Win.Spread.SheetView)
End Interface
