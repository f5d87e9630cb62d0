Partial Class frmSMSSend
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '위치
        Me.StackPanel1.Location = New System.Drawing.Point(53, 0)
        '이름
        Me.StackPanel1.Name = "StackPanel1"
        '사이즈
        Me.StackPanel1.Size = New System.Drawing.Size(157, 25)
        '탭인덱스
        Me.StackPanel1.TabIndex = 15
        '자동길이사이즈
        Me.optall.AutoSize = True
        '체크
        Me.optall.Checked = True
        '위치
        Me.optall.Location = New System.Drawing.Point(3, 3)
        '이름
        Me.optall.Name = "optall"
        '사이즈
        Me.optall.Size = New System.Drawing.Size(45, 18)
        '탭 인덱스
        Me.optall.TabIndex = 110
        '탭스톱
        Me.optall.TabStop = True
        '내용
        Me.optall.Text = "전체"
        '백그라운드 색상저장
        Me.optall.UseVisualStyleBackColor = True

        '자동길르사이즈
        Me.opteven.AutoSize = True
        '위치
        Me.opteven.Location = New System.Drawing.Point(54, 3)
        '이름
        Me.opteven.Name = "opteven"
        '사이즈
        Me.opteven.Size = New System.Drawing.Size(45, 18)
        '탭인덱스
        Me.opteven.TabIndex = 11015
        '내용
        Me.opteven.Text = "짝수"
        '백그라운드 색상저장
        Me.opteven.UseVisualStyleBackColor = True

        '자동길이사이즈
        Me.optodd.AutoSize = True
        '위치
        Me.optodd.Location = New System.Drawing.Point(105, 3)
        '이름
        Me.optodd.Name = "optodd"
        '사이즈
        Me.optodd.Size = New System.Drawing.Size(45, 18)
        '탭인덱스
        Me.optodd.TabIndex = 110
        '내용
        Me.optodd.Text = "홀수"
        '백그라운드 색상
        Me.optodd.UseVisualStyleBackColor = True

        '디스플레이 멤버
        Me.cmb_agee_DD.DisplayMember = "Text"
        '드로우 모드
        Me.cmb_agee_DD.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        '사용여부 설정
        Me.cmb_agee_DD.Enabled = False
        '전경색상
        Me.cmb_agee_DD.ForeColor = System.Drawing.Color.Black
        '포맷 사용설정
        Me.cmb_agee_DD.FormattingEnabled = True
        '아이템 높이
        Me.cmb_agee_DD.ItemHeight = 15
        '위치
        Me.cmb_agee_DD.Location = New System.Drawing.Point(163, 80)
        '이름
        Me.cmb_agee_DD.Name = "cmb_agee_DD"
        '사이즈
        Me.cmb_agee_DD.Size = New System.Drawing.Size(45, 21)
        '스타일
        Me.cmb_agee_DD.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        '탭인덱스
        Me.cmb_agee_DD.TabIndex = 117

        '디스플레이 멤버
        Me.cmb_agee_MM.DisplayMember = "Text"
        '디로우 모드
        Me.cmb_agee_MM.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        '사용여부 설정
        Me.cmb_agee_MM.Enabled = False
        '전경색상
        Me.cmb_agee_MM.ForeColor = System.Drawing.Color.Black
        '포맷 사용설정
        Me.cmb_agee_MM.FormattingEnabled = True
        '아이템 높이
        Me.cmb_agee_MM.ItemHeight = 15
        '위치
        Me.cmb_agee_MM.Location = New System.Drawing.Point(117, 80)
        '이름
        Me.cmb_agee_MM.Name = "cmb_agee_MM"
        '사이즈
        Me.cmb_agee_MM.Size = New System.Drawing.Size(45, 21)
        '스타일
        Me.cmb_agee_MM.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        '탭인덱스
        Me.cmb_agee_MM.TabIndex = 116

        '디스플레이
        Me.cmb_agee_YY.DisplayMember = "Text"
        '드로우모드
        Me.cmb_agee_YY.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        '사용여부 설정
        Me.cmb_agee_YY.Enabled = False
        '전경색상
        Me.cmb_agee_YY.ForeColor = System.Drawing.Color.Black
        '포맷사용여부
        Me.cmb_agee_YY.FormattingEnabled = True
        '아이템 높이
        Me.cmb_agee_YY.ItemHeight = 17
        '위치
        Me.cmb_agee_YY.Location = New System.Drawing.Point(55, 78)
        '이름
        Me.cmb_agee_YY.Name = "cmb_agee_YY"
        '사이즈
        Me.cmb_agee_YY.Size = New System.Drawing.Size(60, 23)
        '스타일
        Me.cmb_agee_YY.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        '탭인덱스
        Me.cmb_agee_YY.TabIndex = 115

        '디스플레이 멤버
        Me.cmb_ages_DD.DisplayMember = "Text"
        '드로우 모드
        Me.cmb_ages_DD.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        '사용여부 설정
        Me.cmb_ages_DD.Enabled = False
        '전경색상
        Me.cmb_ages_DD.ForeColor = System.Drawing.Color.Black
        '포맷 사용설정
        Me.cmb_ages_DD.FormattingEnabled = True
        '아이템 높이
        Me.cmb_ages_DD.ItemHeight = 15
        '위치
        Me.cmb_ages_DD.Location = New System.Drawing.Point(163, 54)
        '이름
        Me.cmb_ages_DD.Name = "cmb_ages_DD"
        '사이즈
        Me.cmb_ages_DD.Size = New System.Drawing.Size(45, 21)
        '스타일
        Me.cmb_ages_DD.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        '탭인덱스
        Me.cmb_ages_DD.TabIndex = 114
        '디스플레이 멤버
        Me.cmb_ages_MM.DisplayMember = "Text"
        '드로우모드
        Me.cmb_ages_MM.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        '사용여부 설정
        Me.cmb_ages_MM.Enabled = False
        '전경색상
        Me.cmb_ages_MM.ForeColor = System.Drawing.Color.Black
        '포맷으로 설정
        Me.cmb_ages_MM.FormattingEnabled = True
        '아이템 높이
        Me.cmb_ages_MM.ItemHeight = 15
        '위치
        Me.cmb_ages_MM.Location = New System.Drawing.Point(117, 54)
        '이름
        Me.cmb_ages_MM.Name = "cmb_ages_MM"
        '사이즈
        Me.cmb_ages_MM.Size = New System.Drawing.Size(45, 21)
        '스타일
        Me.cmb_ages_MM.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        '탭인덱스'
        Me.cmb_ages_MM.TabIndex = 113

        '디스플레이
        Me.cmb_ages_YY.DisplayMember = "Text"
        '드로우
        Me.cmb_ages_YY.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        '사용여부 설정
        Me.cmb_ages_YY.Enabled = False
        '전경색상
        Me.cmb_ages_YY.ForeColor = System.Drawing.Color.Black
        '포맷형식
        Me.cmb_ages_YY.FormattingEnabled = True
        '아이템높이
        Me.cmb_ages_YY.ItemHeight = 15
        '위치
        Me.cmb_ages_YY.Location = New System.Drawing.Point(55, 54)
        '이름
        Me.cmb_ages_YY.Name = "cmb_ages_YY"
        '사이즈
        Me.cmb_ages_YY.Size = New System.Drawing.Size(61, 21)
        '스타일
        Me.cmb_ages_YY.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        '탭인덱스
        Me.cmb_ages_YY.TabIndex = 112

        '배경색
        Me.LabelX1.BackColor = System.Drawing.Color.LightBlue
        '밑줄 스타일
        Me.LabelX1.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.[Single]
        '하단 폭 조정
        Me.LabelX1.BackgroundStyle.BorderBottomWidth = 1
        '보더 색 조정
        Me.LabelX1.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground
        '왼쪽 스타일
        Me.LabelX1.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.[Single]
        '왼쪽 폭 조정
        Me.LabelX1.BackgroundStyle.BorderLeftWidth = 1
        '오른족 스타일
        Me.LabelX1.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.[Single]
        '오른쪽 폭 조정
        Me.LabelX1.BackgroundStyle.BorderRightWidth = 1
        '위쪽 스타일
        Me.LabelX1.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.[Single]
        '위쪽 폭 조정
        Me.LabelX1.BackgroundStyle.BorderTopWidth = 1
        ' 타입 조정
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '위치
        Me.LabelX1.Location = New System.Drawing.Point(0, 0)
        '이름
        Me.LabelX1.Name = "LabelX1"
        '사이즈
        Me.LabelX1.Size = New System.Drawing.Size(52, 23)
        '탭 인덱스
        Me.LabelX1.TabIndex = 109
        '내용
        Me.LabelX1.Text = "연령별"
        '정렬
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center

        '컨트롤 스택패널
        Me.StackPanel2.Controls.Add(Me.optSexall)
        Me.StackPanel2.Controls.Add(Me.optMan)
        Me.StackPanel2.Controls.Add(Me.optWoman)
        '위치
        Me.StackPanel2.Location = New System.Drawing.Point(53, 24)
        '이름
        Me.StackPanel2.Name = "StackPanel2"
        '사이즈
        Me.StackPanel2.Size = New System.Drawing.Size(157, 25)
        '탭인덱스
        Me.StackPanel2.TabIndex = 16

        '오토길이사이즈
        Me.LabelX20.AutoSize = True
        '배경색
        Me.LabelX20.BackColor = System.Drawing.Color.Transparent
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '위치
        Me.LabelX20.Location = New System.Drawing.Point(2, 81)
        '이름
        Me.LabelX20.Name = "LabelX20"
        '사이즈
        Me.LabelX20.Size = New System.Drawing.Size(56, 18)
        '탭인덱스
        Me.LabelX20.TabIndex = 104
        '내용
        Me.LabelX20.Text = "종료연령"

        '오토 길이사이즈
        Me.LabelX21.AutoSize = True
        '백그라운드 색상
        Me.LabelX21.BackColor = System.Drawing.Color.Transparent
        '타입
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '위치
        Me.LabelX21.Location = New System.Drawing.Point(2, 57)
        '이름
        Me.LabelX21.Name = "LabelX21"
        '사이즈
        Me.LabelX21.Size = New System.Drawing.Size(56, 18)
        '탭인덱스
        Me.LabelX21.TabIndex = 105
        '내용
        Me.LabelX21.Text = "시작연령"

        '캔버스 색상
        Me.PanelEx11.CanvasColor = System.Drawing.SystemColors.Control
        '스타일
        Me.PanelEx11.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        '컨트롤 추가
        Me.PanelEx11.Controls.Add(Me.txt_agee_YY)
        Me.PanelEx11.Controls.Add(Me.txt_ages_YY)
        Me.PanelEx11.Controls.Add(Me.LabelX35)
        Me.PanelEx11.Controls.Add(Me.LabelX36)
        '사용불가색상
        Me.PanelEx11.DisabledBackColor = System.Drawing.Color.Empty
        '위치
        Me.PanelEx11.Location = New System.Drawing.Point(7, 108)
        '이름
        Me.PanelEx11.Name = "PanelEx11"
        '사이즈
        Me.PanelEx11.Size = New System.Drawing.Size(214, 60)
        '정렬
        Me.PanelEx11.Style.Alignment = System.Drawing.StringAlignment.Center
        '배경1 색감
        Me.PanelEx11.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        '배경2 색감
        Me.PanelEx11.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        '보더스타일
        Me.PanelEx11.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        ' 보더 색상
        Me.PanelEx11.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        '전경색상
        Me.PanelEx11.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        '그라데션
        Me.PanelEx11.Style.GradientAngle = 90
        '탭ㅇ인덱스
        Me.PanelEx11.TabIndex = 99

        '텍스트박스
        '배경색
        Me.txt_agee_YY.BackColor = System.Drawing.Color.White
        '보더
        Me.txt_agee_YY.Border.Class = "TextBoxBorder"
        '보더 모양
        Me.txt_agee_YY.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '사용불가배경색
        Me.txt_agee_YY.DisabledBackColor = System.Drawing.Color.White
        '전경색
        Me.txt_agee_YY.ForeColor = System.Drawing.Color.Black
        '위치
        Me.txt_agee_YY.Location = New System.Drawing.Point(110, 32)
        '문자제한
        Me.txt_agee_YY.MaxLength = 3
        '이름
        Me.txt_agee_YY.Name = "txt_agee_YY"
        '에러비프음 방지
        Me.txt_agee_YY.PreventEnterBeep = True
        '사이즈
        Me.txt_agee_YY.Size = New System.Drawing.Size(44, 21)
        '탭인덱스
        Me.txt_agee_YY.TabIndex = 18
        '텍스트 정렬
        Me.txt_agee_YY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center

        '배경색
        Me.txt_ages_YY.BackColor = System.Drawing.Color.White
        '보더
        Me.txt_ages_YY.Border.Class = "TextBoxBorder"
        '보더 모양
        Me.txt_ages_YY.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '사용불가배경
        Me.txt_ages_YY.DisabledBackColor = System.Drawing.Color.White
        '전경색상
        Me.txt_ages_YY.ForeColor = System.Drawing.Color.Black
        '위치
        Me.txt_ages_YY.Location = New System.Drawing.Point(110, 5)
        '문자 제한
        Me.txt_ages_YY.MaxLength = 3
        '이름
        Me.txt_ages_YY.Name = "txt_ages_YY"
        '에러비프음 방지
        Me.txt_ages_YY.PreventEnterBeep = True
        '사이즈
        Me.txt_ages_YY.Size = New System.Drawing.Size(44, 21)
        '탭인덱스'
        Me.txt_ages_YY.TabIndex = 17
        '형식'
        Me.txt_ages_YY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center

        '레이블
        '자동길여사이즈
        Me.LabelX35.AutoSize = True
        '배경색
        Me.LabelX35.BackColor = System.Drawing.Color.Transparent
        '타입
        Me.LabelX35.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '위치
        Me.LabelX35.Location = New System.Drawing.Point(55, 7)
        '이름
        Me.LabelX35.Name = "LabelX35"
        '사이즈
        Me.LabelX35.Size = New System.Drawing.Size(56, 18)
        '탭인덱스
        Me.LabelX35.TabIndex = 105
        '내용
        Me.LabelX35.Text = "시작연령"

        '레이블
        '자동길이 사이즈
        Me.LabelX36.AutoSize = True
        '배경색
        Me.LabelX36.BackColor = System.Drawing.Color.Transparent
        '타입
        Me.LabelX36.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '위치
        Me.LabelX36.Location = New System.Drawing.Point(55, 33)
        '이름
        Me.LabelX36.Name = "LabelX36"
        '사이즈
        Me.LabelX36.Size = New System.Drawing.Size(56, 18)
        '탭인덱스
        Me.LabelX36.TabIndex = 104
        '내욜
        Me.LabelX36.Text = "종료연령"

        '캔버스 색상
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        '스타일
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        '컨트롤 추가
        Me.PanelEx2.Controls.Add(Me.PanelEx4)
        '사용불가배경색
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        '도크
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Left
        '위치
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        '이름
        Me.PanelEx2.Name = "PanelEx2"
        '사이즈
        Me.PanelEx2.Size = New System.Drawing.Size(242, 651)
        '정렬
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        '백그라운드 색감
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        '보더 스타일
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        '보더 색감
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        '전경 색상
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        '그라데션
        Me.PanelEx2.Style.GradientAngle = 90
        '탭인덱스
        Me.PanelEx2.TabIndex = 190

        '캔버스 색상
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        '스타일
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        '컨트롤 추가
        Me.PanelEx4.Controls.Add(Me.LabelX14)
        Me.PanelEx4.Controls.Add(Me.panelSpr)
        Me.PanelEx4.Controls.Add(Me.LabelX4)
        Me.PanelEx4.Controls.Add(Me.PanelEx8)
        Me.PanelEx4.Controls.Add(Me.LabelX18)
        Me.PanelEx4.Controls.Add(Me.PanelEx10)
        '사용불가배경색
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        '도크
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Fill
        '위치
        Me.PanelEx4.Location = New System.Drawing.Point(0, 0)
        '이름
        Me.PanelEx4.Name = "PanelEx4"
        '사이즈
        Me.PanelEx4.Size = New System.Drawing.Size(242, 651)
        '정렬
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        '백그라운드 색감1
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        '백그라운드 색감2
        Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        '보더 스타일
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        '보더 색감
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        '전경색상
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        '그라데이션
        Me.PanelEx4.Style.GradientAngle = 90
        '탭인덱스
        Me.PanelEx4.TabIndex = 4

        'LabelX14
        Me.LabelX14.BackColor = System.Drawing.Color.White
        Me.LabelX14.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.[Single]
        Me.LabelX14.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX14.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground
        Me.LabelX14.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.[Single]
        Me.LabelX14.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX14.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.[Single]
        Me.LabelX14.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX14.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.[Single]
        Me.LabelX14.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Location = New System.Drawing.Point(7, 455)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(112, 23)
        Me.LabelX14.TabIndex = 104
        Me.LabelX14.Text = "상세검색"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Center

        'panelSpr
        Me.panelSpr.CanvasColor = System.Drawing.SystemColors.Control
        Me.panelSpr.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.panelSpr.Controls.Add(Me.PanelEx5)
        Me.panelSpr.Controls.Add(Me.LabelX19)
        Me.panelSpr.Controls.Add(Me.txtcode)
        Me.panelSpr.Controls.Add(Me.SprCode)
        Me.panelSpr.Controls.Add(Me.BtncodeSeek)
        Me.panelSpr.DisabledBackColor = System.Drawing.Color.Empty
        Me.panelSpr.Location = New System.Drawing.Point(7, 464)
        Me.panelSpr.Name = "panelSpr"
        Me.panelSpr.Size = New System.Drawing.Size(228, 176)
        Me.panelSpr.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.panelSpr.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.panelSpr.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.panelSpr.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.panelSpr.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.panelSpr.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.panelSpr.Style.GradientAngle = 90
        Me.panelSpr.TabIndex = 118

        'PanelEx5
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx5.Controls.Add(Me.PnJiyeok)
        Me.PanelEx5.Controls.Add(Me.PanelEx11)
        Me.PanelEx5.Controls.Add(Me.cmbJupjong)
        Me.PanelEx5.Controls.Add(Me.PanelEx6)
        Me.PanelEx5.Controls.Add(Me.LblJupJong)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(228, 176)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx5.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 110

        'cmbJupjong
        Me.cmbJupjong.DisplayMember = "Text"
        Me.cmbJupjong.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJupjong.DropDownWidth = 200
        Me.cmbJupjong.Enabled = False
        Me.cmbJupjong.ForeColor = System.Drawing.Color.Black
        Me.cmbJupjong.FormattingEnabled = True
        Me.cmbJupjong.ItemHeight = 15
        Me.cmbJupjong.Location = New System.Drawing.Point(92, 26)
        Me.cmbJupjong.Name = "cmbJupjong"
        Me.cmbJupjong.Size = New System.Drawing.Size(126, 21)
        Me.cmbJupjong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbJupjong.TabIndex = 14

        'LblJupJong
        Me.LblJupJong.BackColor = System.Drawing.Color.Transparent
        Me.LblJupJong.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblJupJong.Location = New System.Drawing.Point(5, 29)
        Me.LblJupJong.Name = "LblJupJong"
        Me.LblJupJong.Size = New System.Drawing.Size(82, 18)
        Me.LblJupJong.TabIndex = 88
        Me.LblJupJong.Text = "접종코드"

        'LabelX19
        Me.LabelX19.AutoSize = True
        Me.LabelX19.BackColor = System.Drawing.Color.Transparent
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.LabelX19.Location = New System.Drawing.Point(12, 28)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(31, 18)
        Me.LabelX19.TabIndex = 114
        Me.LabelX19.Text = "조회"
        Me.LabelX19.TextAlignment = System.Drawing.StringAlignment.Center

        'txtcode
        Me.txtcode.BackColor = System.Drawing.Color.White
        Me.txtcode.Border.Class = "TextBoxBorder"
        Me.txtcode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtcode.DisabledBackColor = System.Drawing.Color.White
        Me.txtcode.ForeColor = System.Drawing.Color.Black
        Me.txtcode.Location = New System.Drawing.Point(62, 25)
        Me.txtcode.Name = "txtcode"
        Me.txtcode.PreventEnterBeep = True
        Me.txtcode.Size = New System.Drawing.Size(80, 21)
        Me.txtcode.TabIndex = 113
        Me.txtcode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center

        'SprCode
        Me.SprCode.AccessibleDescription = "spr_Condition, Sheet1, Row 0, Column 0, "
        Me.SprCode.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.SprCode.Location = New System.Drawing.Point(7, 58)
        Me.SprCode.Name = "SprCode"
        Me.SprCode.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SprCode_Sheet1})
        Me.SprCode.Size = New System.Drawing.Size(213, 112)
        Me.SprCode.TabIndex = 4

        'SprCode_Sheet1, Sheet1
        Me.SprCode_Sheet1.Reset()
        Me.SprCode_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.SprCode_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.SprCode_Sheet1.ColumnCount = 2
        Me.SprCode_Sheet1.RowCount = 0
        Me.SprCode_Sheet1.ActiveColumnIndex = -1
        Me.SprCode_Sheet1.ActiveRowIndex = -1
        Me.SprCode_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.SprCode_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.SprCode_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.SprCode_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.SprCode_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[General]
        Me.SprCode_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprCode_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.SprCode_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprCode_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.SprCode_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.SprCode_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprCode_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.SprCode_Sheet1.Columns.Get(0).Label = "코드"
        Me.SprCode_Sheet1.Columns.Get(0).Width = 66.0!
        Me.SprCode_Sheet1.Columns.Get(1).Label = "명칭"
        Me.SprCode_Sheet1.Columns.Get(1).Width = 105.0!
        Me.SprCode_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.DefaultStyle.Locked = False
        Me.SprCode_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.SprCode_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.SprCode_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.SprCode_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.SprCode_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[General]
        Me.SprCode_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.SprCode_Sheet1.RowHeader.Columns.Get(0).Width = 23.0!
        Me.SprCode_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.SprCode_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.SprCode_Sheet1.SheetCornerStyle.Locked = False
        Me.SprCode_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.SprCode_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1

        'BtncodeSeek
        Me.BtncodeSeek.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtncodeSeek.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.BtncodeSeek.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.BtncodeSeek.Location = New System.Drawing.Point(152, 25)
        Me.BtncodeSeek.Name = "BtncodeSeek"
        Me.BtncodeSeek.Size = New System.Drawing.Size(66, 21)
        Me.BtncodeSeek.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtncodeSeek.TabIndex = 115
        Me.BtncodeSeek.Text = "검색"

        '기본색
        Me.LabelX4.BackColor = System.Drawing.Color.White
        '밑줄 스타일
        Me.LabelX4.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.[Single]
        '하단 폭 조정
        Me.LabelX4.BackgroundStyle.BorderBottomWidth = 1
        '보더 색
        Me.LabelX4.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground
        '왼쪽 스타일
        Me.LabelX4.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.[Single]
        '왼쪽 폭
        Me.LabelX4.BackgroundStyle.BorderLeftWidth = 1
        '오른쪽 스타일
        Me.LabelX4.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.[Single]
        '오른쪽 폭
        Me.LabelX4.BackgroundStyle.BorderRightWidth = 1
        '위쪽스타일
        Me.LabelX4.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.[Single]
        '위쪽 폭
        Me.LabelX4.BackgroundStyle.BorderTopWidth = 1
        '타입 설정
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '위치
        Me.LabelX4.Location = New System.Drawing.Point(7, 118)
        '이름
        Me.LabelX4.Name = "LabelX4"
        '사이즈
        Me.LabelX4.Size = New System.Drawing.Size(112, 23)
        '탭인덱스
        Me.LabelX4.TabIndex = 103
        '내용
        Me.LabelX4.Text = "전송리스트 추출"
        '정렬
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center

        '캔버스 색상
        Me.PanelEx8.CanvasColor = System.Drawing.SystemColors.Control
        '스타일
        Me.PanelEx8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        '컨트롤 추가
        Me.PanelEx8.Controls.Add(Me.cmbJogun1)
        Me.PanelEx8.Controls.Add(Me.LbJogun1)
        Me.PanelEx8.Controls.Add(Me.cmbJogun)
        Me.PanelEx8.Controls.Add(Me.LabelX13)
        Me.PanelEx8.Controls.Add(Me.LabelX10)
        Me.PanelEx8.Controls.Add(Me.PanelEx9)
        Me.PanelEx8.Controls.Add(Me.dt_Receive_Endday)
        Me.PanelEx8.Controls.Add(Me.OPtIb)
        Me.PanelEx8.Controls.Add(Me.LabelX7)
        Me.PanelEx8.Controls.Add(Me.dt_Receive_startday)
        Me.PanelEx8.Controls.Add(Me.OptWE)
        Me.PanelEx8.Controls.Add(Me.OptWeib)
        Me.PanelEx8.Controls.Add(Me.LabelX9)
        Me.PanelEx8.Controls.Add(Me.LabelX8)
        Me.PanelEx8.Controls.Add(Me.LabelX6)
        Me.PanelEx8.Controls.Add(Me.cmbJinchal)
        Me.PanelEx8.Controls.Add(Me.LabelX5)
        Me.PanelEx8.Controls.Add(Me.CmbSaup)
        '사용불가배경색
        Me.PanelEx8.DisabledBackColor = System.Drawing.Color.Empty
        '포지션
        Me.PanelEx8.Location = New System.Drawing.Point(7, 128)
        '이름
        Me.PanelEx8.Name = "PanelEx8"
        '사이즈
        Me.PanelEx8.Size = New System.Drawing.Size(228, 314)
        '정렬
        Me.PanelEx8.Style.Alignment = System.Drawing.StringAlignment.Center
        '백그라운드 색감1
        Me.PanelEx8.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        '백그라운드 색감2
        Me.PanelEx8.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        '보더스타일
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        ' 보더 색상
        Me.PanelEx8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        '전경 색상
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        '그라데이션
        Me.PanelEx8.Style.GradientAngle = 90
        '탭인덱스
        Me.PanelEx8.TabIndex = 102

        '디스플레이 멤버
        Me.cmbJogun1.DisplayMember = "Text"
        '드로우다운 모드
        Me.cmbJogun1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        '사용금지
        Me.cmbJogun1.Enabled = False
        '전경 색상
        Me.cmbJogun1.ForeColor = System.Drawing.Color.Black
        '포맷 사용 여부
        Me.cmbJogun1.FormattingEnabled = True
        '아이템 높이
        Me.cmbJogun1.ItemHeight = 15
        '위치
        Me.cmbJogun1.Location = New System.Drawing.Point(92, 103)
        '이름
        Me.cmbJogun1.Name = "cmbJogun1"
        '사이즈
        Me.cmbJogun1.Size = New System.Drawing.Size(129, 21)
        '스타일
        Me.cmbJogun1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        '탭
        Me.cmbJogun1.TabIndex = 5
        ' 숨기기
        Me.cmbJogun1.Visible = False

        '배경색
        Me.LbJogun1.BackColor = System.Drawing.Color.Transparent
        '타입
        Me.LbJogun1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '폰트 굵기
        Me.LbJogun1.FontBold = True
        '위치
        Me.LbJogun1.Location = New System.Drawing.Point(5, 106)
        '이름
        Me.LbJogun1.Name = "LbJogun1"
        '사이즈
        Me.LbJogun1.Size = New System.Drawing.Size(70, 18)
        '탭인덱스
        Me.LbJogun1.TabIndex = 107
        '내용
        Me.LbJogun1.Text = "상세유형"
        '숨기기
        Me.LbJogun1.Visible = False

        '디스플레이 멤버
        Me.cmbJogun.DisplayMember = "Text"
        '드로우다운모드
        Me.cmbJogun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        '드롭다운 스타일
        Me.cmbJogun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '전경색상
        Me.cmbJogun.ForeColor = System.Drawing.Color.Black
        '포맷설정
        Me.cmbJogun.FormattingEnabled = True
        '아이템높이
        Me.cmbJogun.ItemHeight = 16
        '위치
        Me.cmbJogun.Location = New System.Drawing.Point(92, 76)
        '이름
        Me.cmbJogun.Name = "cmbJogun"
        '사이즈
        Me.cmbJogun.Size = New System.Drawing.Size(129, 22)
        '스타일
        Me.cmbJogun.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        '탭인덱스
        Me.cmbJogun.TabIndex = 4

        '배경색
        Me.LabelX13.BackColor = System.Drawing.Color.Transparent
        '타입
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '폰트 굵기
        Me.LabelX13.FontBold = True
        '위치
        Me.LabelX13.Location = New System.Drawing.Point(5, 79)
        '이름
        Me.LabelX13.Name = "LabelX13"
        '사이즈
        Me.LabelX13.Size = New System.Drawing.Size(70, 18)
        '탭인덱스
        Me.LabelX13.TabIndex = 105
        '내용
        Me.LabelX13.Text = "검색조건"

        '배경색
        Me.LabelX10.BackColor = System.Drawing.Color.LightBlue
        '밑줄스타일
        Me.LabelX10.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.[Single]
        '하단폭 조정
        Me.LabelX10.BackgroundStyle.BorderBottomWidth = 1
        '보더 색 조정
        Me.LabelX10.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground
        '왼족 스타일
        Me.LabelX10.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.[Single]
        '왼쪽폭 조정
        Me.LabelX10.BackgroundStyle.BorderLeftWidth = 1
        '오르쪽 스타일
        Me.LabelX10.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.[Single]
        '오른쪽 폭 조정
        Me.LabelX10.BackgroundStyle.BorderRightWidth = 1
        '위쪽 스타일
        Me.LabelX10.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.[Single]
        '위쪽 폭 조정
        Me.LabelX10.BackgroundStyle.BorderTopWidth = 1
        '타입 조정
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '위치
        Me.LabelX10.Location = New System.Drawing.Point(7, 224)
        '이름
        Me.LabelX10.Name = "LabelX10"
        '사이즈
        Me.LabelX10.Size = New System.Drawing.Size(80, 23)
        '탭인덱스
        Me.LabelX10.TabIndex = 104
        '내용
        Me.LabelX10.Text = "차트번호"
        '정렬
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Center

        '캔버스 색상
        Me.PanelEx9.CanvasColor = System.Drawing.SystemColors.Control
        '스타일
        Me.PanelEx9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        '컨트롤 추가
        Me.PanelEx9.Controls.Add(Me.LabelX3)
        Me.PanelEx9.Controls.Add(Me.LabelX11)
        Me.PanelEx9.Controls.Add(Me.chkChartall)
        Me.PanelEx9.Controls.Add(Me.txtEChart)
        Me.PanelEx9.Controls.Add(Me.txtSChart)
        '사용불가배경색
        Me.PanelEx9.DisabledBackColor = System.Drawing.Color.Empty
        '위치
        Me.PanelEx9.Location = New System.Drawing.Point(7, 233)
        '이름
        Me.PanelEx9.Name = "PanelEx9"
        '사이즈
        Me.PanelEx9.Size = New System.Drawing.Size(214, 71)
        '정렬
        Me.PanelEx9.Style.Alignment = System.Drawing.StringAlignment.Center
        '백그라운드 색감1
        Me.PanelEx9.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        '백그라운드 색감2
        Me.PanelEx9.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        '보더 스타일
        Me.PanelEx9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        '보더 색감
        Me.PanelEx9.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        '전경 색감
        Me.PanelEx9.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        '그라데이션
        Me.PanelEx9.Style.GradientAngle = 90
        '탭인덱스
        Me.PanelEx9.TabIndex = 99

        '타입
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '이미지 포지션
        Me.LabelX3.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        '위치
        Me.LabelX3.Location = New System.Drawing.Point(76, 45)
        '이름
        Me.LabelX3.Name = "LabelX3"
        '사이즈
        Me.LabelX3.Size = New System.Drawing.Size(32, 18)
        '탭인덱스
        Me.LabelX3.TabIndex = 14
        '내욜
        Me.LabelX3.Text = "종료"
        '정렬
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center

        '타입
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '포지션
        Me.LabelX11.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        '위치
        Me.LabelX11.Location = New System.Drawing.Point(78, 20)
        '이름
        Me.LabelX11.Name = "LabelX11"
        '사이즈
        Me.LabelX11.Size = New System.Drawing.Size(30, 18)
        '탭인덱스
        Me.LabelX11.TabIndex = 13
        '내용
        Me.LabelX11.Text = "시작"
        '정렬
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center

        '보더
        Me.chkChartall.BackgroundStyle.BorderBottomWidth = 1
        Me.chkChartall.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarCaptionBackground
        Me.chkChartall.BackgroundStyle.BorderLeftWidth = 1
        Me.chkChartall.BackgroundStyle.BorderRightWidth = 1
        Me.chkChartall.BackgroundStyle.BorderTopWidth = 1
        Me.chkChartall.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkChartall.Checked = True
        Me.chkChartall.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkChartall.CheckValue = "Y"
        Me.chkChartall.Location = New System.Drawing.Point(14, 27)
        Me.chkChartall.Name = "chkChartall"
        Me.chkChartall.Size = New System.Drawing.Size(58, 23)
        Me.chkChartall.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkChartall.TabIndex = 11
        Me.chkChartall.Text = "전체"

        '배경색
        Me.txtEChart.BackColor = System.Drawing.Color.Gainsboro
        '보더 클래스
        Me.txtEChart.Border.Class = "TextBoxBorder"
        '보더 모양
        Me.txtEChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '사용불가배경색
        Me.txtEChart.DisabledBackColor = System.Drawing.Color.Gainsboro
        '사용여부
        Me.txtEChart.Enabled = False
        '전경색
        Me.txtEChart.ForeColor = System.Drawing.Color.Black
        '위치
        Me.txtEChart.Location = New System.Drawing.Point(112, 43)
        '이름
        Me.txtEChart.Name = "txtEChart"
        '에러
        Me.txtEChart.PreventEnterBeep = True
        '사이즈
        Me.txtEChart.Size = New System.Drawing.Size(95, 21)
        '탭인덱스
        Me.txtEChart.TabIndex = 13
        '정렬형식
        Me.txtEChart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center

        '배경
        Me.txtSChart.BackColor = System.Drawing.Color.Gainsboro
        '보더클래스
        Me.txtSChart.Border.Class = "TextBoxBorder"
        '보더 모양
        Me.txtSChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '사용불가 배경
        Me.txtSChart.DisabledBackColor = System.Drawing.Color.Gainsboro
        '사용여부
        Me.txtSChart.Enabled = False
        '전경
        Me.txtSChart.ForeColor = System.Drawing.Color.Black
        '위치
        Me.txtSChart.Location = New System.Drawing.Point(112, 17)
        '이름
        Me.txtSChart.Name = "txtSChart"
        '에러 방지
        Me.txtSChart.PreventEnterBeep = True
        '사이즈
        Me.txtSChart.Size = New System.Drawing.Size(95, 21)
        '탭인덱스
        Me.txtSChart.TabIndex = 12
        '정렬
        Me.txtSChart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center

        '배경
        Me.dt_Receive_Endday.BackgroundStyle.Class = "DateTimeInputBackground"
        '보더 타입
        Me.dt_Receive_Endday.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '버튼 드로우 단축
        Me.dt_Receive_Endday.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        '드로우 다운 설정
        Me.dt_Receive_Endday.ButtonDropDown.Visible = True
        '팝업
        Me.dt_Receive_Endday.IsPopupCalendarOpen = False
        '위치
        Me.dt_Receive_Endday.Location = New System.Drawing.Point(92, 191)
        '보더타입
        Me.dt_Receive_Endday.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '가로세로 비율
        Me.dt_Receive_Endday.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        '날짜 지우기
        Me.dt_Receive_Endday.MonthCalendar.ClearButtonVisible = True
        '날짜 명령어 백그라운드 색감2
        Me.dt_Receive_Endday.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        '백그라운드 색감2의 각도
        Me.dt_Receive_Endday.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        '백그라운드 색감1
        Me.dt_Receive_Endday.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        '보더위쪽스타일
        Me.dt_Receive_Endday.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.[Single]
        '보더위쪽 색감
        Me.dt_Receive_Endday.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        '날짜명령어 백그라운드 위쪽스타일 폭
        Me.dt_Receive_Endday.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        '날짜명령어 백그라운드 스타일
        Me.dt_Receive_Endday.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '날짜 설정
        Me.dt_Receive_Endday.MonthCalendar.DisplayMonth = New Date(2017, 5, 1, 0, 0, 0, 0)
        '날짜 네비게이션 백그라운드 색감2
        Me.dt_Receive_Endday.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        '날짜 네비게이션 색감2 각도
        Me.dt_Receive_Endday.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        '날짜 네비게이션 색감1
        Me.dt_Receive_Endday.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        '날짜 보더타입
        Me.dt_Receive_Endday.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '날짜 오늘자
        Me.dt_Receive_Endday.MonthCalendar.TodayButtonVisible = True
        '날짜 이름
        Me.dt_Receive_Endday.Name = "dt_Receive_Endday"
        '날짜 사이즈
        Me.dt_Receive_Endday.Size = New System.Drawing.Size(129, 21)
        '날짜 스타일
        Me.dt_Receive_Endday.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        '날짜 탭인덱스
        Me.dt_Receive_Endday.TabIndex = 10
        '날짜 워터마크 얼라인먼트
        Me.dt_Receive_Endday.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right

        '오토사이즈
        Me.OPtIb.AutoSize = True
        '사용여부
        Me.OPtIb.Enabled = False
        '위치
        Me.OPtIb.Location = New System.Drawing.Point(125, 139)
        '이름
        Me.OPtIb.Name = "OPtIb"
        '사이즈
        Me.OPtIb.Size = New System.Drawing.Size(47, 16)
        '탭인덱스
        Me.OPtIb.TabIndex = 7
        '탭스톱
        Me.OPtIb.TabStop = True
        '내용
        Me.OPtIb.Text = "입원"
        '백그라운드 색감 수정
        Me.OPtIb.UseVisualStyleBackColor = True

        '사이즈
        Me.LabelX7.AutoSize = True
        '배경색
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        '타입
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '위치
        Me.LabelX7.Location = New System.Drawing.Point(5, 194)
        '이름
        Me.LabelX7.Name = "LabelX7"
        '사이즈
        Me.LabelX7.Size = New System.Drawing.Size(44, 18)
        '탭인덱스
        Me.LabelX7.TabIndex = 46
        '내용
        Me.LabelX7.Text = "종료일"

        '배경
        Me.dt_Receive_startday.BackgroundStyle.Class = "DateTimeInputBackground"
        '보더타입
        Me.dt_Receive_startday.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '단축
        Me.dt_Receive_startday.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dt_Receive_startday.ButtonDropDown.Visible = True
        Me.dt_Receive_startday.IsPopupCalendarOpen = False
        Me.dt_Receive_startday.Location = New System.Drawing.Point(92, 164)
        Me.dt_Receive_startday.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_Receive_startday.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_Receive_startday.MonthCalendar.ClearButtonVisible = True
        Me.dt_Receive_startday.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt_Receive_startday.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_Receive_startday.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt_Receive_startday.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.[Single]
        Me.dt_Receive_startday.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_Receive_startday.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_Receive_startday.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_Receive_startday.MonthCalendar.DisplayMonth = New Date(2017, 5, 1, 0, 0, 0, 0)
        Me.dt_Receive_startday.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_Receive_startday.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
    End Sub
End Class
