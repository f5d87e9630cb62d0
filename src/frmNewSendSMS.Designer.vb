<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmNewSendSMS
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblReceiver = New DevComponents.DotNetBar.LabelX()
        Me.txtReceiver = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblPhone = New DevComponents.DotNetBar.LabelX()
        Me.txtPhone = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chkSavePhone = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblSender = New DevComponents.DotNetBar.LabelX()
        Me.txtSender = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSenderNo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtMessage = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblBytes = New DevComponents.DotNetBar.LabelX()
        Me.chkOriginTxt = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkReserve = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.dtpReserveDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpReserveTime = New System.Windows.Forms.DateTimePicker()
        Me.btnMessageSearch = New DevComponents.DotNetBar.ButtonX()
        Me.btnSend = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'lblReceiver
        '
        Me.lblReceiver.Location = New System.Drawing.Point(12, 12)
        Me.lblReceiver.Name = "lblReceiver"
        Me.lblReceiver.Size = New System.Drawing.Size(70, 23)
        Me.lblReceiver.Text = "수신자"
        '
        'txtReceiver
        '
        Me.txtReceiver.Location = New System.Drawing.Point(88, 12)
        Me.txtReceiver.Name = "txtReceiver"
        Me.txtReceiver.Size = New System.Drawing.Size(240, 23)
        '
        'lblPhone
        '
        Me.lblPhone.Location = New System.Drawing.Point(12, 41)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(70, 23)
        Me.lblPhone.Text = "수신번호"
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(88, 41)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(130, 23)
        '
        'chkSavePhone
        '
        Me.chkSavePhone.Location = New System.Drawing.Point(224, 41)
        Me.chkSavePhone.Name = "chkSavePhone"
        Me.chkSavePhone.Size = New System.Drawing.Size(104, 23)
        Me.chkSavePhone.Text = "번호 저장"
        '
        'lblSender
        '
        Me.lblSender.Location = New System.Drawing.Point(12, 70)
        Me.lblSender.Name = "lblSender"
        Me.lblSender.Size = New System.Drawing.Size(70, 23)
        Me.lblSender.Text = "송신자"
        '
        'txtSender
        '
        Me.txtSender.Location = New System.Drawing.Point(88, 70)
        Me.txtSender.Name = "txtSender"
        Me.txtSender.Size = New System.Drawing.Size(116, 23)
        '
        'txtSenderNo
        '
        Me.txtSenderNo.Location = New System.Drawing.Point(210, 70)
        Me.txtSenderNo.Name = "txtSenderNo"
        Me.txtSenderNo.Size = New System.Drawing.Size(118, 23)
        '
        'txtMessage
        '
        Me.txtMessage.Location = New System.Drawing.Point(12, 99)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(316, 180)
        '
        'lblBytes
        '
        Me.lblBytes.Location = New System.Drawing.Point(228, 285)
        Me.lblBytes.Name = "lblBytes"
        Me.lblBytes.Size = New System.Drawing.Size(100, 23)
        Me.lblBytes.Text = "0 Byte"
        '
        'chkOriginTxt
        '
        Me.chkOriginTxt.Location = New System.Drawing.Point(12, 285)
        Me.chkOriginTxt.Name = "chkOriginTxt"
        Me.chkOriginTxt.Size = New System.Drawing.Size(160, 23)
        Me.chkOriginTxt.Text = "기존 문구에 덧붙이기"
        '
        'chkReserve
        '
        Me.chkReserve.Location = New System.Drawing.Point(12, 314)
        Me.chkReserve.Name = "chkReserve"
        Me.chkReserve.Size = New System.Drawing.Size(70, 23)
        Me.chkReserve.Text = "예약"
        '
        'dtpReserveDate
        '
        Me.dtpReserveDate.Enabled = False
        Me.dtpReserveDate.Location = New System.Drawing.Point(88, 314)
        Me.dtpReserveDate.Name = "dtpReserveDate"
        Me.dtpReserveDate.Size = New System.Drawing.Size(116, 23)
        '
        'dtpReserveTime
        '
        Me.dtpReserveTime.CustomFormat = "HH:mm"
        Me.dtpReserveTime.Enabled = False
        Me.dtpReserveTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpReserveTime.Location = New System.Drawing.Point(210, 314)
        Me.dtpReserveTime.Name = "dtpReserveTime"
        Me.dtpReserveTime.Size = New System.Drawing.Size(118, 23)
        Me.dtpReserveTime.ShowUpDown = True
        '
        'btnMessageSearch
        '
        Me.btnMessageSearch.Location = New System.Drawing.Point(12, 346)
        Me.btnMessageSearch.Name = "btnMessageSearch"
        Me.btnMessageSearch.Size = New System.Drawing.Size(75, 28)
        Me.btnMessageSearch.Text = "문구검색"
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(93, 346)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(75, 28)
        Me.btnSend.Text = "전송"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(174, 346)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 28)
        Me.btnCancel.Text = "취소"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(255, 346)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(73, 28)
        Me.btnExit.Text = "종료"
        '
        'frmNewSendSMS
        '
        Me.ClientSize = New System.Drawing.Size(340, 386)
        Me.Controls.Add(Me.lblReceiver)
        Me.Controls.Add(Me.txtReceiver)
        Me.Controls.Add(Me.lblPhone)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.chkSavePhone)
        Me.Controls.Add(Me.lblSender)
        Me.Controls.Add(Me.txtSender)
        Me.Controls.Add(Me.txtSenderNo)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.lblBytes)
        Me.Controls.Add(Me.chkOriginTxt)
        Me.Controls.Add(Me.chkReserve)
        Me.Controls.Add(Me.dtpReserveDate)
        Me.Controls.Add(Me.dtpReserveTime)
        Me.Controls.Add(Me.btnMessageSearch)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnExit)
        Me.Name = "frmNewSendSMS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SMS 전송"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lblReceiver As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtReceiver As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPhone As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPhone As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkSavePhone As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents lblSender As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSender As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtSenderNo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtMessage As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblBytes As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkOriginTxt As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkReserve As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents dtpReserveDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpReserveTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnMessageSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSend As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
End Class
