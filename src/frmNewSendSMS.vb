Imports pelnodexModCommon

''' <summary>
''' Single-message window that clsNewSMS.SMSSendShow opens. It only shows and holds the values;
''' NewSendSmsPresenter does the work on its three button events.
''' </summary>
Public Class frmNewSendSMS
    Implements INewSendSms

    ''' <summary>
    ''' Exposes the window's text boxes, check boxes and date pickers as plain string, Date and
    ''' Boolean properties, and turns the send, search and cancel button clicks into interface
    ''' events. Each property reads or writes its control directly, so a read returns whatever the
    ''' control holds at that moment. Two local handlers keep the display consistent: one shows a
    ''' byte count for the message, and the other enables the reservation pickers only while
    ''' reservation is checked.
    ''' </summary>
    Public Event MessageSendClicked(sender As Object, e As EventArgs) Implements INewSendSms.MessageSendClicked
    Public Event MessageSearchClicked(sender As Object, e As EventArgs) Implements INewSendSms.MessageSearchClicked
    Public Event MessageCancelClicked(sender As Object, e As EventArgs) Implements INewSendSms.MessageCancelClicked

    Public Property Message As String Implements INewSendSms.Message
        Get
            Return txtMessage.Text
        End Get
        Set(value As String)
            txtMessage.Text = value
        End Set
    End Property

    Public Property Sender As String Implements INewSendSms.Sender
        Get
            Return txtSender.Text
        End Get
        Set(value As String)
            txtSender.Text = value
        End Set
    End Property

    Public Property SenderNo As String Implements INewSendSms.SenderNo
        Get
            Return txtSenderNo.Text
        End Get
        Set(value As String)
            txtSenderNo.Text = value
        End Set
    End Property

    Public Property Receiver As String Implements INewSendSms.Receiver
        Get
            Return txtReceiver.Text
        End Get
        Set(value As String)
            txtReceiver.Text = value
        End Set
    End Property

    Public Property ReserveDate As Date Implements INewSendSms.ReserveDate
        Get
            Return dtpReserveDate.Value
        End Get
        Set(value As Date)
            ' DateTimePicker throws an exception if the value falls outside its MinDate..MaxDate
            ' range, so this setter can fail on out-of-range dates.
            dtpReserveDate.Value = value
        End Set
    End Property

    Public Property ReserveTime As Date Implements INewSendSms.ReserveTime
        Get
            Return dtpReserveTime.Value
        End Get
        Set(value As Date)
            dtpReserveTime.Value = value
        End Set
    End Property

    Public Property CellPhoneNumber As String Implements INewSendSms.CellPhoneNumber
        Get
            Return txtPhone.Text
        End Get
        Set(value As String)
            txtPhone.Text = value
        End Set
    End Property

    Public Property SavePhoneNumChecked As Boolean Implements INewSendSms.SavePhoneNumChecked
        Get
            Return chkSavePhone.Checked
        End Get
        Set(value As Boolean)
            chkSavePhone.Checked = value
        End Set
    End Property

    Public Property IsReserve As Boolean Implements INewSendSms.IsReserve
        Get
            Return chkReserve.Checked
        End Get
        Set(value As Boolean)
            chkReserve.Checked = value
        End Set
    End Property

    Public Property IsOriginTxt As Boolean Implements INewSendSms.IsOriginTxt
        Get
            Return chkOriginTxt.Checked
        End Get
        Set(value As Boolean)
            chkOriginTxt.Checked = value
        End Set
    End Property

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        ' Passes Me rather than the button as sender, so a handler receives the view and can read
        ' its properties through the interface.
        RaiseEvent MessageSendClicked(Me, e)
    End Sub

    Private Sub btnMessageSearch_Click(sender As Object, e As EventArgs) Handles btnMessageSearch.Click
        RaiseEvent MessageSearchClicked(Me, e)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        RaiseEvent MessageCancelClicked(Me, e)
    End Sub

    Private Sub txtMessage_TextChanged(sender As Object, e As EventArgs) Handles txtMessage.TextChanged
        ' Shows the count from modCommon.HLen, not the character count. TextChanged also fires
        ' when the Message property is set in code, so the label stays in step either way.
        lblBytes.Text = modCommon.HLen(txtMessage.Text) & " Byte"
    End Sub

    Private Sub chkReserve_CheckedChanged(sender As Object, e As EventArgs) Handles chkReserve.CheckedChanged
        ' CheckedChanged fires whenever Checked actually changes, including through the IsReserve
        ' setter, so the pickers follow the box whether a user or code changes it.
        dtpReserveDate.Enabled = chkReserve.Checked
        dtpReserveTime.Enabled = chkReserve.Checked
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' Closes the form without raising MessageCancelClicked, so no interface event comes from
        ' this button.
        Me.Close()
    End Sub
End Class
