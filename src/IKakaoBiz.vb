''' <summary>
''' Declares the operations behind a KakaoBiz messaging screen. These cover filling DevExpress combo
''' boxes and a region checklist, searching patients or reservations into a FarPoint sheet while
''' driving a progress bar, managing stored templates by code, and sending one message. Implementers
''' receive the UI controls themselves and write straight into them.
''' </summary>
Public Interface IKakaoBiz
#Region "Enumeration"
    ''' <summary>
    ''' This nested enum is a separate type from gardeBex.SearchKindOfSex; the members match, but
    ''' values need a cast to pass between them.
    ''' </summary>
    Enum SearchKindOfSex
        여자
        남자
        전체
    End Enum

#End Region

#Region "Property"
#End Region

    Sub SaupComboSet(cmbSaup As DevExpress.XtraEditors.ComboBoxEdit)

    Sub JinchalComboSet(cmbJinchal As DevExpress.XtraEditors.ComboBoxEdit)

    Sub Jogun(cmbJogun As DevExpress.XtraEditors.ComboBoxEdit)

    Sub chkListRegion(chkListBoxRegion As DevExpress.XtraEditors.CheckedListBoxControl)

    Sub Jupjong(cmbJupjong As DevExpress.XtraEditors.ComboBoxEdit)

    Sub YeyakComboSet(cmbYeyak As DevExpress.XtraEditors.ComboBoxEdit)

    Sub SusulComboSet(cmbSusul As DevExpress.XtraEditors.ComboBoxEdit, Gubun As String)

    ''' <summary>
    ''' The search filters come bundled in one KakaoNeedsforSearch object, Gubun picks the search
    ''' kind, and the rows found are written into SV.
    ''' </summary>
    Sub SearchPatient(Gubun As String, KakaoNeedsforSearch As KakaoNeedsforSearch, SV As FarPoint.Win.Spread.SheetView, pBar As System.Windows.Forms.ProgressBar)

    Sub YeyakSearch(Jichal As String, Symd As String, Eymd As String, Jogun As String, SV As FarPoint.Win.Spread.SheetView, pBar As System.Windows.Forms.ProgressBar)

    Function NumDuplicateBool(SV As FarPoint.Win.Spread.SheetView, suName As String, HpPhone As String) As Boolean
    Function PtSeek() As String
    Function TemplateTxt(Gubun As String) As String
    Function TemplateTitle(Gubun As String) As String
    Function TemplateNum() As Integer
    Function TempCode() As List(Of String)
    Function NewTempCode() As String
    Function TempData(Code As String) As KakaoBizTempManagerModel


    ''' <summary>
    ''' When the caller omits LinkNum, it is 0.
    ''' </summary>
    Sub TempSave(KakaoBizTempManagerModel As KakaoBizTempManagerModel, Optional LinkNum As Integer = 0)
    Sub TempListLoad(SV As FarPoint.Win.Spread.SheetView)
    Sub TempDelete(Code As String)
    ''' <summary>
    ''' The SQL Server connection is supplied by the caller rather than opened by the implementer.
    ''' </summary>
    Sub SendMsg(KBModel As KakaoBizModel, KBTM As KakaoBizTempManagerModel, msCon As SqlClient.SqlConnection)

    Function ContentReplace(_KakaoBizModel As KakaoBizModel, Content As String) As String
End Interface
