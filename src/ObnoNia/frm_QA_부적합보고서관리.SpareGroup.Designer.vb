Namespace ObnoNia
Partial Class frm_QA_부적합보고서관리
    Inherits System.Windows.Forms.Form

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'ComboBox49
        '
        Me.ComboBox49.Name = "ComboBox49"
        Me.ComboBox49.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox49.TabIndex = 187
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(3, 58)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(41, 12)
        Me.Label107.TabIndex = 181
        Me.Label107.Text = "작성자"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(3, 108)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(41, 12)
        Me.Label108.TabIndex = 186
        Me.Label108.Text = "승인자"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox50
        '
        Me.ComboBox50.FormattingEnabled = True
        Me.ComboBox50.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox50.Location = New System.Drawing.Point(50, 55)
        Me.ComboBox50.Name = "ComboBox50"
        Me.ComboBox50.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox50.TabIndex = 183
        '
        'ComboBox51
        '
        Me.ComboBox51.FormattingEnabled = True
        Me.ComboBox51.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox51.Location = New System.Drawing.Point(50, 81)
        Me.ComboBox51.Name = "ComboBox51"
        Me.ComboBox51.Size = New System.Drawing.Size(135, 20)
        Me.ComboBox51.TabIndex = 185
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(3, 84)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(41, 12)
        Me.Label109.TabIndex = 184
        Me.Label109.Text = "검토자"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox47)
        Me.GroupBox2.Controls.Add(Me.Label110)
        Me.GroupBox2.Controls.Add(Me.ComboBox52)
        Me.GroupBox2.Controls.Add(Me.Label111)
        Me.GroupBox2.Controls.Add(Me.TextBox48)
        Me.GroupBox2.Controls.Add(Me.Label112)
        Me.GroupBox2.Controls.Add(Me.TextBox49)
        Me.GroupBox2.Controls.Add(Me.Label113)
        Me.GroupBox2.Controls.Add(Me.Label114)
        Me.GroupBox2.Controls.Add(Me.TextBox50)
        Me.GroupBox2.Controls.Add(Me.Label115)
        Me.GroupBox2.Controls.Add(Me.TextBox51)
        Me.GroupBox2.Controls.Add(Me.Label116)
        Me.GroupBox2.Controls.Add(Me.TextBox52)
        Me.GroupBox2.Controls.Add(Me.Label117)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(901, 83)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "부적합보고서"
        '
        'TextBox47
        '
        Me.TextBox47.Location = New System.Drawing.Point(823, 44)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(51, 21)
        Me.TextBox47.TabIndex = 154
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(769, 51)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(41, 12)
        Me.Label110.TabIndex = 153
        Me.Label110.Text = "불량수"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBox52
        '
        Me.ComboBox52.FormattingEnabled = True
        Me.ComboBox52.Items.AddRange(New Object() {"고효율", "암카인증"})
        Me.ComboBox52.Location = New System.Drawing.Point(554, 44)
        Me.ComboBox52.Name = "ComboBox52"
        Me.ComboBox52.Size = New System.Drawing.Size(214, 20)
        Me.ComboBox52.TabIndex = 152
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(552, 17)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(41, 12)
        Me.Label111.TabIndex = 151
        Me.Label111.Text = "고객명"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(823, 17)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(51, 21)
        Me.TextBox48.TabIndex = 150
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(769, 24)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(29, 12)
        Me.Label112.TabIndex = 149
        Me.Label112.Text = "수량"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox49
        '
        Me.TextBox49.Location = New System.Drawing.Point(323, 43)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(214, 21)
        Me.TextBox49.TabIndex = 148
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(240, 46)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(77, 12)
        Me.Label113.TabIndex = 147
        Me.Label113.Text = "제작지시번호"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(166, 46)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(65, 12)
        Me.Label114.TabIndex = 146
        Me.Label114.Text = "예 : 130101"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox50
        '
        Me.TextBox50.Location = New System.Drawing.Point(323, 16)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(214, 21)
        Me.TextBox50.TabIndex = 145
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(240, 19)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(29, 12)
        Me.Label115.TabIndex = 144
        Me.Label115.Text = "품명"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox51
        '
        Me.TextBox51.Enabled = False
        Me.TextBox51.Location = New System.Drawing.Point(93, 16)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(67, 21)
        Me.TextBox51.TabIndex = 140
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(10, 19)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(65, 12)
        Me.Label116.TabIndex = 139
        Me.Label116.Text = "부적합번호"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox52
        '
        Me.TextBox52.Location = New System.Drawing.Point(93, 43)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(67, 21)
        Me.TextBox52.TabIndex = 138
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(10, 46)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(41, 12)
        Me.Label117.TabIndex = 137
        Me.Label117.Text = "발생일"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog1"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(12, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(452, 242)
        Me.Panel1.TabIndex = 257
        Me.Panel1.Visible = False
        '
        'frm_QA_부적합보고서관리
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 642)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frm_QA_부적합보고서관리"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "부적합보고서관리"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView부적합, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage19.ResumeLayout(False)
        Me.TabPage19.PerformLayout()
        Me.GroupMAIN.ResumeLayout(False)
        Me.GroupMAIN.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.SplitContainer7.Panel1.ResumeLayout(False)
        Me.SplitContainer7.Panel1.PerformLayout()
        Me.SplitContainer7.Panel2.ResumeLayout(False)
        Me.SplitContainer7.ResumeLayout(False)
        Me.SplitContainer8.Panel1.ResumeLayout(False)
        Me.SplitContainer8.Panel2.ResumeLayout(False)
        Me.SplitContainer8.ResumeLayout(False)
        CType(Me.DataGridView시정조치, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl5.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage16.ResumeLayout(False)
        CType(Me.DataGridView시정조치_LIST, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        Me.TabPage18.ResumeLayout(False)
        Me.TabPage18.PerformLayout()
        Me.TabPage20.ResumeLayout(False)
        Me.TabPage20.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel1.PerformLayout()
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl4.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

End Class
End Namespace
