<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSMSSetup_SiteNO
    Inherits DevComponents.DotNetBar.OfficeForm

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
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.Txt_Password = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_ID = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_SiteNo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.LabelX3)
        Me.PanelEx1.Controls.Add(Me.LabelX2)
        Me.PanelEx1.Controls.Add(Me.LabelX1)
        Me.PanelEx1.Controls.Add(Me.Txt_Password)
        Me.PanelEx1.Controls.Add(Me.Txt_ID)
        Me.PanelEx1.Controls.Add(Me.Txt_SiteNo)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(277, 142)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 135
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(21, 90)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(75, 23)
        Me.LabelX3.TabIndex = 5
        Me.LabelX3.Text = "사용자암호"
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(21, 61)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(75, 23)
        Me.LabelX2.TabIndex = 4
        Me.LabelX2.Text = "사용자ID"
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(21, 34)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(75, 23)
        Me.LabelX1.TabIndex = 3
        Me.LabelX1.Text = "가맹점코드"
        '
        'Txt_Password
        '
        Me.Txt_Password.Border.Class = "TextBoxBorder"
        Me.Txt_Password.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Password.Location = New System.Drawing.Point(112, 88)
        Me.Txt_Password.Name = "Txt_Password"
        Me.Txt_Password.PreventEnterBeep = True
        Me.Txt_Password.Size = New System.Drawing.Size(144, 21)
        Me.Txt_Password.TabIndex = 2
        '
        'Txt_ID
        '
        Me.Txt_ID.Border.Class = "TextBoxBorder"
        Me.Txt_ID.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_ID.Location = New System.Drawing.Point(112, 61)
        Me.Txt_ID.Name = "Txt_ID"
        Me.Txt_ID.PreventEnterBeep = True
        Me.Txt_ID.Size = New System.Drawing.Size(144, 21)
        Me.Txt_ID.TabIndex = 1
        '
        'Txt_SiteNo
        '
        Me.Txt_SiteNo.Border.Class = "TextBoxBorder"
        Me.Txt_SiteNo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_SiteNo.Location = New System.Drawing.Point(112, 34)
        Me.Txt_SiteNo.Name = "Txt_SiteNo"
        Me.Txt_SiteNo.PreventEnterBeep = True
        Me.Txt_SiteNo.Size = New System.Drawing.Size(144, 21)
        Me.Txt_SiteNo.TabIndex = 0
        '
        'frmSMSSetup_SiteNO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(790, 585)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Name = "frmSMSSetup_SiteNO"
        Me.Text = "frmSMSSetup_SiteNO"
        Me.PanelEx1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Txt_Password As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Txt_ID As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Txt_SiteNo As DevComponents.DotNetBar.Controls.TextBoxX
End Class
