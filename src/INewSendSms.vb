''' <summary>
''' View contract for the send form; the presenter listens to the three click events and reads or
''' writes the field values through these properties.
''' </summary>
Public Interface INewSendSms

    Event MessageSendClicked(ByVal sender As Object, ByVal e As System.EventArgs)

    Event MessageSearchClicked(ByVal sender As Object, ByVal e As System.EventArgs)

    Event MessageCancelClicked(ByVal sender As Object, ByVal e As System.EventArgs)

    Property Message() As String

    Property Sender() As String
    Property SenderNo() As String

    Property Receiver() As String

    Property ReserveDate() As Date
    Property ReserveTime() As Date
    Property CellPhoneNumber() As String

    Property SavePhoneNumChecked() As Boolean
    Property IsReserve() As Boolean

    ''' <summary>
    ''' true, false     : 0수신문자 사용여부
    ''' true, 특정번호  : 0수신문자 사용, 0수신문자 본문 번호(최대 10자)
    ''' false           : 0수신문자 사용하지 않음
    ''' </summary>
    Property IsOriginTxt() As Boolean

End Interface
