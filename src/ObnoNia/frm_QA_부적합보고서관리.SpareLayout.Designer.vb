Namespace ObnoNia
Partial Class frm_QA_부적합보고서관리
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label143.Text = "예 : 130101"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.작성일자.Location = New System.Drawing.Point(75, 6)
        Me.작성일자.Name = "작성일자"
        Me.작성일자.Size = New System.Drawing.Size(64, 21)
        Me.작성일자.TabIndex = 189
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(3, 9)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(53, 12)
        Me.Label144.TabIndex = 188
        Me.Label144.Text = "작성일자"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(3, 33)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(41, 12)
        Me.Label146.TabIndex = 181
        Me.Label146.Text = "작성자"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TabPage20.Controls.Add(Me.Panel1)
        Me.TabPage20.Controls.Add(Me.BT_첨부폴더)
        Me.TabPage20.Controls.Add(Me.BT_첨부화일삭제)
        Me.TabPage20.Controls.Add(Me.LB_첨부화일)
        Me.TabPage20.Controls.Add(Me.BT_첨부화일저장)
        Me.TabPage20.Controls.Add(Me.BT_전체열기)
        Me.TabPage20.Controls.Add(Me.BT_첨부화일추가)
        Me.TabPage20.Controls.Add(Me.Label132)
        Me.TabPage20.Location = New System.Drawing.Point(4, 21)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Size = New System.Drawing.Size(850, 202)
        Me.TabPage20.TabIndex = 4
        Me.TabPage20.Text = "첨부화일"
        Me.TabPage20.UseVisualStyleBackColor = True
        '
        'BT_첨부폴더
        '
        Me.BT_첨부폴더.ForeColor = System.Drawing.Color.Red
        Me.BT_첨부폴더.Location = New System.Drawing.Point(577, 8)
        Me.BT_첨부폴더.Name = "BT_첨부폴더"
        Me.BT_첨부폴더.Size = New System.Drawing.Size(119, 33)
        Me.BT_첨부폴더.TabIndex = 183
        Me.BT_첨부폴더.TabStop = False
        Me.BT_첨부폴더.Text = "첨부화일폴더열기"
        Me.BT_첨부폴더.UseVisualStyleBackColor = True
        Me.BT_첨부폴더.Visible = False
        '
        'BT_첨부화일삭제
        '
        Me.BT_첨부화일삭제.ForeColor = System.Drawing.Color.Red
        Me.BT_첨부화일삭제.Location = New System.Drawing.Point(577, 87)
        Me.BT_첨부화일삭제.Name = "BT_첨부화일삭제"
        Me.BT_첨부화일삭제.Size = New System.Drawing.Size(119, 33)
        Me.BT_첨부화일삭제.TabIndex = 182
        Me.BT_첨부화일삭제.TabStop = False
        Me.BT_첨부화일삭제.Text = "첨부화일삭제"
        Me.BT_첨부화일삭제.UseVisualStyleBackColor = True
        Me.BT_첨부화일삭제.Visible = False
        '
        'LB_첨부화일
        '
        Me.LB_첨부화일.FormattingEnabled = True
        Me.LB_첨부화일.ItemHeight = 12
        Me.LB_첨부화일.Location = New System.Drawing.Point(294, 8)
        Me.LB_첨부화일.Name = "LB_첨부화일"
        Me.LB_첨부화일.Size = New System.Drawing.Size(277, 112)
        Me.LB_첨부화일.TabIndex = 181
        Me.LB_첨부화일.Visible = False
        '
        'BT_첨부화일저장
        '
        Me.BT_첨부화일저장.ForeColor = System.Drawing.Color.Blue
        Me.BT_첨부화일저장.Location = New System.Drawing.Point(12, 87)
        Me.BT_첨부화일저장.Name = "BT_첨부화일저장"
        Me.BT_첨부화일저장.Size = New System.Drawing.Size(119, 33)
        Me.BT_첨부화일저장.TabIndex = 180
        Me.BT_첨부화일저장.TabStop = False
        Me.BT_첨부화일저장.Text = "첨부화일등록"
        Me.BT_첨부화일저장.UseVisualStyleBackColor = True
        '
        'BT_전체열기
        '
        Me.BT_전체열기.ForeColor = System.Drawing.Color.Blue
        Me.BT_전체열기.Location = New System.Drawing.Point(169, 87)
        Me.BT_전체열기.Name = "BT_전체열기"
        Me.BT_전체열기.Size = New System.Drawing.Size(119, 33)
        Me.BT_전체열기.TabIndex = 179
        Me.BT_전체열기.TabStop = False
        Me.BT_전체열기.Text = "첨부화일전체열기"
        Me.BT_전체열기.UseVisualStyleBackColor = True
        '
        'BT_첨부화일추가
        '
        Me.BT_첨부화일추가.ForeColor = System.Drawing.Color.Blue
        Me.BT_첨부화일추가.Location = New System.Drawing.Point(11, 39)
        Me.BT_첨부화일추가.Name = "BT_첨부화일추가"
        Me.BT_첨부화일추가.Size = New System.Drawing.Size(120, 33)
        Me.BT_첨부화일추가.TabIndex = 178
        Me.BT_첨부화일추가.TabStop = False
        Me.BT_첨부화일추가.Text = "첨부화일추가"
        Me.BT_첨부화일추가.UseVisualStyleBackColor = True
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.ForeColor = System.Drawing.Color.Blue
        Me.Label132.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label132.Location = New System.Drawing.Point(10, 4)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(173, 24)
        Me.Label132.TabIndex = 177
        Me.Label132.Text = "첨부화일추가로 화일을 추가후" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "첨부화일 등록으로 저장하세요."
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.시정_부적합번호)
        Me.GroupBox3.Controls.Add(Me.Label134)
        Me.GroupBox3.Controls.Add(Me.Label155)
        Me.GroupBox3.Controls.Add(Me.Label154)
        Me.GroupBox3.Controls.Add(Me.적용_기타)
        Me.GroupBox3.Controls.Add(Me.적용_규격)
        Me.GroupBox3.Controls.Add(Me.적용_시방서)
        Me.GroupBox3.Controls.Add(Me.적용_표준)
        Me.GroupBox3.Controls.Add(Me.적용_절차서)
        Me.GroupBox3.Controls.Add(Me.적용_메뉴얼)
        Me.GroupBox3.Controls.Add(Me.Label152)
        Me.GroupBox3.Controls.Add(Me.조치기한)
        Me.GroupBox3.Controls.Add(Me.Label122)
        Me.GroupBox3.Controls.Add(Me.책임부서)
        Me.GroupBox3.Controls.Add(Me.Label149)
        Me.GroupBox3.Controls.Add(Me.동기_기타)
        Me.GroupBox3.Controls.Add(Me.동기_현장감시)
        Me.GroupBox3.Controls.Add(Me.동기_품질검사)
        Me.GroupBox3.Controls.Add(Me.시정조치번호)
        Me.GroupBox3.Controls.Add(Me.Label150)
        Me.GroupBox3.Controls.Add(Me.제목)
        Me.GroupBox3.Controls.Add(Me.Label151)
        Me.GroupBox3.Location = New System.Drawing.Point(17, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(860, 113)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "시정조치 요구서"
        '
        '시정_부적합번호
        '
        Me.시정_부적합번호.Location = New System.Drawing.Point(309, 20)
        Me.시정_부적합번호.Name = "시정_부적합번호"
        Me.시정_부적합번호.Size = New System.Drawing.Size(94, 21)
        Me.시정_부적합번호.TabIndex = 214
        Me.시정_부적합번호.Tag = "시정조치번호"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(238, 23)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(65, 12)
        Me.Label134.TabIndex = 213
        Me.Label134.Text = "부적합번호"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(304, 45)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(53, 12)
        Me.Label155.TabIndex = 212
        Me.Label155.Text = "발행동기"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(192, 92)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(51, 12)
        Me.Label154.TabIndex = 211
        Me.Label154.Text = "(130101)"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '적용_기타
        '
        Me.적용_기타.AutoSize = True
        Me.적용_기타.Location = New System.Drawing.Point(498, 89)
        Me.적용_기타.Name = "적용_기타"
        Me.적용_기타.Size = New System.Drawing.Size(48, 16)
        Me.적용_기타.TabIndex = 206
        Me.적용_기타.Text = "기타"
        Me.적용_기타.UseVisualStyleBackColor = True
        '
        '적용_규격
        '
        Me.적용_규격.AutoSize = True
        Me.적용_규격.Location = New System.Drawing.Point(498, 71)
        Me.적용_규격.Name = "적용_규격"
        Me.적용_규격.Size = New System.Drawing.Size(48, 16)
        Me.적용_규격.TabIndex = 205
        Me.적용_규격.Text = "규격"
        Me.적용_규격.UseVisualStyleBackColor = True
        '
        '적용_시방서
        '
        Me.적용_시방서.AutoSize = True
        Me.적용_시방서.Location = New System.Drawing.Point(432, 89)
        Me.적용_시방서.Name = "적용_시방서"
        Me.적용_시방서.Size = New System.Drawing.Size(60, 16)
        Me.적용_시방서.TabIndex = 204
        Me.적용_시방서.Text = "시방서"
        Me.적용_시방서.UseVisualStyleBackColor = True
        '
        '적용_표준
        '
        Me.적용_표준.AutoSize = True
        Me.적용_표준.Location = New System.Drawing.Point(366, 89)
        Me.적용_표준.Name = "적용_표준"
        Me.적용_표준.Size = New System.Drawing.Size(48, 16)
        Me.적용_표준.TabIndex = 203
        Me.적용_표준.Text = "표준"
        Me.적용_표준.UseVisualStyleBackColor = True
        '
        '적용_절차서
        '
        Me.적용_절차서.AutoSize = True
        Me.적용_절차서.Location = New System.Drawing.Point(432, 70)
        Me.적용_절차서.Name = "적용_절차서"
        Me.적용_절차서.Size = New System.Drawing.Size(60, 16)
        Me.적용_절차서.TabIndex = 202
        Me.적용_절차서.Text = "절차서"
        Me.적용_절차서.UseVisualStyleBackColor = True
        '
        '적용_메뉴얼
        '
        Me.적용_메뉴얼.AutoSize = True
        Me.적용_메뉴얼.Location = New System.Drawing.Point(366, 70)
        Me.적용_메뉴얼.Name = "적용_메뉴얼"
        Me.적용_메뉴얼.Size = New System.Drawing.Size(60, 16)
        Me.적용_메뉴얼.TabIndex = 201
        Me.적용_메뉴얼.Text = "메뉴얼"
        Me.적용_메뉴얼.UseVisualStyleBackColor = True
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(307, 73)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(53, 12)
        Me.Label152.TabIndex = 200
        Me.Label152.Text = "적용근거"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '조치기한
        '
        Me.조치기한.Location = New System.Drawing.Point(92, 89)
        Me.조치기한.Name = "조치기한"
        Me.조치기한.Size = New System.Drawing.Size(93, 21)
        Me.조치기한.TabIndex = 199
        Me.조치기한.Tag = "조치기한"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(15, 89)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(53, 12)
        Me.Label122.TabIndex = 198
        Me.Label122.Text = "조치기한"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '책임부서
        '
        Me.책임부서.FormattingEnabled = True
        Me.책임부서.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.책임부서.Location = New System.Drawing.Point(91, 66)
        Me.책임부서.Name = "책임부서"
        Me.책임부서.Size = New System.Drawing.Size(205, 20)
        Me.책임부서.TabIndex = 197
        Me.책임부서.Tag = "책임부서"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(15, 69)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(65, 12)
        Me.Label149.TabIndex = 196
        Me.Label149.Text = "책임부서명"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '동기_기타
        '
        Me.동기_기타.AutoSize = True
        Me.동기_기타.Location = New System.Drawing.Point(508, 41)
        Me.동기_기타.Name = "동기_기타"
        Me.동기_기타.Size = New System.Drawing.Size(47, 16)
        Me.동기_기타.TabIndex = 195
        Me.동기_기타.TabStop = True
        Me.동기_기타.Text = "기타"
        Me.동기_기타.UseVisualStyleBackColor = True
        '
        '동기_현장감시
        '
        Me.동기_현장감시.AutoSize = True
        Me.동기_현장감시.Location = New System.Drawing.Point(433, 41)
        Me.동기_현장감시.Name = "동기_현장감시"
        Me.동기_현장감시.Size = New System.Drawing.Size(71, 16)
        Me.동기_현장감시.TabIndex = 194
        Me.동기_현장감시.TabStop = True
        Me.동기_현장감시.Text = "현장감시"
        Me.동기_현장감시.UseVisualStyleBackColor = True
        '
        '동기_품질검사
        '
        Me.동기_품질검사.AutoSize = True
        Me.동기_품질검사.Location = New System.Drawing.Point(363, 41)
        Me.동기_품질검사.Name = "동기_품질검사"
        Me.동기_품질검사.Size = New System.Drawing.Size(71, 16)
        Me.동기_품질검사.TabIndex = 193
        Me.동기_품질검사.TabStop = True
        Me.동기_품질검사.Text = "품질감사"
        Me.동기_품질검사.UseVisualStyleBackColor = True
        '
        '시정조치번호
        '
        Me.시정조치번호.Enabled = False
        Me.시정조치번호.Location = New System.Drawing.Point(91, 20)
        Me.시정조치번호.Name = "시정조치번호"
        Me.시정조치번호.Size = New System.Drawing.Size(94, 21)
        Me.시정조치번호.TabIndex = 192
        Me.시정조치번호.Tag = "시정조치번호"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(15, 23)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(77, 12)
        Me.Label150.TabIndex = 191
        Me.Label150.Text = "시정조치번호"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '제목
        '
        Me.제목.Location = New System.Drawing.Point(91, 42)
        Me.제목.Name = "제목"
        Me.제목.Size = New System.Drawing.Size(205, 21)
        Me.제목.TabIndex = 190
        Me.제목.Tag = "시정조치제목"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(15, 45)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(29, 12)
        Me.Label151.TabIndex = 189
        Me.Label151.Text = "제목"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.TextBox11)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label34)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TextBox12)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label35)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TextBox15)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label36)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TextBox16)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label37)
        Me.SplitContainer2.Panel1.Controls.Add(Me.ComboBox13)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label38)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TextBox17)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label39)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TextBox18)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label46)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Button1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer2.Size = New System.Drawing.Size(934, 685)
        Me.SplitContainer2.SplitterDistance = 54
        Me.SplitContainer2.TabIndex = 1
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(86, 8)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(67, 21)
        Me.TextBox11.TabIndex = 149
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(15, 11)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(65, 12)
        Me.Label34.TabIndex = 148
        Me.Label34.Text = "부적합번호"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(603, 30)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(202, 21)
        Me.TextBox12.TabIndex = 147
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(532, 36)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(65, 12)
        Me.Label35.TabIndex = 146
        Me.Label35.Text = "부적합내용"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(318, 31)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(202, 21)
        Me.TextBox15.TabIndex = 145
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(244, 36)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(53, 12)
        Me.Label36.TabIndex = 144
        Me.Label36.Text = "발생공정"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(86, 31)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(142, 21)
        Me.TextBox16.TabIndex = 143
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(15, 34)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(29, 12)
        Me.Label37.TabIndex = 142
        Me.Label37.Text = "품명"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox13
        '
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox13.Location = New System.Drawing.Point(603, 8)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(202, 20)
        Me.ComboBox13.TabIndex = 141
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(532, 10)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(41, 12)
        Me.Label38.TabIndex = 140
        Me.Label38.Text = "고객명"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(411, 7)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(67, 21)
        Me.TextBox17.TabIndex = 138
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(391, 11)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(14, 12)
        Me.Label39.TabIndex = 137
        Me.Label39.Text = "~"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(318, 7)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(67, 21)
        Me.TextBox18.TabIndex = 136
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(244, 11)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(63, 12)
        Me.Label46.TabIndex = 135
        Me.Label46.Text = "년월(1209)"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(823, 21)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(95, 30)
        Me.Button1.TabIndex = 134
        Me.Button1.Text = "검색"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.DataGridView1)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.TabControl3)
        Me.SplitContainer4.Panel2.Controls.Add(Me.GroupBox1)
        Me.SplitContainer4.Size = New System.Drawing.Size(934, 627)
        Me.SplitContainer4.SplitterDistance = 269
        Me.SplitContainer4.TabIndex = 85
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.DataGridView1.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(934, 269)
        Me.DataGridView1.TabIndex = 84
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage8)
        Me.TabControl3.Controls.Add(Me.TabPage9)
        Me.TabControl3.Controls.Add(Me.TabPage10)
        Me.TabControl3.Controls.Add(Me.TabPage11)
        Me.TabControl3.Location = New System.Drawing.Point(19, 92)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(899, 185)
        Me.TabControl3.TabIndex = 169
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Label47)
        Me.TabPage8.Controls.Add(Me.TextBox19)
        Me.TabPage8.Controls.Add(Me.TextBox20)
        Me.TabPage8.Controls.Add(Me.ComboBox14)
        Me.TabPage8.Controls.Add(Me.Label48)
        Me.TabPage8.Controls.Add(Me.Label49)
        Me.TabPage8.Controls.Add(Me.ComboBox15)
        Me.TabPage8.Controls.Add(Me.Label50)
        Me.TabPage8.Controls.Add(Me.Label51)
        Me.TabPage8.Controls.Add(Me.ComboBox16)
        Me.TabPage8.Controls.Add(Me.ComboBox21)
        Me.TabPage8.Controls.Add(Me.Label52)
        Me.TabPage8.Location = New System.Drawing.Point(4, 21)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(891, 160)
        Me.TabPage8.TabIndex = 0
        Me.TabPage8.Text = "부적합내용"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(129, 36)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(65, 12)
        Me.Label47.TabIndex = 162
        Me.Label47.Text = "예 : 130101"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox19
        '
        Me.TextBox19.Enabled = False
        Me.TextBox19.Location = New System.Drawing.Point(200, 6)
        Me.TextBox19.Multiline = True
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(668, 122)
        Me.TextBox19.TabIndex = 140
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(59, 30)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(64, 21)
        Me.TextBox20.TabIndex = 161
        '
        'ComboBox14
        '
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox14.Location = New System.Drawing.Point(59, 6)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox14.TabIndex = 153
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(12, 36)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(41, 12)
        Me.Label48.TabIndex = 160
        Me.Label48.Text = "작성일"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(12, 9)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(41, 12)
        Me.Label49.TabIndex = 141
        Me.Label49.Text = "부서명"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox15
        '
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox15.Location = New System.Drawing.Point(59, 108)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox15.TabIndex = 159
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(12, 59)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(41, 12)
        Me.Label50.TabIndex = 154
        Me.Label50.Text = "작성자"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(12, 109)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(41, 12)
        Me.Label51.TabIndex = 158
        Me.Label51.Text = "승인자"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox16
        '
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox16.Location = New System.Drawing.Point(59, 56)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox16.TabIndex = 155
        '
        'ComboBox21
        '
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox21.Location = New System.Drawing.Point(59, 82)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox21.TabIndex = 157
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(12, 85)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(41, 12)
        Me.Label52.TabIndex = 156
        Me.Label52.Text = "검토자"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.RadioButton9)
        Me.TabPage9.Controls.Add(Me.RadioButton10)
        Me.TabPage9.Controls.Add(Me.RadioButton13)
        Me.TabPage9.Controls.Add(Me.RadioButton14)
        Me.TabPage9.Controls.Add(Me.Label53)
        Me.TabPage9.Controls.Add(Me.TextBox21)
        Me.TabPage9.Controls.Add(Me.TextBox22)
        Me.TabPage9.Controls.Add(Me.ComboBox22)
        Me.TabPage9.Controls.Add(Me.Label54)
        Me.TabPage9.Controls.Add(Me.Label55)
        Me.TabPage9.Controls.Add(Me.ComboBox23)
        Me.TabPage9.Controls.Add(Me.Label56)
        Me.TabPage9.Controls.Add(Me.Label57)
        Me.TabPage9.Controls.Add(Me.ComboBox24)
        Me.TabPage9.Controls.Add(Me.ComboBox25)
        Me.TabPage9.Controls.Add(Me.Label58)
        Me.TabPage9.Location = New System.Drawing.Point(4, 21)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(891, 160)
        Me.TabPage9.TabIndex = 1
        Me.TabPage9.Text = "⊙ 부적합 발생원인 및 조치 방안"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(229, 143)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton9.TabIndex = 178
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "폐기"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(172, 143)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(51, 16)
        Me.RadioButton10.TabIndex = 177
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = " 특채"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(119, 143)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton13.TabIndex = 176
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "수리"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(54, 143)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton14.TabIndex = 175
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "재작업"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(124, 36)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(65, 12)
        Me.Label53.TabIndex = 174
        Me.Label53.Text = "예 : 130101"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox21
        '
        Me.TextBox21.Enabled = False
        Me.TextBox21.Location = New System.Drawing.Point(195, 6)
        Me.TextBox21.Multiline = True
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(673, 122)
        Me.TextBox21.TabIndex = 163
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(54, 30)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(64, 21)
        Me.TextBox22.TabIndex = 173
        '
        'ComboBox22
        '
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox22.Location = New System.Drawing.Point(54, 6)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox22.TabIndex = 165
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(7, 36)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(41, 12)
        Me.Label54.TabIndex = 172
        Me.Label54.Text = "작성일"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(7, 9)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(41, 12)
        Me.Label55.TabIndex = 164
        Me.Label55.Text = "부서명"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox23
        '
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox23.Location = New System.Drawing.Point(54, 108)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox23.TabIndex = 171
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(7, 59)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(41, 12)
        Me.Label56.TabIndex = 166
        Me.Label56.Text = "작성자"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(7, 109)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(41, 12)
        Me.Label57.TabIndex = 170
        Me.Label57.Text = "승인자"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox24
        '
        Me.ComboBox24.FormattingEnabled = True
        Me.ComboBox24.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox24.Location = New System.Drawing.Point(54, 56)
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox24.TabIndex = 167
        '
        'ComboBox25
        '
        Me.ComboBox25.FormattingEnabled = True
        Me.ComboBox25.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox25.Location = New System.Drawing.Point(54, 82)
        Me.ComboBox25.Name = "ComboBox25"
        Me.ComboBox25.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox25.TabIndex = 169
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(7, 85)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(41, 12)
        Me.Label58.TabIndex = 168
        Me.Label58.Text = "검토자"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.RadioButton15)
        Me.TabPage10.Controls.Add(Me.RadioButton16)
        Me.TabPage10.Controls.Add(Me.RadioButton17)
        Me.TabPage10.Controls.Add(Me.RadioButton18)
        Me.TabPage10.Controls.Add(Me.Label59)
        Me.TabPage10.Controls.Add(Me.TextBox23)
        Me.TabPage10.Controls.Add(Me.TextBox24)
        Me.TabPage10.Controls.Add(Me.ComboBox26)
        Me.TabPage10.Controls.Add(Me.Label60)
        Me.TabPage10.Controls.Add(Me.Label61)
        Me.TabPage10.Controls.Add(Me.ComboBox27)
        Me.TabPage10.Controls.Add(Me.Label62)
        Me.TabPage10.Controls.Add(Me.Label63)
        Me.TabPage10.Controls.Add(Me.ComboBox28)
        Me.TabPage10.Controls.Add(Me.ComboBox29)
        Me.TabPage10.Controls.Add(Me.Label64)
        Me.TabPage10.Location = New System.Drawing.Point(4, 21)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(891, 160)
        Me.TabPage10.TabIndex = 2
        Me.TabPage10.Text = "⊙ 부적합 조치 내용"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(229, 143)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton15.TabIndex = 194
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Text = "폐기"
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(172, 143)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(51, 16)
        Me.RadioButton16.TabIndex = 193
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Text = " 특채"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Location = New System.Drawing.Point(119, 143)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton17.TabIndex = 192
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Text = "수리"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(54, 143)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton18.TabIndex = 191
        Me.RadioButton18.TabStop = True
        Me.RadioButton18.Text = "재작업"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(124, 45)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(65, 12)
        Me.Label59.TabIndex = 190
        Me.Label59.Text = "예 : 130101"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox23
        '
        Me.TextBox23.Enabled = False
        Me.TextBox23.Location = New System.Drawing.Point(195, 15)
        Me.TextBox23.Multiline = True
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(673, 122)
        Me.TextBox23.TabIndex = 176
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(54, 39)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(64, 21)
        Me.TextBox24.TabIndex = 189
        '
        'ComboBox26
        '
        Me.ComboBox26.FormattingEnabled = True
        Me.ComboBox26.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox26.Location = New System.Drawing.Point(54, 15)
        Me.ComboBox26.Name = "ComboBox26"
        Me.ComboBox26.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox26.TabIndex = 180
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(7, 45)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(41, 12)
        Me.Label60.TabIndex = 188
        Me.Label60.Text = "작성일"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(7, 18)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(41, 12)
        Me.Label61.TabIndex = 178
        Me.Label61.Text = "부서명"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox27
        '
        Me.ComboBox27.FormattingEnabled = True
        Me.ComboBox27.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox27.Location = New System.Drawing.Point(54, 117)
        Me.ComboBox27.Name = "ComboBox27"
        Me.ComboBox27.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox27.TabIndex = 187
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(7, 68)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(41, 12)
        Me.Label62.TabIndex = 181
        Me.Label62.Text = "작성자"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(7, 118)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(41, 12)
        Me.Label63.TabIndex = 186
        Me.Label63.Text = "승인자"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox28
        '
        Me.ComboBox28.FormattingEnabled = True
        Me.ComboBox28.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox28.Location = New System.Drawing.Point(54, 65)
        Me.ComboBox28.Name = "ComboBox28"
        Me.ComboBox28.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox28.TabIndex = 183
        '
        'ComboBox29
        '
        Me.ComboBox29.FormattingEnabled = True
        Me.ComboBox29.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox29.Location = New System.Drawing.Point(54, 91)
        Me.ComboBox29.Name = "ComboBox29"
        Me.ComboBox29.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox29.TabIndex = 185
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(7, 94)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(41, 12)
        Me.Label64.TabIndex = 184
        Me.Label64.Text = "검토자"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.RadioButton19)
        Me.TabPage11.Controls.Add(Me.RadioButton20)
        Me.TabPage11.Controls.Add(Me.Label65)
        Me.TabPage11.Controls.Add(Me.TextBox25)
        Me.TabPage11.Controls.Add(Me.TextBox26)
        Me.TabPage11.Controls.Add(Me.ComboBox30)
        Me.TabPage11.Controls.Add(Me.Label66)
        Me.TabPage11.Controls.Add(Me.Label67)
        Me.TabPage11.Controls.Add(Me.ComboBox31)
        Me.TabPage11.Controls.Add(Me.Label68)
        Me.TabPage11.Controls.Add(Me.Label69)
        Me.TabPage11.Controls.Add(Me.ComboBox32)
        Me.TabPage11.Controls.Add(Me.ComboBox33)
        Me.TabPage11.Controls.Add(Me.Label70)
        Me.TabPage11.Location = New System.Drawing.Point(4, 21)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(891, 160)
        Me.TabPage11.TabIndex = 3
        Me.TabPage11.Text = "⊙ 재검사"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'RadioButton19
        '
        Me.RadioButton19.AutoSize = True
        Me.RadioButton19.Location = New System.Drawing.Point(152, 133)
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton19.TabIndex = 192
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.Text = "불합격"
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        Me.RadioButton20.AutoSize = True
        Me.RadioButton20.Location = New System.Drawing.Point(87, 133)
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton20.TabIndex = 191
        Me.RadioButton20.TabStop = True
        Me.RadioButton20.Text = "합격"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(120, 35)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(65, 12)
        Me.Label65.TabIndex = 190
        Me.Label65.Text = "예 : 130101"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox25
        '
        Me.TextBox25.Enabled = False
        Me.TextBox25.Location = New System.Drawing.Point(191, 5)
        Me.TextBox25.Multiline = True
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(677, 122)
        Me.TextBox25.TabIndex = 176
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(50, 29)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(64, 21)
        Me.TextBox26.TabIndex = 189
        '
        'ComboBox30
        '
        Me.ComboBox30.FormattingEnabled = True
        Me.ComboBox30.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox30.Location = New System.Drawing.Point(50, 5)
        Me.ComboBox30.Name = "ComboBox30"
        Me.ComboBox30.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox30.TabIndex = 180
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(3, 35)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(41, 12)
        Me.Label66.TabIndex = 188
        Me.Label66.Text = "작성일"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.AutoSize = True
    End Sub

End Class
End Namespace
