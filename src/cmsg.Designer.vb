<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cmsg
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitle = New DevComponents.DotNetBar.LabelX()
        Me.btnAllYes = New DevComponents.DotNetBar.ButtonX()
        Me.btnYes = New DevComponents.DotNetBar.ButtonX()
        Me.btnNo = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        'lblTitle
        Me.lblTitle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitle.Location = New System.Drawing.Point(12, 12)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(384, 54)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblTitle.WordWrap = True
        'btnAllYes
        Me.btnAllYes.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAllYes.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnAllYes.Location = New System.Drawing.Point(35, 72)
        Me.btnAllYes.Name = "btnAllYes"
        Me.btnAllYes.Size = New System.Drawing.Size(75, 23)
        Me.btnAllYes.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnAllYes.TabIndex = 1
        Me.btnAllYes.Text = "모두 예(&A)"
        'btnYes
        Me.btnYes.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnYes.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnYes.Location = New System.Drawing.Point(122, 72)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(75, 23)
        Me.btnYes.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnYes.TabIndex = 2
        Me.btnYes.Text = "예(&Y)"
        'btnNo
        Me.btnNo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNo.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnNo.Location = New System.Drawing.Point(209, 72)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(75, 23)
        Me.btnNo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnNo.TabIndex = 3
        Me.btnNo.Text = "아니요(&N)"
        'btnCancel
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancel.Location = New System.Drawing.Point(296, 72)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "취소(&C)"
        'Cmsg
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(408, 107)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.btnYes)
        Me.Controls.Add(Me.btnAllYes)
        Me.Controls.Add(Me.lblTitle)
        Me.Name = "Cmsg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "melnono"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnAllYes As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnYes As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnNo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
End Class
