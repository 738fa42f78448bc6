Namespace ObnoNia
Partial Class frm_QA_부적합보고서관리
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'TabPage5
        '
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(841, 248)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "⊙ 부적합 조치 내용"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        '부적합조치_폐기
        '
        Me.부적합조치_폐기.AutoSize = True
        Me.부적합조치_폐기.Location = New System.Drawing.Point(181, 136)
        Me.부적합조치_폐기.Name = "부적합조치_폐기"
        Me.부적합조치_폐기.Size = New System.Drawing.Size(47, 16)
        Me.부적합조치_폐기.TabIndex = 194
        Me.부적합조치_폐기.TabStop = True
        Me.부적합조치_폐기.Text = "폐기"
        Me.부적합조치_폐기.UseVisualStyleBackColor = True
        '
        '부적합조치_특채
        '
        Me.부적합조치_특채.AutoSize = True
        Me.부적합조치_특채.Location = New System.Drawing.Point(124, 136)
        Me.부적합조치_특채.Name = "부적합조치_특채"
        Me.부적합조치_특채.Size = New System.Drawing.Size(51, 16)
        Me.부적합조치_특채.TabIndex = 193
        Me.부적합조치_특채.TabStop = True
        Me.부적합조치_특채.Text = " 특채"
        Me.부적합조치_특채.UseVisualStyleBackColor = True
        '
        '부적합조치_수리
        '
        Me.부적합조치_수리.AutoSize = True
        Me.부적합조치_수리.Location = New System.Drawing.Point(71, 136)
        Me.부적합조치_수리.Name = "부적합조치_수리"
        Me.부적합조치_수리.Size = New System.Drawing.Size(47, 16)
        Me.부적합조치_수리.TabIndex = 192
        Me.부적합조치_수리.TabStop = True
        Me.부적합조치_수리.Text = "수리"
        Me.부적합조치_수리.UseVisualStyleBackColor = True
        '
        '부적합조치_재작업
        '
        Me.부적합조치_재작업.AutoSize = True
        Me.부적합조치_재작업.Location = New System.Drawing.Point(6, 136)
        Me.부적합조치_재작업.Name = "부적합조치_재작업"
        Me.부적합조치_재작업.Size = New System.Drawing.Size(59, 16)
        Me.부적합조치_재작업.TabIndex = 191
        Me.부적합조치_재작업.TabStop = True
        Me.부적합조치_재작업.Text = "재작업"
        Me.부적합조치_재작업.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(121, 38)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 12)
        Me.Label22.TabIndex = 190
        Me.Label22.Text = "예 : 130101"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '부적합조치_내용
        '
        Me.부적합조치_내용.Location = New System.Drawing.Point(192, 8)
        Me.부적합조치_내용.Multiline = True
        Me.부적합조치_내용.Name = "부적합조치_내용"
        Me.부적합조치_내용.Size = New System.Drawing.Size(636, 122)
        Me.부적합조치_내용.TabIndex = 176
        Me.부적합조치_내용.Tag = "부적합조치_내용"
        '
        '부적합조치_작성일
        '
        Me.부적합조치_작성일.Location = New System.Drawing.Point(51, 32)
        Me.부적합조치_작성일.Name = "부적합조치_작성일"
        Me.부적합조치_작성일.Size = New System.Drawing.Size(64, 21)
        Me.부적합조치_작성일.TabIndex = 189
        Me.부적합조치_작성일.Tag = "부적합조치_작성일"
        '
        '부적합조치_부서명
        '
        Me.부적합조치_부서명.FormattingEnabled = True
        Me.부적합조치_부서명.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.부적합조치_부서명.Location = New System.Drawing.Point(51, 8)
        Me.부적합조치_부서명.Name = "부적합조치_부서명"
        Me.부적합조치_부서명.Size = New System.Drawing.Size(135, 20)
        Me.부적합조치_부서명.TabIndex = 180
        Me.부적합조치_부서명.Tag = "부적합조치_부서명"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(4, 38)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(41, 12)
        Me.Label23.TabIndex = 188
        Me.Label23.Text = "작성일"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(4, 11)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 12)
        Me.Label24.TabIndex = 178
        Me.Label24.Text = "부서명"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '부적합조치_승인자
        '
        Me.부적합조치_승인자.FormattingEnabled = True
        Me.부적합조치_승인자.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.부적합조치_승인자.Location = New System.Drawing.Point(51, 110)
        Me.부적합조치_승인자.Name = "부적합조치_승인자"
        Me.부적합조치_승인자.Size = New System.Drawing.Size(135, 20)
        Me.부적합조치_승인자.TabIndex = 187
        Me.부적합조치_승인자.Tag = "부적합조치_승인자"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(4, 61)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(41, 12)
        Me.Label25.TabIndex = 181
        Me.Label25.Text = "작성자"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(4, 111)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(41, 12)
        Me.Label26.TabIndex = 186
        Me.Label26.Text = "승인자"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '부적합조치_작성자
        '
        Me.부적합조치_작성자.FormattingEnabled = True
        Me.부적합조치_작성자.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.부적합조치_작성자.Location = New System.Drawing.Point(51, 58)
        Me.부적합조치_작성자.Name = "부적합조치_작성자"
        Me.부적합조치_작성자.Size = New System.Drawing.Size(135, 20)
        Me.부적합조치_작성자.TabIndex = 183
        Me.부적합조치_작성자.Tag = "부적합조치_작성자"
        '
        '부적합조치_검토자
        '
        Me.부적합조치_검토자.FormattingEnabled = True
        Me.부적합조치_검토자.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.부적합조치_검토자.Location = New System.Drawing.Point(51, 84)
        Me.부적합조치_검토자.Name = "부적합조치_검토자"
        Me.부적합조치_검토자.Size = New System.Drawing.Size(135, 20)
        Me.부적합조치_검토자.TabIndex = 185
        Me.부적합조치_검토자.Tag = "부적합조치_검토자"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(4, 87)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(41, 12)
        Me.Label27.TabIndex = 184
        Me.Label27.Text = "검토자"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.재검사_불합격)
        Me.TabPage6.Controls.Add(Me.재검사_합격)
        Me.TabPage6.Controls.Add(Me.Label28)
        Me.TabPage6.Controls.Add(Me.재검사_내용)
        Me.TabPage6.Controls.Add(Me.재검사_작성일)
        Me.TabPage6.Controls.Add(Me.재검사_부서명)
        Me.TabPage6.Controls.Add(Me.Label29)
        Me.TabPage6.Controls.Add(Me.Label30)
        Me.TabPage6.Controls.Add(Me.재검사_승인자)
        Me.TabPage6.Controls.Add(Me.Label31)
        Me.TabPage6.Controls.Add(Me.Label32)
        Me.TabPage6.Controls.Add(Me.재검사_작성자)
        Me.TabPage6.Controls.Add(Me.재검사_검토자)
        Me.TabPage6.Controls.Add(Me.Label33)
        Me.TabPage6.Location = New System.Drawing.Point(4, 21)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(841, 248)
        Me.TabPage6.TabIndex = 3
        Me.TabPage6.Text = "⊙ 재검사"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        '재검사_불합격
        '
        Me.재검사_불합격.AutoSize = True
        Me.재검사_불합격.Location = New System.Drawing.Point(71, 136)
        Me.재검사_불합격.Name = "재검사_불합격"
        Me.재검사_불합격.Size = New System.Drawing.Size(59, 16)
        Me.재검사_불합격.TabIndex = 192
        Me.재검사_불합격.TabStop = True
        Me.재검사_불합격.Text = "불합격"
        Me.재검사_불합격.UseVisualStyleBackColor = True
        '
        '재검사_합격
        '
        Me.재검사_합격.AutoSize = True
        Me.재검사_합격.Location = New System.Drawing.Point(6, 136)
        Me.재검사_합격.Name = "재검사_합격"
        Me.재검사_합격.Size = New System.Drawing.Size(47, 16)
        Me.재검사_합격.TabIndex = 191
        Me.재검사_합격.TabStop = True
        Me.재검사_합격.Text = "합격"
        Me.재검사_합격.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(121, 38)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 12)
        Me.Label28.TabIndex = 190
        Me.Label28.Text = "예 : 130101"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '재검사_내용
        '
        Me.재검사_내용.Location = New System.Drawing.Point(192, 8)
        Me.재검사_내용.Multiline = True
        Me.재검사_내용.Name = "재검사_내용"
        Me.재검사_내용.Size = New System.Drawing.Size(647, 122)
        Me.재검사_내용.TabIndex = 176
        Me.재검사_내용.Tag = "재검사_내용"
        '
        '재검사_작성일
        '
        Me.재검사_작성일.Location = New System.Drawing.Point(51, 32)
        Me.재검사_작성일.Name = "재검사_작성일"
        Me.재검사_작성일.Size = New System.Drawing.Size(64, 21)
        Me.재검사_작성일.TabIndex = 189
        Me.재검사_작성일.Tag = "재검사_작성일"
        '
        '재검사_부서명
        '
        Me.재검사_부서명.FormattingEnabled = True
        Me.재검사_부서명.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.재검사_부서명.Location = New System.Drawing.Point(51, 8)
        Me.재검사_부서명.Name = "재검사_부서명"
        Me.재검사_부서명.Size = New System.Drawing.Size(135, 20)
        Me.재검사_부서명.TabIndex = 180
        Me.재검사_부서명.Tag = "재검사_부서명"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(4, 38)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(41, 12)
        Me.Label29.TabIndex = 188
        Me.Label29.Text = "작성일"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(4, 11)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(41, 12)
        Me.Label30.TabIndex = 178
        Me.Label30.Text = "부서명"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '재검사_승인자
        '
        Me.재검사_승인자.FormattingEnabled = True
        Me.재검사_승인자.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.재검사_승인자.Location = New System.Drawing.Point(51, 110)
        Me.재검사_승인자.Name = "재검사_승인자"
        Me.재검사_승인자.Size = New System.Drawing.Size(135, 20)
        Me.재검사_승인자.TabIndex = 187
        Me.재검사_승인자.Tag = "재검사_승인자"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(4, 61)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(41, 12)
        Me.Label31.TabIndex = 181
        Me.Label31.Text = "작성자"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(4, 111)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(41, 12)
        Me.Label32.TabIndex = 186
        Me.Label32.Text = "승인자"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '재검사_작성자
        '
        Me.재검사_작성자.FormattingEnabled = True
        Me.재검사_작성자.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.재검사_작성자.Location = New System.Drawing.Point(51, 58)
        Me.재검사_작성자.Name = "재검사_작성자"
        Me.재검사_작성자.Size = New System.Drawing.Size(135, 20)
        Me.재검사_작성자.TabIndex = 183
        Me.재검사_작성자.Tag = "재검사_작성자"
        '
        '재검사_검토자
        '
        Me.재검사_검토자.FormattingEnabled = True
        Me.재검사_검토자.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.재검사_검토자.Location = New System.Drawing.Point(51, 84)
        Me.재검사_검토자.Name = "재검사_검토자"
        Me.재검사_검토자.Size = New System.Drawing.Size(135, 20)
        Me.재검사_검토자.TabIndex = 185
        Me.재검사_검토자.Tag = "재검사_검토자"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(4, 87)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(41, 12)
        Me.Label33.TabIndex = 184
        Me.Label33.Text = "검토자"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage19
        '
        Me.TabPage19.Controls.Add(Me.UploadPannel)
        Me.TabPage19.Controls.Add(Me.부적합_첨부폴더)
        Me.TabPage19.Controls.Add(Me.부적합_첨부화일삭제)
        Me.TabPage19.Controls.Add(Me.부적합_첨부화일)
        Me.TabPage19.Controls.Add(Me.부적합_첨부화일저장)
        Me.TabPage19.Controls.Add(Me.부적합_전체열기)
        Me.TabPage19.Controls.Add(Me.부적합_첨부화일추가)
        Me.TabPage19.Controls.Add(Me.Label131)
        Me.TabPage19.Location = New System.Drawing.Point(4, 21)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Size = New System.Drawing.Size(841, 248)
        Me.TabPage19.TabIndex = 4
        Me.TabPage19.Text = "첨부화일"
        Me.TabPage19.UseVisualStyleBackColor = True
        '
        'UploadPannel
        '
        Me.UploadPannel.Location = New System.Drawing.Point(11, 6)
        Me.UploadPannel.Name = "UploadPannel"
        Me.UploadPannel.Size = New System.Drawing.Size(452, 242)
        Me.UploadPannel.TabIndex = 256
        Me.UploadPannel.Visible = False
        '
        '부적합_첨부폴더
        '
        Me.부적합_첨부폴더.ForeColor = System.Drawing.Color.Red
        Me.부적합_첨부폴더.Location = New System.Drawing.Point(580, 21)
        Me.부적합_첨부폴더.Name = "부적합_첨부폴더"
        Me.부적합_첨부폴더.Size = New System.Drawing.Size(119, 33)
        Me.부적합_첨부폴더.TabIndex = 183
        Me.부적합_첨부폴더.TabStop = False
        Me.부적합_첨부폴더.Text = "첨부화일폴더열기"
        Me.부적합_첨부폴더.UseVisualStyleBackColor = True
        Me.부적합_첨부폴더.Visible = False
        '
        '부적합_첨부화일삭제
        '
        Me.부적합_첨부화일삭제.ForeColor = System.Drawing.Color.Red
        Me.부적합_첨부화일삭제.Location = New System.Drawing.Point(580, 84)
        Me.부적합_첨부화일삭제.Name = "부적합_첨부화일삭제"
        Me.부적합_첨부화일삭제.Size = New System.Drawing.Size(119, 33)
        Me.부적합_첨부화일삭제.TabIndex = 182
        Me.부적합_첨부화일삭제.TabStop = False
        Me.부적합_첨부화일삭제.Text = "첨부화일삭제"
        Me.부적합_첨부화일삭제.UseVisualStyleBackColor = True
        Me.부적합_첨부화일삭제.Visible = False
        '
        '부적합_첨부화일
        '
        Me.부적합_첨부화일.FormattingEnabled = True
        Me.부적합_첨부화일.ItemHeight = 12
        Me.부적합_첨부화일.Location = New System.Drawing.Point(297, 10)
        Me.부적합_첨부화일.Name = "부적합_첨부화일"
        Me.부적합_첨부화일.Size = New System.Drawing.Size(277, 112)
        Me.부적합_첨부화일.TabIndex = 181
        Me.부적합_첨부화일.Visible = False
        '
        '부적합_첨부화일저장
        '
        Me.부적합_첨부화일저장.ForeColor = System.Drawing.Color.Blue
        Me.부적합_첨부화일저장.Location = New System.Drawing.Point(11, 84)
        Me.부적합_첨부화일저장.Name = "부적합_첨부화일저장"
        Me.부적합_첨부화일저장.Size = New System.Drawing.Size(119, 33)
        Me.부적합_첨부화일저장.TabIndex = 180
        Me.부적합_첨부화일저장.TabStop = False
        Me.부적합_첨부화일저장.Text = "첨부화일등록"
        Me.부적합_첨부화일저장.UseVisualStyleBackColor = True
        '
        '부적합_전체열기
        '
        Me.부적합_전체열기.ForeColor = System.Drawing.Color.Blue
        Me.부적합_전체열기.Location = New System.Drawing.Point(168, 84)
        Me.부적합_전체열기.Name = "부적합_전체열기"
        Me.부적합_전체열기.Size = New System.Drawing.Size(119, 33)
        Me.부적합_전체열기.TabIndex = 179
        Me.부적합_전체열기.TabStop = False
        Me.부적합_전체열기.Text = "첨부화일전체열기"
        Me.부적합_전체열기.UseVisualStyleBackColor = True
        '
        '부적합_첨부화일추가
        '
        Me.부적합_첨부화일추가.ForeColor = System.Drawing.Color.Blue
        Me.부적합_첨부화일추가.Location = New System.Drawing.Point(10, 45)
        Me.부적합_첨부화일추가.Name = "부적합_첨부화일추가"
        Me.부적합_첨부화일추가.Size = New System.Drawing.Size(120, 33)
        Me.부적합_첨부화일추가.TabIndex = 178
        Me.부적합_첨부화일추가.TabStop = False
        Me.부적합_첨부화일추가.Text = "첨부화일추가"
        Me.부적합_첨부화일추가.UseVisualStyleBackColor = True
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.ForeColor = System.Drawing.Color.Blue
        Me.Label131.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label131.Location = New System.Drawing.Point(9, 10)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(173, 24)
        Me.Label131.TabIndex = 177
        Me.Label131.Text = "첨부화일추가로 화일을 추가후" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "첨부화일 등록으로 저장하세요."
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupMAIN
        '
        Me.GroupMAIN.Controls.Add(Me.발생공정)
        Me.GroupMAIN.Controls.Add(Me.Label133)
        Me.GroupMAIN.Controls.Add(Me.불량수)
        Me.GroupMAIN.Controls.Add(Me.Label15)
        Me.GroupMAIN.Controls.Add(Me.고객명)
        Me.GroupMAIN.Controls.Add(Me.Label14)
        Me.GroupMAIN.Controls.Add(Me.수량)
        Me.GroupMAIN.Controls.Add(Me.Label13)
        Me.GroupMAIN.Controls.Add(Me.제작지시번호)
        Me.GroupMAIN.Controls.Add(Me.Label12)
        Me.GroupMAIN.Controls.Add(Me.Label11)
        Me.GroupMAIN.Controls.Add(Me.품명)
        Me.GroupMAIN.Controls.Add(Me.Label10)
        Me.GroupMAIN.Controls.Add(Me.부적합번호)
        Me.GroupMAIN.Controls.Add(Me.Label8)
        Me.GroupMAIN.Controls.Add(Me.발생일)
        Me.GroupMAIN.Controls.Add(Me.Label6)
        Me.GroupMAIN.Location = New System.Drawing.Point(17, 3)
        Me.GroupMAIN.Name = "GroupMAIN"
        Me.GroupMAIN.Size = New System.Drawing.Size(851, 83)
        Me.GroupMAIN.TabIndex = 0
        Me.GroupMAIN.TabStop = False
        Me.GroupMAIN.Text = "부적합보고서"
        '
        '발생공정
        '
        Me.발생공정.Location = New System.Drawing.Point(566, 43)
        Me.발생공정.Name = "발생공정"
        Me.발생공정.Size = New System.Drawing.Size(160, 21)
        Me.발생공정.TabIndex = 156
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(507, 49)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(53, 12)
        Me.Label133.TabIndex = 155
        Me.Label133.Text = "발생공정"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '불량수
        '
        Me.불량수.Location = New System.Drawing.Point(786, 43)
        Me.불량수.Name = "불량수"
        Me.불량수.Size = New System.Drawing.Size(51, 21)
        Me.불량수.TabIndex = 154
        Me.불량수.Tag = "불량수"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(732, 50)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 153
        Me.Label15.Text = "불량수"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '고객명
        '
        Me.고객명.FormattingEnabled = True
        Me.고객명.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.고객명.Location = New System.Drawing.Point(566, 19)
        Me.고객명.Name = "고객명"
        Me.고객명.Size = New System.Drawing.Size(160, 20)
        Me.고객명.TabIndex = 152
        Me.고객명.Tag = "고객명"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(519, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 12)
        Me.Label14.TabIndex = 151
        Me.Label14.Text = "고객명"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '수량
        '
        Me.수량.Location = New System.Drawing.Point(786, 16)
        Me.수량.Name = "수량"
        Me.수량.Size = New System.Drawing.Size(51, 21)
        Me.수량.TabIndex = 150
        Me.수량.Tag = "수량"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(732, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 149
        Me.Label13.Text = "수량"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '제작지시번호
        '
        Me.제작지시번호.Location = New System.Drawing.Point(323, 43)
        Me.제작지시번호.Name = "제작지시번호"
        Me.제작지시번호.Size = New System.Drawing.Size(180, 21)
        Me.제작지시번호.TabIndex = 148
        Me.제작지시번호.Tag = "제작지시번호"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(240, 46)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 12)
        Me.Label12.TabIndex = 147
        Me.Label12.Text = "제작지시번호"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(166, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 12)
        Me.Label11.TabIndex = 146
        Me.Label11.Text = "예 : 130101"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '품명
        '
        Me.품명.Location = New System.Drawing.Point(323, 16)
        Me.품명.Name = "품명"
        Me.품명.Size = New System.Drawing.Size(180, 21)
        Me.품명.TabIndex = 145
        Me.품명.Tag = "품명"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(240, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 144
        Me.Label10.Text = "품명"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '부적합번호
        '
        Me.부적합번호.Enabled = False
        Me.부적합번호.Location = New System.Drawing.Point(93, 16)
        Me.부적합번호.Name = "부적합번호"
        Me.부적합번호.Size = New System.Drawing.Size(67, 21)
        Me.부적합번호.TabIndex = 140
        Me.부적합번호.Tag = "부적합번호"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 12)
        Me.Label8.TabIndex = 139
        Me.Label8.Text = "부적합번호"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '발생일
        '
        Me.발생일.Location = New System.Drawing.Point(93, 43)
        Me.발생일.Name = "발생일"
        Me.발생일.Size = New System.Drawing.Size(67, 21)
        Me.발생일.TabIndex = 138
        Me.발생일.Tag = "발생일"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 137
        Me.Label6.Text = "발생일"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SplitContainer7)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1008, 617)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "시정조치보고서"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SplitContainer7
        '
        Me.SplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer7.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer7.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer7.Name = "SplitContainer7"
        Me.SplitContainer7.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer7.Panel1
        '
        Me.SplitContainer7.Panel1.Controls.Add(Me.BT_EXCELL_시정조치)
        Me.SplitContainer7.Panel1.Controls.Add(Me.조치기한_검색)
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label119)
        Me.SplitContainer7.Panel1.Controls.Add(Me.책임부서명_검색)
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label120)
        Me.SplitContainer7.Panel1.Controls.Add(Me.동기_기타_검색)
        Me.SplitContainer7.Panel1.Controls.Add(Me.동기_현장감시_검색)
        Me.SplitContainer7.Panel1.Controls.Add(Me.동기_품질검사_검색)
        Me.SplitContainer7.Panel1.Controls.Add(Me.시정조치번호_검색)
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label118)
        Me.SplitContainer7.Panel1.Controls.Add(Me.제목_검색)
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label121)
        Me.SplitContainer7.Panel1.Controls.Add(Me.YYMM_END_시정)
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label123)
        Me.SplitContainer7.Panel1.Controls.Add(Me.YYMM_START_시정)
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label124)
        Me.SplitContainer7.Panel1.Controls.Add(Me.BT_SEARCH_시정조치)
        '
        'SplitContainer7.Panel2
        '
        Me.SplitContainer7.Panel2.Controls.Add(Me.SplitContainer8)
        Me.SplitContainer7.Size = New System.Drawing.Size(1002, 611)
        Me.SplitContainer7.SplitterDistance = 54
        Me.SplitContainer7.TabIndex = 2
        '
        'BT_EXCELL_시정조치
        '
        Me.BT_EXCELL_시정조치.Location = New System.Drawing.Point(826, 17)
        Me.BT_EXCELL_시정조치.Name = "BT_EXCELL_시정조치"
        Me.BT_EXCELL_시정조치.Size = New System.Drawing.Size(95, 30)
        Me.BT_EXCELL_시정조치.TabIndex = 185
        Me.BT_EXCELL_시정조치.Text = "엑셀출력"
        Me.BT_EXCELL_시정조치.UseVisualStyleBackColor = True
        '
        '조치기한_검색
        '
        Me.조치기한_검색.Location = New System.Drawing.Point(537, 31)
        Me.조치기한_검색.Name = "조치기한_검색"
        Me.조치기한_검색.Size = New System.Drawing.Size(67, 21)
        Me.조치기한_검색.TabIndex = 184
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(439, 35)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(99, 12)
        Me.Label119.TabIndex = 183
        Me.Label119.Text = "조치기한(130101)"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '책임부서명_검색
        '
        Me.책임부서명_검색.FormattingEnabled = True
        Me.책임부서명_검색.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.책임부서명_검색.Location = New System.Drawing.Point(513, 4)
        Me.책임부서명_검색.Name = "책임부서명_검색"
        Me.책임부서명_검색.Size = New System.Drawing.Size(135, 20)
        Me.책임부서명_검색.TabIndex = 182
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(442, 7)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(65, 12)
        Me.Label120.TabIndex = 181
        Me.Label120.Text = "책임부서명"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '동기_기타_검색
        '
        Me.동기_기타_검색.AutoSize = True
        Me.동기_기타_검색.Location = New System.Drawing.Point(347, 33)
        Me.동기_기타_검색.Name = "동기_기타_검색"
        Me.동기_기타_검색.Size = New System.Drawing.Size(47, 16)
        Me.동기_기타_검색.TabIndex = 180
        Me.동기_기타_검색.TabStop = True
        Me.동기_기타_검색.Text = "기타"
        Me.동기_기타_검색.UseVisualStyleBackColor = True
        '
        '동기_현장감시_검색
        '
        Me.동기_현장감시_검색.AutoSize = True
        Me.동기_현장감시_검색.Location = New System.Drawing.Point(272, 33)
        Me.동기_현장감시_검색.Name = "동기_현장감시_검색"
        Me.동기_현장감시_검색.Size = New System.Drawing.Size(71, 16)
        Me.동기_현장감시_검색.TabIndex = 179
        Me.동기_현장감시_검색.TabStop = True
        Me.동기_현장감시_검색.Text = "현장감시"
        Me.동기_현장감시_검색.UseVisualStyleBackColor = True
        '
        '동기_품질검사_검색
        '
        Me.동기_품질검사_검색.AutoSize = True
        Me.동기_품질검사_검색.Location = New System.Drawing.Point(202, 33)
        Me.동기_품질검사_검색.Name = "동기_품질검사_검색"
        Me.동기_품질검사_검색.Size = New System.Drawing.Size(71, 16)
        Me.동기_품질검사_검색.TabIndex = 178
        Me.동기_품질검사_검색.TabStop = True
        Me.동기_품질검사_검색.Text = "품질감사"
        Me.동기_품질검사_검색.UseVisualStyleBackColor = True
        '
        '시정조치번호_검색
        '
        Me.시정조치번호_검색.Location = New System.Drawing.Point(98, 8)
        Me.시정조치번호_검색.Name = "시정조치번호_검색"
        Me.시정조치번호_검색.Size = New System.Drawing.Size(94, 21)
        Me.시정조치번호_검색.TabIndex = 149
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(15, 11)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(77, 12)
        Me.Label118.TabIndex = 148
        Me.Label118.Text = "시정조치번호"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '제목_검색
        '
        Me.제목_검색.Location = New System.Drawing.Point(50, 31)
        Me.제목_검색.Name = "제목_검색"
        Me.제목_검색.Size = New System.Drawing.Size(142, 21)
        Me.제목_검색.TabIndex = 143
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(15, 35)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(29, 12)
        Me.Label121.TabIndex = 142
        Me.Label121.Text = "제목"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'YYMM_END_시정
        '
        Me.YYMM_END_시정.Location = New System.Drawing.Point(365, 3)
        Me.YYMM_END_시정.Name = "YYMM_END_시정"
        Me.YYMM_END_시정.Size = New System.Drawing.Size(67, 21)
        Me.YYMM_END_시정.TabIndex = 138
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(345, 7)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(14, 12)
        Me.Label123.TabIndex = 137
        Me.Label123.Text = "~"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'YYMM_START_시정
        '
        Me.YYMM_START_시정.Location = New System.Drawing.Point(272, 3)
        Me.YYMM_START_시정.Name = "YYMM_START_시정"
        Me.YYMM_START_시정.Size = New System.Drawing.Size(67, 21)
        Me.YYMM_START_시정.TabIndex = 136
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(198, 7)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(63, 12)
        Me.Label124.TabIndex = 135
        Me.Label124.Text = "년월(1209)"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BT_SEARCH_시정조치
        '
        Me.BT_SEARCH_시정조치.Location = New System.Drawing.Point(703, 17)
        Me.BT_SEARCH_시정조치.Name = "BT_SEARCH_시정조치"
        Me.BT_SEARCH_시정조치.Size = New System.Drawing.Size(95, 30)
        Me.BT_SEARCH_시정조치.TabIndex = 134
        Me.BT_SEARCH_시정조치.Text = "검색"
        Me.BT_SEARCH_시정조치.UseVisualStyleBackColor = True
        '
        'SplitContainer8
        '
        Me.SplitContainer8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer8.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer8.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer8.Name = "SplitContainer8"
        Me.SplitContainer8.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer8.Panel1
        '
        Me.SplitContainer8.Panel1.Controls.Add(Me.DataGridView시정조치)
        '
        'SplitContainer8.Panel2
        '
        Me.SplitContainer8.Panel2.Controls.Add(Me.시정조치열기)
        Me.SplitContainer8.Panel2.Controls.Add(Me.BTN_DELETE_시정조치)
        Me.SplitContainer8.Panel2.Controls.Add(Me.BT_UPDATE_시정조치)
        Me.SplitContainer8.Panel2.Controls.Add(Me.btADD_시정조치)
        Me.SplitContainer8.Panel2.Controls.Add(Me.시정조치작성)
        Me.SplitContainer8.Panel2.Controls.Add(Me.TabControl5)
        Me.SplitContainer8.Panel2.Controls.Add(Me.GroupBox3)
        Me.SplitContainer8.Size = New System.Drawing.Size(1002, 553)
        Me.SplitContainer8.SplitterDistance = 159
        Me.SplitContainer8.TabIndex = 85
        '
        'DataGridView시정조치
        '
        Me.DataGridView시정조치.AllowUserToAddRows = False
        Me.DataGridView시정조치.AllowUserToDeleteRows = False
        Me.DataGridView시정조치.AllowUserToOrderColumns = True
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView시정조치.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridView시정조치.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView시정조치.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView시정조치.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView시정조치.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridView시정조치.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView시정조치.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridView시정조치.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView시정조치.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView시정조치.MultiSelect = False
        Me.DataGridView시정조치.Name = "DataGridView시정조치"
        Me.DataGridView시정조치.ReadOnly = True
        Me.DataGridView시정조치.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView시정조치.RowHeadersVisible = False
        Me.DataGridView시정조치.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView시정조치.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView시정조치.RowTemplate.Height = 23
        Me.DataGridView시정조치.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView시정조치.Size = New System.Drawing.Size(1002, 159)
        Me.DataGridView시정조치.TabIndex = 84
        '
        '시정조치열기
        '
        Me.시정조치열기.Location = New System.Drawing.Point(886, 236)
        Me.시정조치열기.Name = "시정조치열기"
        Me.시정조치열기.Size = New System.Drawing.Size(95, 30)
        Me.시정조치열기.TabIndex = 178
        Me.시정조치열기.Text = "문서열기"
        Me.시정조치열기.UseVisualStyleBackColor = True
        '
        'BTN_DELETE_시정조치
        '
        Me.BTN_DELETE_시정조치.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BTN_DELETE_시정조치.Location = New System.Drawing.Point(883, 117)
        Me.BTN_DELETE_시정조치.Name = "BTN_DELETE_시정조치"
        Me.BTN_DELETE_시정조치.Size = New System.Drawing.Size(98, 34)
        Me.BTN_DELETE_시정조치.TabIndex = 177
        Me.BTN_DELETE_시정조치.Text = "삭제"
        Me.BTN_DELETE_시정조치.UseVisualStyleBackColor = False
        '
        'BT_UPDATE_시정조치
        '
        Me.BT_UPDATE_시정조치.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BT_UPDATE_시정조치.Location = New System.Drawing.Point(883, 56)
        Me.BT_UPDATE_시정조치.Name = "BT_UPDATE_시정조치"
        Me.BT_UPDATE_시정조치.Size = New System.Drawing.Size(98, 34)
        Me.BT_UPDATE_시정조치.TabIndex = 176
        Me.BT_UPDATE_시정조치.Text = "수정등록"
        Me.BT_UPDATE_시정조치.UseVisualStyleBackColor = False
        '
        'btADD_시정조치
        '
        Me.btADD_시정조치.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btADD_시정조치.Location = New System.Drawing.Point(883, 12)
        Me.btADD_시정조치.Name = "btADD_시정조치"
        Me.btADD_시정조치.Size = New System.Drawing.Size(98, 34)
        Me.btADD_시정조치.TabIndex = 175
        Me.btADD_시정조치.Text = "신규추가"
        Me.btADD_시정조치.UseVisualStyleBackColor = False
        '
        '시정조치작성
        '
        Me.시정조치작성.Location = New System.Drawing.Point(886, 272)
        Me.시정조치작성.Name = "시정조치작성"
        Me.시정조치작성.Size = New System.Drawing.Size(95, 30)
        Me.시정조치작성.TabIndex = 171
        Me.시정조치작성.Text = "작성"
        Me.시정조치작성.UseVisualStyleBackColor = True
        '
        'TabControl5
        '
        Me.TabControl5.Controls.Add(Me.TabPage7)
        Me.TabControl5.Controls.Add(Me.TabPage16)
        Me.TabControl5.Controls.Add(Me.TabPage17)
        Me.TabControl5.Controls.Add(Me.TabPage18)
        Me.TabControl5.Controls.Add(Me.TabPage20)
        Me.TabControl5.Location = New System.Drawing.Point(19, 122)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(858, 227)
        Me.TabControl5.TabIndex = 169
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.지적내용)
        Me.TabPage7.Location = New System.Drawing.Point(4, 21)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(850, 160)
        Me.TabPage7.TabIndex = 0
        Me.TabPage7.Text = "지적내용"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        '지적내용
        '
        Me.지적내용.Dock = System.Windows.Forms.DockStyle.Fill
        Me.지적내용.Location = New System.Drawing.Point(3, 3)
        Me.지적내용.Multiline = True
        Me.지적내용.Name = "지적내용"
        Me.지적내용.Size = New System.Drawing.Size(844, 154)
        Me.지적내용.TabIndex = 177
        '
        'TabPage16
        '
        Me.TabPage16.Controls.Add(Me.DataGridView시정조치_LIST)
        Me.TabPage16.Location = New System.Drawing.Point(4, 21)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage16.Size = New System.Drawing.Size(850, 160)
        Me.TabPage16.TabIndex = 1
        Me.TabPage16.Text = "시정권고사항"
        Me.TabPage16.UseVisualStyleBackColor = True
        '
        'DataGridView시정조치_LIST
        '
        Me.DataGridView시정조치_LIST.AllowUserToOrderColumns = True
        ' DataGridView시정조치_LIST keeps AutoSizeColumnsMode None: Mono's grid cannot bind a table into an editable grid that sizes its columns.
        Me.DataGridView시정조치_LIST.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView시정조치_LIST.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView시정조치_LIST.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView시정조치_LIST.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView시정조치_LIST.Name = "DataGridView시정조치_LIST"
        Me.DataGridView시정조치_LIST.RowHeadersWidth = 30
        Me.DataGridView시정조치_LIST.RowTemplate.Height = 23
        Me.DataGridView시정조치_LIST.Size = New System.Drawing.Size(844, 154)
        Me.DataGridView시정조치_LIST.TabIndex = 19
        '
        'TabPage17
        '
        Me.TabPage17.Controls.Add(Me.완료내용)
        Me.TabPage17.Location = New System.Drawing.Point(4, 21)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Size = New System.Drawing.Size(850, 160)
        Me.TabPage17.TabIndex = 2
        Me.TabPage17.Text = "완료내용"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        '완료내용
        '
        Me.완료내용.Dock = System.Windows.Forms.DockStyle.Fill
        Me.완료내용.Location = New System.Drawing.Point(0, 0)
        Me.완료내용.Multiline = True
        Me.완료내용.Name = "완료내용"
        Me.완료내용.Size = New System.Drawing.Size(850, 160)
        Me.완료내용.TabIndex = 178
        '
        'TabPage18
        '
        Me.TabPage18.Controls.Add(Me.작성자)
        Me.TabPage18.Controls.Add(Me.승인자)
        Me.TabPage18.Controls.Add(Me.Label137)
        Me.TabPage18.Controls.Add(Me.Label135)
        Me.TabPage18.Controls.Add(Me.승인일자)
        Me.TabPage18.Controls.Add(Me.Label136)
        Me.TabPage18.Controls.Add(Me.확인부서)
        Me.TabPage18.Controls.Add(Me.Label127)
        Me.TabPage18.Controls.Add(Me.Label129)
        Me.TabPage18.Controls.Add(Me.확인일자)
        Me.TabPage18.Controls.Add(Me.Label130)
        Me.TabPage18.Controls.Add(Me.결과_불만족)
        Me.TabPage18.Controls.Add(Me.결과_만족)
        Me.TabPage18.Controls.Add(Me.회신부서명)
        Me.TabPage18.Controls.Add(Me.Label128)
        Me.TabPage18.Controls.Add(Me.Label125)
        Me.TabPage18.Controls.Add(Me.회신일자)
        Me.TabPage18.Controls.Add(Me.Label126)
        Me.TabPage18.Controls.Add(Me.Label143)
        Me.TabPage18.Controls.Add(Me.작성일자)
        Me.TabPage18.Controls.Add(Me.Label144)
        Me.TabPage18.Controls.Add(Me.Label146)
        Me.TabPage18.Location = New System.Drawing.Point(4, 21)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Size = New System.Drawing.Size(850, 160)
        Me.TabPage18.TabIndex = 3
        Me.TabPage18.Text = "작성"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        '작성자
        '
        Me.작성자.Location = New System.Drawing.Point(75, 30)
        Me.작성자.Name = "작성자"
        Me.작성자.Size = New System.Drawing.Size(64, 21)
        Me.작성자.TabIndex = 226
        '
        '승인자
        '
        Me.승인자.Location = New System.Drawing.Point(398, 126)
        Me.승인자.Name = "승인자"
        Me.승인자.Size = New System.Drawing.Size(64, 21)
        Me.승인자.TabIndex = 225
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(351, 129)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(41, 12)
        Me.Label137.TabIndex = 224
        Me.Label137.Text = "승인자"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(468, 103)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(65, 12)
        Me.Label135.TabIndex = 223
        Me.Label135.Text = "예 : 130101"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '승인일자
        '
        Me.승인일자.Location = New System.Drawing.Point(398, 99)
        Me.승인일자.Name = "승인일자"
        Me.승인일자.Size = New System.Drawing.Size(64, 21)
        Me.승인일자.TabIndex = 222
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(339, 105)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(53, 12)
        Me.Label136.TabIndex = 221
        Me.Label136.Text = "승인일자"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '확인부서
        '
        Me.확인부서.FormattingEnabled = True
        Me.확인부서.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.확인부서.Location = New System.Drawing.Point(398, 39)
        Me.확인부서.Name = "확인부서"
        Me.확인부서.Size = New System.Drawing.Size(135, 20)
        Me.확인부서.TabIndex = 220
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(339, 42)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(41, 12)
        Me.Label127.TabIndex = 219
        Me.Label127.Text = "부서명"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(468, 13)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(65, 12)
        Me.Label129.TabIndex = 218
        Me.Label129.Text = "예 : 130101"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '확인일자
        '
        Me.확인일자.Location = New System.Drawing.Point(398, 9)
        Me.확인일자.Name = "확인일자"
        Me.확인일자.Size = New System.Drawing.Size(64, 21)
        Me.확인일자.TabIndex = 217
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(339, 15)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(53, 12)
        Me.Label130.TabIndex = 216
        Me.Label130.Text = "확인일자"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '결과_불만족
        '
        Me.결과_불만족.AutoSize = True
        Me.결과_불만족.Location = New System.Drawing.Point(463, 65)
        Me.결과_불만족.Name = "결과_불만족"
        Me.결과_불만족.Size = New System.Drawing.Size(59, 16)
        Me.결과_불만족.TabIndex = 215
        Me.결과_불만족.TabStop = True
        Me.결과_불만족.Text = "불만족"
        Me.결과_불만족.UseVisualStyleBackColor = True
        '
        '결과_만족
        '
        Me.결과_만족.AutoSize = True
        Me.결과_만족.Location = New System.Drawing.Point(398, 65)
        Me.결과_만족.Name = "결과_만족"
        Me.결과_만족.Size = New System.Drawing.Size(47, 16)
        Me.결과_만족.TabIndex = 214
        Me.결과_만족.TabStop = True
        Me.결과_만족.Text = "만족"
        Me.결과_만족.UseVisualStyleBackColor = True
        '
        '회신부서명
        '
        Me.회신부서명.FormattingEnabled = True
        Me.회신부서명.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.회신부서명.Location = New System.Drawing.Point(67, 111)
        Me.회신부서명.Name = "회신부서명"
        Me.회신부서명.Size = New System.Drawing.Size(135, 20)
        Me.회신부서명.TabIndex = 213
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(9, 111)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(41, 12)
        Me.Label128.TabIndex = 212
        Me.Label128.Text = "부서명"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(137, 85)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(65, 12)
        Me.Label125.TabIndex = 211
        Me.Label125.Text = "예 : 130101"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '회신일자
        '
        Me.회신일자.Location = New System.Drawing.Point(67, 81)
        Me.회신일자.Name = "회신일자"
        Me.회신일자.Size = New System.Drawing.Size(64, 21)
        Me.회신일자.TabIndex = 210
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(9, 84)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(53, 12)
        Me.Label126.TabIndex = 209
        Me.Label126.Text = "회신일자"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(145, 10)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(65, 12)
        Me.Label143.TabIndex = 190
    End Sub

End Class
End Namespace
