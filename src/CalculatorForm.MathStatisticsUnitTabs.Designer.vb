Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeMathStatisticsUnitTabs()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculatorForm))
        '
        'Com_abs
        '
        Me.Com_abs.TabIndex = 109
        Me.Com_abs.TabStop = False
        '
        'Com_tan
        '
        Me.Com_tan.BackgroundImage = Global.奇幻计算器.My.Resources.Resources.Tan
        Me.Com_tan.Location = New System.Drawing.Point(102, 207)
        Me.Com_tan.Name = "Com_tan"
        Me.Com_tan.Size = New System.Drawing.Size(41, 25)
        Me.Com_tan.TabIndex = 110
        Me.Com_tan.TabStop = False
        '
        'Com_cos
        '
        Me.Com_cos.BackgroundImage = Global.奇幻计算器.My.Resources.Resources.Cos
        Me.Com_cos.Location = New System.Drawing.Point(102, 175)
        Me.Com_cos.Name = "Com_cos"
        Me.Com_cos.Size = New System.Drawing.Size(41, 25)
        Me.Com_cos.TabIndex = 111
        Me.Com_cos.TabStop = False
        '
        'Com_sin
        '
        Me.Com_sin.BackgroundImage = Global.奇幻计算器.My.Resources.Resources.Sin
        Me.Com_sin.Location = New System.Drawing.Point(102, 143)
        Me.Com_sin.Name = "Com_sin"
        Me.Com_sin.Size = New System.Drawing.Size(41, 25)
        Me.Com_sin.TabIndex = 112
        Me.Com_sin.TabStop = False
        '
        'RandomButton
        '
        Me.RandomButton.BackgroundImage = Global.奇幻计算器.My.Resources.Resources.Rnd
        Me.RandomButton.Location = New System.Drawing.Point(196, 143)
        Me.RandomButton.Name = "Com_ran"
        Me.RandomButton.Size = New System.Drawing.Size(41, 25)
        Me.RandomButton.TabIndex = 113
        Me.RandomButton.TabStop = False
        '
        'Com_jiecheng
        '
        Me.Com_jiecheng.BackgroundImage = Global.奇幻计算器.My.Resources.Resources.JieCheng
        Me.Com_jiecheng.Location = New System.Drawing.Point(486, 207)
        Me.Com_jiecheng.Name = "Com_jiecheng"
        Me.Com_jiecheng.Size = New System.Drawing.Size(41, 25)
        Me.Com_jiecheng.TabIndex = 114
        Me.Com_jiecheng.TabStop = False
        '
        'Com_Sums
        '
        Me.Com_Sums.BackgroundImage = Global.奇幻计算器.My.Resources.Resources.JiFen
        Me.Com_Sums.Location = New System.Drawing.Point(8, 175)
        Me.Com_Sums.Name = "Com_Sums"
        Me.Com_Sums.Size = New System.Drawing.Size(41, 25)
        Me.Com_Sums.TabIndex = 115
        Me.Com_Sums.TabStop = False
        '
        'NaturalLogButton
        '
        Me.NaturalLogButton.BackgroundImage = Global.奇幻计算器.My.Resources.Resources.Ln
        Me.NaturalLogButton.Location = New System.Drawing.Point(149, 207)
        Me.NaturalLogButton.Name = "Com_ln"
        Me.NaturalLogButton.Size = New System.Drawing.Size(41, 25)
        Me.NaturalLogButton.TabIndex = 117
        Me.NaturalLogButton.TabStop = False
        '
        'FunctionFdButton
        '
        Me.FunctionFdButton.BackgroundImage = CType(resources.GetObject("Com_Fd.BackgroundImage"), System.Drawing.Image)
        Me.FunctionFdButton.Location = New System.Drawing.Point(149, 111)
        Me.FunctionFdButton.Name = "Com_Fd"
        Me.FunctionFdButton.Size = New System.Drawing.Size(41, 25)
        Me.FunctionFdButton.TabIndex = 118
        Me.FunctionFdButton.TabStop = False
        '
        'MemoryAddButton
        '
        Me.MemoryAddButton.BackgroundImage = Global.奇幻计算器.My.Resources.Resources.MJia
        Me.MemoryAddButton.Location = New System.Drawing.Point(196, 207)
        Me.MemoryAddButton.Name = "Com_MJ"
        Me.MemoryAddButton.Size = New System.Drawing.Size(41, 25)
        Me.MemoryAddButton.TabIndex = 120
        Me.MemoryAddButton.TabStop = False
        '
        'DegreesButton
        '
        Me.DegreesButton.BackgroundImage = Global.奇幻计算器.My.Resources.Resources.Deg
        Me.DegreesButton.Location = New System.Drawing.Point(149, 175)
        Me.DegreesButton.Name = "Com_Deg"
        Me.DegreesButton.Size = New System.Drawing.Size(41, 25)
        Me.DegreesButton.TabIndex = 121
        Me.DegreesButton.TabStop = False
        '
        'MemoryRecallButton
        '
        Me.MemoryRecallButton.BackgroundImage = CType(resources.GetObject("Com_MR.BackgroundImage"), System.Drawing.Image)
        Me.MemoryRecallButton.Location = New System.Drawing.Point(196, 239)
        Me.MemoryRecallButton.Name = "Com_MR"
        Me.MemoryRecallButton.Size = New System.Drawing.Size(41, 25)
        Me.MemoryRecallButton.TabIndex = 123
        Me.MemoryRecallButton.TabStop = False
        '
        'FunctionFcButton
        '
        Me.FunctionFcButton.BackgroundImage = CType(resources.GetObject("Com_Fc.BackgroundImage"), System.Drawing.Image)
        Me.FunctionFcButton.Location = New System.Drawing.Point(102, 111)
        Me.FunctionFcButton.Name = "Com_Fc"
        Me.FunctionFcButton.Size = New System.Drawing.Size(41, 25)
        Me.FunctionFcButton.TabIndex = 125
        Me.FunctionFcButton.TabStop = False
        '
        'Com_kailifang
        '
        Me.Com_kailifang.BackgroundImage = Global.奇幻计算器.My.Resources.Resources.KaiFang
        Me.Com_kailifang.Location = New System.Drawing.Point(439, 175)
        Me.Com_kailifang.Name = "Com_kailifang"
        Me.Com_kailifang.Size = New System.Drawing.Size(41, 25)
        Me.Com_kailifang.TabIndex = 124
        Me.Com_kailifang.TabStop = False
        '
        'FunctionManagerButton
        '
        Me.FunctionManagerButton.BackgroundImage = CType(resources.GetObject("Com_FG.BackgroundImage"), System.Drawing.Image)
        Me.FunctionManagerButton.Location = New System.Drawing.Point(8, 143)
        Me.FunctionManagerButton.Name = "Com_FG"
        Me.FunctionManagerButton.Size = New System.Drawing.Size(41, 25)
        Me.FunctionManagerButton.TabIndex = 126
        Me.FunctionManagerButton.TabStop = False
        '
        'Com_Copy
        '
        Me.Com_Copy.BackgroundImage = CType(resources.GetObject("Com_Copy.BackgroundImage"), System.Drawing.Image)
        Me.Com_Copy.Location = New System.Drawing.Point(345, 111)
        Me.Com_Copy.Name = "Com_Copy"
        Me.Com_Copy.Size = New System.Drawing.Size(41, 25)
        Me.Com_Copy.TabIndex = 128
        Me.Com_Copy.TabStop = False
        '
        'Com_paste
        '
        Me.Com_paste.BackgroundImage = CType(resources.GetObject("Com_paste.BackgroundImage"), System.Drawing.Image)
        Me.Com_paste.Location = New System.Drawing.Point(392, 111)
        Me.Com_paste.Name = "Com_paste"
        Me.Com_paste.Size = New System.Drawing.Size(41, 25)
        Me.Com_paste.TabIndex = 128
        Me.Com_paste.TabStop = False
        '
        'RangeArrowButton
        '
        Me.RangeArrowButton.BackgroundImage = Global.奇幻计算器.My.Resources.Resources.SumZuo
        Me.RangeArrowButton.Location = New System.Drawing.Point(8, 239)
        Me.RangeArrowButton.Name = "Com_d"
        Me.RangeArrowButton.Size = New System.Drawing.Size(41, 25)
        Me.RangeArrowButton.TabIndex = 130
        Me.RangeArrowButton.TabStop = False
        '
        'MemoryWButton
        '
        Me.MemoryWButton.BackgroundImage = CType(resources.GetObject("Com_c.BackgroundImage"), System.Drawing.Image)
        Me.MemoryWButton.Location = New System.Drawing.Point(149, 239)
        Me.MemoryWButton.Name = "Com_c"
        Me.MemoryWButton.Size = New System.Drawing.Size(41, 25)
        Me.MemoryWButton.TabIndex = 131
        Me.MemoryWButton.TabStop = False
        '
        'MemoryVButton
        '
        Me.MemoryVButton.BackgroundImage = CType(resources.GetObject("Com_b.BackgroundImage"), System.Drawing.Image)
        Me.MemoryVButton.Location = New System.Drawing.Point(102, 239)
        Me.MemoryVButton.Name = "Com_b"
        Me.MemoryVButton.Size = New System.Drawing.Size(41, 25)
        Me.MemoryVButton.TabIndex = 132
        Me.MemoryVButton.TabStop = False
        '
        'MemoryUButton
        '
        Me.MemoryUButton.BackgroundImage = CType(resources.GetObject("Com_a.BackgroundImage"), System.Drawing.Image)
        Me.MemoryUButton.Location = New System.Drawing.Point(55, 239)
        Me.MemoryUButton.Name = "Com_a"
        Me.MemoryUButton.Size = New System.Drawing.Size(41, 25)
        Me.MemoryUButton.TabIndex = 133
        Me.MemoryUButton.TabStop = False
        '
        'AnsButton
        '
        Me.AnsButton.BackgroundImage = CType(resources.GetObject("Com_ans.BackgroundImage"), System.Drawing.Image)
        Me.AnsButton.Location = New System.Drawing.Point(439, 239)
        Me.AnsButton.Name = "Com_ans"
        Me.AnsButton.Size = New System.Drawing.Size(41, 25)
        Me.AnsButton.TabIndex = 134
        Me.AnsButton.TabStop = False
        '
        'ImaginaryUnitButton
        '
        Me.ImaginaryUnitButton.BackgroundImage = Global.奇幻计算器.My.Resources.Resources.x
        Me.ImaginaryUnitButton.Location = New System.Drawing.Point(345, 239)
        Me.ImaginaryUnitButton.Name = "Com_i"
        Me.ImaginaryUnitButton.Size = New System.Drawing.Size(41, 25)
        Me.ImaginaryUnitButton.TabIndex = 135
        Me.ImaginaryUnitButton.TabStop = False
        '
        'Com_dian
        '
        Me.Com_dian.BackgroundImage = CType(resources.GetObject("Com_dian.BackgroundImage"), System.Drawing.Image)
        Me.Com_dian.Location = New System.Drawing.Point(298, 239)
        Me.Com_dian.Name = "Com_dian"
        Me.Com_dian.Size = New System.Drawing.Size(41, 25)
        Me.Com_dian.TabIndex = 136
        Me.Com_dian.TabStop = False
        '
        'Digit0Button
        '
        Me.Digit0Button.BackgroundImage = CType(resources.GetObject("Com_0.BackgroundImage"), System.Drawing.Image)
        Me.Digit0Button.Location = New System.Drawing.Point(251, 239)
        Me.Digit0Button.Name = "Com_0"
        Me.Digit0Button.Size = New System.Drawing.Size(41, 25)
        Me.Digit0Button.TabIndex = 137
        Me.Digit0Button.TabStop = False
        '
        'Com_jian
        '
        Me.Com_jian.BackgroundImage = CType(resources.GetObject("Com_jian.BackgroundImage"), System.Drawing.Image)
        Me.Com_jian.Location = New System.Drawing.Point(392, 207)
        Me.Com_jian.Name = "Com_jian"
        Me.Com_jian.Size = New System.Drawing.Size(41, 25)
        Me.Com_jian.TabIndex = 138
        Me.Com_jian.TabStop = False
        '
        'AddButton
        '
        Me.AddButton.BackgroundImage = CType(resources.GetObject("Com_jia.BackgroundImage"), System.Drawing.Image)
        Me.AddButton.Location = New System.Drawing.Point(392, 239)
        Me.AddButton.Name = "Com_jia"
        Me.AddButton.Size = New System.Drawing.Size(41, 25)
        Me.AddButton.TabIndex = 139
        Me.AddButton.TabStop = False
        '
        'Digit3Button
        '
        Me.Digit3Button.BackgroundImage = CType(resources.GetObject("Com_3.BackgroundImage"), System.Drawing.Image)
        Me.Digit3Button.Location = New System.Drawing.Point(345, 207)
        Me.Digit3Button.Name = "Com_3"
        Me.Digit3Button.Size = New System.Drawing.Size(41, 25)
        Me.Digit3Button.TabIndex = 140
        Me.Digit3Button.TabStop = False
        '
        'Digit2Button
        '
        Me.Digit2Button.BackgroundImage = CType(resources.GetObject("Com_2.BackgroundImage"), System.Drawing.Image)
        Me.Digit2Button.Location = New System.Drawing.Point(298, 207)
        Me.Digit2Button.Name = "Com_2"
        Me.Digit2Button.Size = New System.Drawing.Size(41, 25)
        Me.Digit2Button.TabIndex = 141
        Me.Digit2Button.TabStop = False
        '
        'Digit1Button
        '
        Me.Digit1Button.BackgroundImage = CType(resources.GetObject("Com_1.BackgroundImage"), System.Drawing.Image)
        Me.Digit1Button.Location = New System.Drawing.Point(251, 207)
        Me.Digit1Button.Name = "Com_1"
        Me.Digit1Button.Size = New System.Drawing.Size(41, 25)
        Me.Digit1Button.TabIndex = 142
        Me.Digit1Button.TabStop = False
        '
        'DivideButton
        '
        Me.DivideButton.BackgroundImage = CType(resources.GetObject("Com_chu.BackgroundImage"), System.Drawing.Image)
        Me.DivideButton.Location = New System.Drawing.Point(392, 143)
        Me.DivideButton.Name = "Com_chu"
        Me.DivideButton.Size = New System.Drawing.Size(41, 25)
        Me.DivideButton.TabIndex = 143
        Me.DivideButton.TabStop = False
        '
        'Com_cheng
        '
        Me.Com_cheng.BackgroundImage = CType(resources.GetObject("Com_cheng.BackgroundImage"), System.Drawing.Image)
        Me.Com_cheng.Location = New System.Drawing.Point(392, 175)
        Me.Com_cheng.Name = "Com_cheng"
        Me.Com_cheng.Size = New System.Drawing.Size(41, 25)
        Me.Com_cheng.TabIndex = 144
        Me.Com_cheng.TabStop = False
        '
        'Digit6Button
        '
        Me.Digit6Button.BackgroundImage = CType(resources.GetObject("Com_6.BackgroundImage"), System.Drawing.Image)
        Me.Digit6Button.Location = New System.Drawing.Point(345, 175)
        Me.Digit6Button.Name = "Com_6"
        Me.Digit6Button.Size = New System.Drawing.Size(41, 25)
        Me.Digit6Button.TabIndex = 145
        Me.Digit6Button.TabStop = False
        '
        'Digit5Button
        '
        Me.Digit5Button.BackgroundImage = CType(resources.GetObject("Com_5.BackgroundImage"), System.Drawing.Image)
        Me.Digit5Button.Location = New System.Drawing.Point(298, 175)
        Me.Digit5Button.Name = "Com_5"
        Me.Digit5Button.Size = New System.Drawing.Size(41, 25)
        Me.Digit5Button.TabIndex = 146
        Me.Digit5Button.TabStop = False
        '
        'Digit4Button
        '
        Me.Digit4Button.BackgroundImage = CType(resources.GetObject("Com_4.BackgroundImage"), System.Drawing.Image)
        Me.Digit4Button.Location = New System.Drawing.Point(251, 175)
        Me.Digit4Button.Name = "Com_4"
        Me.Digit4Button.Size = New System.Drawing.Size(41, 25)
        Me.Digit4Button.TabIndex = 147
        Me.Digit4Button.TabStop = False
        '
        'Digit7Button
        '
        Me.Digit7Button.BackgroundImage = CType(resources.GetObject("Com_7.BackgroundImage"), System.Drawing.Image)
        Me.Digit7Button.Location = New System.Drawing.Point(251, 143)
        Me.Digit7Button.Name = "Com_7"
        Me.Digit7Button.Size = New System.Drawing.Size(41, 25)
        Me.Digit7Button.TabIndex = 148
        Me.Digit7Button.TabStop = False
        '
        'Digit8Button
        '
        Me.Digit8Button.BackgroundImage = CType(resources.GetObject("Com_8.BackgroundImage"), System.Drawing.Image)
        Me.Digit8Button.Location = New System.Drawing.Point(298, 143)
        Me.Digit8Button.Name = "Com_8"
        Me.Digit8Button.Size = New System.Drawing.Size(41, 25)
        Me.Digit8Button.TabIndex = 149
        Me.Digit8Button.TabStop = False
        '
        'Digit9Button
        '
        Me.Digit9Button.BackgroundImage = CType(resources.GetObject("Com_9.BackgroundImage"), System.Drawing.Image)
        Me.Digit9Button.Location = New System.Drawing.Point(345, 143)
        Me.Digit9Button.Name = "Com_9"
        Me.Digit9Button.Size = New System.Drawing.Size(41, 25)
        Me.Digit9Button.TabIndex = 150
        Me.Digit9Button.TabStop = False
        '
        'Com_chengfang
        '
        Me.Com_chengfang.BackgroundImage = CType(resources.GetObject("Com_chengfang.BackgroundImage"), System.Drawing.Image)
        Me.Com_chengfang.Location = New System.Drawing.Point(439, 207)
        Me.Com_chengfang.Name = "Com_chengfang"
        Me.Com_chengfang.Size = New System.Drawing.Size(41, 25)
        Me.Com_chengfang.TabIndex = 151
        Me.Com_chengfang.TabStop = False
        '
        'Com_left
        '
        Me.Com_left.BackgroundImage = Global.奇幻计算器.My.Resources.Resources.left
        Me.Com_left.Location = New System.Drawing.Point(439, 143)
        Me.Com_left.Name = "Com_left"
        Me.Com_left.Size = New System.Drawing.Size(41, 25)
        Me.Com_left.TabIndex = 152
        Me.Com_left.TabStop = False
        '
        'Com_right
        '
        Me.Com_right.BackgroundImage = Global.奇幻计算器.My.Resources.Resources.right
        Me.Com_right.Location = New System.Drawing.Point(486, 143)
        Me.Com_right.Name = "Com_right"
        Me.Com_right.Size = New System.Drawing.Size(41, 25)
        Me.Com_right.TabIndex = 153
        Me.Com_right.TabStop = False
        '
        'Com_back
        '
        Me.Com_back.BackgroundImage = CType(resources.GetObject("Com_back.BackgroundImage"), System.Drawing.Image)
        Me.Com_back.Location = New System.Drawing.Point(439, 111)
        Me.Com_back.Name = "Com_back"
        Me.Com_back.Size = New System.Drawing.Size(41, 25)
        Me.Com_back.TabIndex = 154
        Me.Com_back.TabStop = False
        '
        'Com_ejian
        '
        Me.Com_ejian.BackgroundImage = Global.奇幻计算器.My.Resources.Resources.Ejian
        Me.Com_ejian.Location = New System.Drawing.Point(298, 111)
        Me.Com_ejian.Name = "Com_ejian"
        Me.Com_ejian.Size = New System.Drawing.Size(41, 25)
        Me.Com_ejian.TabIndex = 155
        Me.Com_ejian.TabStop = False
        '
        'Img_Ce
        '
        Me.Img_Ce.BackgroundImage = CType(resources.GetObject("Img_Ce.BackgroundImage"), System.Drawing.Image)
        Me.Img_Ce.Location = New System.Drawing.Point(486, 111)
        Me.Img_Ce.Name = "Img_Ce"
        Me.Img_Ce.Size = New System.Drawing.Size(41, 25)
        Me.Img_Ce.TabIndex = 156
        Me.Img_Ce.TabStop = False
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(9, 11)
        Me.Text1.MaxLength = 0
        Me.Text1.Multiline = True
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text1.Size = New System.Drawing.Size(518, 58)
        Me.Text1.TabIndex = 5
        '
        'CheckDuo
        '
        Me.CheckDuo.AutoSize = True
        Me.CheckDuo.Location = New System.Drawing.Point(232, 82)
        Me.CheckDuo.Name = "CheckDuo"
        Me.CheckDuo.Size = New System.Drawing.Size(36, 16)
        Me.CheckDuo.TabIndex = 162
        Me.CheckDuo.Text = "多"
        Me.CheckDuo.UseVisualStyleBackColor = True
        '
        'TabPShuxue
        '
        Me.TabPShuxue.BackColor = System.Drawing.SystemColors.Control
        Me.TabPShuxue.Controls.Add(Me.GroupFen)
        Me.TabPShuxue.Controls.Add(Me.GroupJZ)
        Me.TabPShuxue.Controls.Add(Me.GroupFushu)
        Me.TabPShuxue.Controls.Add(Me.GroupJD)
        Me.TabPShuxue.Location = New System.Drawing.Point(4, 21)
        Me.TabPShuxue.Name = "TabPShuxue"
        Me.TabPShuxue.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPShuxue.Size = New System.Drawing.Size(535, 269)
        Me.TabPShuxue.TabIndex = 1
        Me.TabPShuxue.Text = "转换"
        '
        'GroupFen
        '
        Me.GroupFen.Controls.Add(Me.LabelFen3)
        Me.GroupFen.Controls.Add(Me.LabelFen4)
        Me.GroupFen.Controls.Add(Me.ButtonFenC)
        Me.GroupFen.Controls.Add(Me.ButtonFen)
        Me.GroupFen.Controls.Add(Me.PictureFen)
        Me.GroupFen.Controls.Add(Me.LabelFen2)
        Me.GroupFen.Controls.Add(Me.TextFM)
        Me.GroupFen.Controls.Add(Me.TextFZ)
        Me.GroupFen.Controls.Add(Me.TextFJ)
        Me.GroupFen.Controls.Add(Me.TextFFXH)
        Me.GroupFen.Controls.Add(Me.LabelFen1)
        Me.GroupFen.Location = New System.Drawing.Point(6, 161)
        Me.GroupFen.Name = "GroupFen"
        Me.GroupFen.Size = New System.Drawing.Size(313, 102)
        Me.GroupFen.TabIndex = 101
        Me.GroupFen.TabStop = False
        Me.GroupFen.Text = "小数转分数"
        '
        'LabelFen3
        '
        Me.LabelFen3.AutoSize = True
        Me.LabelFen3.Location = New System.Drawing.Point(107, 22)
        Me.LabelFen3.Name = "LabelFen3"
        Me.LabelFen3.Size = New System.Drawing.Size(41, 12)
        Me.LabelFen3.TabIndex = 3
        Me.LabelFen3.Text = "循环节"
        '
        'LabelFen4
        '
        Me.LabelFen4.AutoSize = True
        Me.LabelFen4.Location = New System.Drawing.Point(99, 32)
        Me.LabelFen4.Name = "LabelFen4"
        Me.LabelFen4.Size = New System.Drawing.Size(59, 12)
        Me.LabelFen4.TabIndex = 7
        Me.LabelFen4.Text = "........."
        '
        'ButtonFenC
        '
        Me.ButtonFenC.Location = New System.Drawing.Point(69, 73)
        Me.ButtonFenC.Name = "ButtonFenC"
        Me.ButtonFenC.Size = New System.Drawing.Size(47, 23)
        Me.ButtonFenC.TabIndex = 6
        Me.ButtonFenC.Text = "清除"
        Me.ButtonFenC.UseVisualStyleBackColor = True
        '
        'ButtonFen
        '
        Me.ButtonFen.Location = New System.Drawing.Point(165, 41)
        Me.ButtonFen.Name = "ButtonFen"
        Me.ButtonFen.Size = New System.Drawing.Size(35, 23)
        Me.ButtonFen.TabIndex = 5
        Me.ButtonFen.Text = "="
        Me.ButtonFen.UseVisualStyleBackColor = True
        '
        'PictureFen
        '
        Me.PictureFen.BackColor = System.Drawing.Color.Black
        Me.PictureFen.Location = New System.Drawing.Point(204, 51)
        Me.PictureFen.Name = "PictureFen"
        Me.PictureFen.Size = New System.Drawing.Size(100, 2)
        Me.PictureFen.TabIndex = 4
        Me.PictureFen.TabStop = False
        '
        'LabelFen2
        '
        Me.LabelFen2.AutoSize = True
        Me.LabelFen2.Location = New System.Drawing.Point(28, 22)
        Me.LabelFen2.Name = "LabelFen2"
        Me.LabelFen2.Size = New System.Drawing.Size(65, 12)
        Me.LabelFen2.TabIndex = 2
        Me.LabelFen2.Text = "非循环部分"
        '
        'TextFM
        '
        Me.TextFM.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextFM.Location = New System.Drawing.Point(208, 60)
        Me.TextFM.Name = "TextFM"
        Me.TextFM.Size = New System.Drawing.Size(90, 14)
        Me.TextFM.TabIndex = 1
        '
        'TextFZ
        '
        Me.TextFZ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextFZ.Location = New System.Drawing.Point(208, 30)
        Me.TextFZ.Name = "TextFZ"
        Me.TextFZ.Size = New System.Drawing.Size(90, 14)
        Me.TextFZ.TabIndex = 1
        '
        'TextFJ
        '
        Me.TextFJ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextFJ.Location = New System.Drawing.Point(99, 46)
        Me.TextFJ.MaxLength = 9
        Me.TextFJ.Name = "TextFJ"
        Me.TextFJ.Size = New System.Drawing.Size(60, 14)
        Me.TextFJ.TabIndex = 1
        '
        'TextFFXH
        '
        Me.TextFFXH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextFFXH.Location = New System.Drawing.Point(29, 46)
        Me.TextFFXH.MaxLength = 10
        Me.TextFFXH.Name = "TextFFXH"
        Me.TextFFXH.Size = New System.Drawing.Size(64, 14)
        Me.TextFFXH.TabIndex = 1
        '
        'LabelFen1
        '
        Me.LabelFen1.AutoSize = True
        Me.LabelFen1.Location = New System.Drawing.Point(12, 46)
        Me.LabelFen1.Name = "LabelFen1"
        Me.LabelFen1.Size = New System.Drawing.Size(17, 12)
        Me.LabelFen1.TabIndex = 0
        Me.LabelFen1.Text = "0."
        '
        'GroupJZ
        '
        Me.GroupJZ.BackColor = System.Drawing.SystemColors.Control
        Me.GroupJZ.Controls.Add(Me.Text_jz)
        Me.GroupJZ.Controls.Add(Me.Radio_jz2)
        Me.GroupJZ.Controls.Add(Me.Radio_jz8)
        Me.GroupJZ.Controls.Add(Me.Radio_jz10)
        Me.GroupJZ.Controls.Add(Me.Radio_jz16)
        Me.GroupJZ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupJZ.Location = New System.Drawing.Point(368, 9)
        Me.GroupJZ.Name = "GroupJZ"
        Me.GroupJZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupJZ.Size = New System.Drawing.Size(158, 146)
        Me.GroupJZ.TabIndex = 99
        Me.GroupJZ.TabStop = False
        Me.GroupJZ.Text = "进制转换"
        '
        'Text_jz
        '
        Me.Text_jz.Location = New System.Drawing.Point(14, 31)
        Me.Text_jz.Name = "Text_jz"
        Me.Text_jz.Size = New System.Drawing.Size(130, 21)
        Me.Text_jz.TabIndex = 10
        Me.Text_jz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Radio_jz2
        '
        Me.Radio_jz2.AutoSize = True
        Me.Radio_jz2.BackColor = System.Drawing.SystemColors.Control
        Me.Radio_jz2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Radio_jz2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Radio_jz2.Location = New System.Drawing.Point(85, 107)
        Me.Radio_jz2.Name = "Radio_jz2"
        Me.Radio_jz2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Radio_jz2.Size = New System.Drawing.Size(59, 16)
        Me.Radio_jz2.TabIndex = 9
        Me.Radio_jz2.TabStop = True
        Me.Radio_jz2.Text = "二进制"
        Me.Radio_jz2.UseVisualStyleBackColor = False
        '
        'Radio_jz8
        '
        Me.Radio_jz8.AutoSize = True
        Me.Radio_jz8.BackColor = System.Drawing.SystemColors.Control
        Me.Radio_jz8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Radio_jz8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Radio_jz8.Location = New System.Drawing.Point(13, 107)
        Me.Radio_jz8.Name = "Radio_jz8"
        Me.Radio_jz8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Radio_jz8.Size = New System.Drawing.Size(59, 16)
        Me.Radio_jz8.TabIndex = 7
        Me.Radio_jz8.TabStop = True
        Me.Radio_jz8.Text = "八进制"
        Me.Radio_jz8.UseVisualStyleBackColor = False
        '
        'Radio_jz10
        '
        Me.Radio_jz10.AutoSize = True
        Me.Radio_jz10.BackColor = System.Drawing.SystemColors.Control
        Me.Radio_jz10.Checked = True
        Me.Radio_jz10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Radio_jz10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Radio_jz10.Location = New System.Drawing.Point(85, 77)
        Me.Radio_jz10.Name = "Radio_jz10"
        Me.Radio_jz10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Radio_jz10.Size = New System.Drawing.Size(59, 16)
        Me.Radio_jz10.TabIndex = 6
        Me.Radio_jz10.TabStop = True
        Me.Radio_jz10.Text = "十进制"
        Me.Radio_jz10.UseVisualStyleBackColor = False
        '
        'Radio_jz16
        '
        Me.Radio_jz16.AutoSize = True
        Me.Radio_jz16.BackColor = System.Drawing.SystemColors.Control
        Me.Radio_jz16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Radio_jz16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Radio_jz16.Location = New System.Drawing.Point(13, 77)
        Me.Radio_jz16.Name = "Radio_jz16"
        Me.Radio_jz16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Radio_jz16.Size = New System.Drawing.Size(71, 16)
        Me.Radio_jz16.TabIndex = 5
        Me.Radio_jz16.TabStop = True
        Me.Radio_jz16.Text = "十六进制"
        Me.Radio_jz16.UseVisualStyleBackColor = False
        '
        'GroupFushu
        '
        Me.GroupFushu.Controls.Add(Me.Button_fu)
        Me.GroupFushu.Controls.Add(Me.Button_fu2)
        Me.GroupFushu.Controls.Add(Me.Button_fu1)
        Me.GroupFushu.Controls.Add(Me.PiCheckBox)
        Me.GroupFushu.Controls.Add(Me.LabelFs10)
        Me.GroupFushu.Controls.Add(Me.LabelFs12)
        Me.GroupFushu.Controls.Add(Me.LabelFs11)
        Me.GroupFushu.Controls.Add(Me.TBfus)
        Me.GroupFushu.Controls.Add(Me.LabelFs09)
        Me.GroupFushu.Controls.Add(Me.TBfur1)
        Me.GroupFushu.Controls.Add(Me.LabelFs06)
        Me.GroupFushu.Controls.Add(Me.ComplexArgumentBox1)
        Me.GroupFushu.Controls.Add(Me.LabelFs05)
        Me.GroupFushu.Controls.Add(Me.TBfur)
        Me.GroupFushu.Controls.Add(Me.LabelFs04)
        Me.GroupFushu.Controls.Add(Me.LabelFs01)
        Me.GroupFushu.Controls.Add(Me.LabelFs07)
        Me.GroupFushu.Controls.Add(Me.LabelFs03)
        Me.GroupFushu.Controls.Add(Me.LabelFs08)
        Me.GroupFushu.Controls.Add(Me.ComplexImaginaryBox)
        Me.GroupFushu.Controls.Add(Me.LabelFs13)
        Me.GroupFushu.Controls.Add(Me.ComplexArgumentBox)
        Me.GroupFushu.Controls.Add(Me.LabelFs02)
        Me.GroupFushu.Controls.Add(Me.ComplexArgumentBox2)
        Me.GroupFushu.Location = New System.Drawing.Point(6, 9)
        Me.GroupFushu.Name = "GroupFushu"
        Me.GroupFushu.Size = New System.Drawing.Size(356, 146)
        Me.GroupFushu.TabIndex = 97
        Me.GroupFushu.TabStop = False
        Me.GroupFushu.Text = "复数转换"
        '
        'Button_fu
        '
        Me.Button_fu.Location = New System.Drawing.Point(302, 86)
        Me.Button_fu.Name = "Button_fu"
        Me.Button_fu.Size = New System.Drawing.Size(48, 48)
        Me.Button_fu.TabIndex = 9
        Me.Button_fu.Text = "清除"
        Me.Button_fu.UseVisualStyleBackColor = True
        '
        'Button_fu2
        '
        Me.Button_fu2.Location = New System.Drawing.Point(206, 99)
        Me.Button_fu2.Name = "Button_fu2"
        Me.Button_fu2.Size = New System.Drawing.Size(75, 23)
        Me.Button_fu2.TabIndex = 8
        Me.Button_fu2.Text = "↑转换"
        Me.Button_fu2.UseVisualStyleBackColor = True
        '
        'Button_fu1
        '
        Me.Button_fu1.Location = New System.Drawing.Point(206, 20)
        Me.Button_fu1.Name = "Button_fu1"
        Me.Button_fu1.Size = New System.Drawing.Size(75, 23)
        Me.Button_fu1.TabIndex = 8
        Me.Button_fu1.Text = "↓转换"
        Me.Button_fu1.UseVisualStyleBackColor = True
        '
        'GroupJD
        '
        Me.GroupJD.Controls.Add(Me.Button_jiao2)
        Me.GroupJD.Controls.Add(Me.Button_jiao1)
        Me.GroupJD.Controls.Add(Me.Text_jiao0)
        Me.GroupJD.Controls.Add(Me.LabelJD04)
        Me.GroupJD.Controls.Add(Me.Text_jiao1)
        Me.GroupJD.Controls.Add(Me.LabelJD01)
        Me.GroupJD.Controls.Add(Me.Text_jiao4)
        Me.GroupJD.Controls.Add(Me.LabelJD02)
        Me.GroupJD.Controls.Add(Me.Text_jiao3)
        Me.GroupJD.Controls.Add(Me.Text_jiao2)
        Me.GroupJD.Controls.Add(Me.LabelJD03)
        Me.GroupJD.Location = New System.Drawing.Point(325, 161)
        Me.GroupJD.Name = "GroupJD"
        Me.GroupJD.Size = New System.Drawing.Size(201, 102)
        Me.GroupJD.TabIndex = 100
        Me.GroupJD.TabStop = False
        Me.GroupJD.Text = "度分秒转换"
        '
        'Button_jiao2
        '
        Me.Button_jiao2.Location = New System.Drawing.Point(157, 59)
        Me.Button_jiao2.Name = "Button_jiao2"
        Me.Button_jiao2.Size = New System.Drawing.Size(21, 23)
        Me.Button_jiao2.TabIndex = 28
        Me.Button_jiao2.Text = "↓"
        Me.Button_jiao2.UseVisualStyleBackColor = True
        '
        'Button_jiao1
        '
        Me.Button_jiao1.Location = New System.Drawing.Point(129, 59)
        Me.Button_jiao1.Name = "Button_jiao1"
        Me.Button_jiao1.Size = New System.Drawing.Size(21, 23)
        Me.Button_jiao1.TabIndex = 28
        Me.Button_jiao1.Text = "↑"
        Me.Button_jiao1.UseVisualStyleBackColor = True
        '
        'Text_jiao0
        '
        Me.Text_jiao0.AcceptsReturn = True
        Me.Text_jiao0.BackColor = System.Drawing.SystemColors.Window
        Me.Text_jiao0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Text_jiao0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text_jiao0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text_jiao0.Location = New System.Drawing.Point(17, 68)
        Me.Text_jiao0.MaxLength = 20
        Me.Text_jiao0.Name = "Text_jiao0"
        Me.Text_jiao0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_jiao0.Size = New System.Drawing.Size(90, 14)
        Me.Text_jiao0.TabIndex = 23
        Me.Text_jiao0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelJD04
        '
        Me.LabelJD04.BackColor = System.Drawing.Color.Transparent
        Me.LabelJD04.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelJD04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelJD04.Location = New System.Drawing.Point(112, 65)
        Me.LabelJD04.Name = "LabelJD04"
        Me.LabelJD04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelJD04.Size = New System.Drawing.Size(9, 17)
        Me.LabelJD04.TabIndex = 27
        Me.LabelJD04.Text = "°"
        '
        'TabPTongji
        '
        Me.TabPTongji.BackColor = System.Drawing.SystemColors.Control
        Me.TabPTongji.Controls.Add(Me.Button_TjCopy)
        Me.TabPTongji.Controls.Add(Me.TextMinimum)
        Me.TabPTongji.Controls.Add(Me.TextMaximum)
        Me.TabPTongji.Controls.Add(Me.RadioTJZXZ)
        Me.TabPTongji.Controls.Add(Me.RadioTJZDZ)
        Me.TabPTongji.Controls.Add(Me.TextStdDeviation)
        Me.TabPTongji.Controls.Add(Me.TextMeanDeviation)
        Me.TabPTongji.Controls.Add(Me.TextGeometricMean)
        Me.TabPTongji.Controls.Add(Me.TextHarmonicMean)
        Me.TabPTongji.Controls.Add(Me.TextSquareMean)
        Me.TabPTongji.Controls.Add(Me.TextMean)
        Me.TabPTongji.Controls.Add(Me.TextSquareSum)
        Me.TabPTongji.Controls.Add(Me.TextTJZH)
        Me.TabPTongji.Controls.Add(Me.RadioTJBZC)
        Me.TabPTongji.Controls.Add(Me.RadioTJPJC)
        Me.TabPTongji.Controls.Add(Me.RadioGeometricMean)
        Me.TabPTongji.Controls.Add(Me.RadioHarmonicMean)
        Me.TabPTongji.Controls.Add(Me.RadioTJJFZ)
        Me.TabPTongji.Controls.Add(Me.RadioMean)
        Me.TabPTongji.Controls.Add(Me.RadioTJPFH)
        Me.TabPTongji.Controls.Add(Me.RadioTJZH)
        Me.TabPTongji.Controls.Add(Me.TextTJ)
        Me.TabPTongji.Controls.Add(Me.Buttonclear)
        Me.TabPTongji.Controls.Add(Me.Buttonshan)
        Me.TabPTongji.Controls.Add(Me.ListTJ)
        Me.TabPTongji.Location = New System.Drawing.Point(4, 21)
        Me.TabPTongji.Name = "TabPTongji"
        Me.TabPTongji.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPTongji.Size = New System.Drawing.Size(535, 269)
        Me.TabPTongji.TabIndex = 2
        Me.TabPTongji.Text = "统计"
        '
        'Button_TjCopy
        '
        Me.Button_TjCopy.Location = New System.Drawing.Point(413, 206)
        Me.Button_TjCopy.Name = "Button_TjCopy"
        Me.Button_TjCopy.Size = New System.Drawing.Size(75, 23)
        Me.Button_TjCopy.TabIndex = 60
        Me.Button_TjCopy.Text = "复制结果"
        Me.Button_TjCopy.UseVisualStyleBackColor = True
        '
        'TextMinimum
        '
        Me.TextMinimum.BackColor = System.Drawing.SystemColors.Window
        Me.TextMinimum.Location = New System.Drawing.Point(413, 138)
        Me.TextMinimum.Name = "TextTJZXZ"
        Me.TextMinimum.ReadOnly = True
        Me.TextMinimum.Size = New System.Drawing.Size(109, 21)
        Me.TextMinimum.TabIndex = 58
        '
        'TextMaximum
        '
        Me.TextMaximum.BackColor = System.Drawing.SystemColors.Window
        Me.TextMaximum.Location = New System.Drawing.Point(219, 138)
        Me.TextMaximum.Name = "TextTJZDZ"
        Me.TextMaximum.ReadOnly = True
        Me.TextMaximum.Size = New System.Drawing.Size(109, 21)
        Me.TextMaximum.TabIndex = 59
        '
        'RadioTJZXZ
        '
        Me.RadioTJZXZ.AutoSize = True
        Me.RadioTJZXZ.Location = New System.Drawing.Point(348, 139)
        Me.RadioTJZXZ.Name = "RadioTJZXZ"
        Me.RadioTJZXZ.Size = New System.Drawing.Size(59, 16)
        Me.RadioTJZXZ.TabIndex = 57
        Me.RadioTJZXZ.Text = "最小值"
        Me.RadioTJZXZ.UseVisualStyleBackColor = True
        '
        'RadioTJZDZ
        '
        Me.RadioTJZDZ.AutoSize = True
        Me.RadioTJZDZ.Location = New System.Drawing.Point(154, 139)
        Me.RadioTJZDZ.Name = "RadioTJZDZ"
        Me.RadioTJZDZ.Size = New System.Drawing.Size(59, 16)
        Me.RadioTJZDZ.TabIndex = 56
        Me.RadioTJZDZ.Text = "最大值"
        Me.RadioTJZDZ.UseVisualStyleBackColor = True
        '
        'TextStdDeviation
        '
        Me.TextStdDeviation.BackColor = System.Drawing.SystemColors.Window
        Me.TextStdDeviation.Location = New System.Drawing.Point(413, 103)
        Me.TextStdDeviation.Name = "TextTJBZC"
        Me.TextStdDeviation.ReadOnly = True
        Me.TextStdDeviation.Size = New System.Drawing.Size(109, 21)
        Me.TextStdDeviation.TabIndex = 48
        '
        'TextMeanDeviation
        '
        Me.TextMeanDeviation.BackColor = System.Drawing.SystemColors.Window
        Me.TextMeanDeviation.Location = New System.Drawing.Point(219, 103)
        Me.TextMeanDeviation.Name = "TextTJPJC"
        Me.TextMeanDeviation.ReadOnly = True
        Me.TextMeanDeviation.Size = New System.Drawing.Size(109, 21)
        Me.TextMeanDeviation.TabIndex = 51
        '
        'TextGeometricMean
        '
        Me.TextGeometricMean.BackColor = System.Drawing.SystemColors.Window
        Me.TextGeometricMean.Location = New System.Drawing.Point(234, 208)
        Me.TextGeometricMean.Name = "TextTJJHPJZ"
        Me.TextGeometricMean.ReadOnly = True
        Me.TextGeometricMean.Size = New System.Drawing.Size(109, 21)
        Me.TextGeometricMean.TabIndex = 50
        '
        'TextHarmonicMean
        '
        Me.TextHarmonicMean.BackColor = System.Drawing.SystemColors.Window
        Me.TextHarmonicMean.Location = New System.Drawing.Point(234, 173)
        Me.TextHarmonicMean.Name = "TextTJTHPJZ"
        Me.TextHarmonicMean.ReadOnly = True
        Me.TextHarmonicMean.Size = New System.Drawing.Size(109, 21)
        Me.TextHarmonicMean.TabIndex = 49
        '
        'TextSquareMean
        '
        Me.TextSquareMean.BackColor = System.Drawing.SystemColors.Window
        Me.TextSquareMean.Location = New System.Drawing.Point(413, 68)
        Me.TextSquareMean.Name = "TextTJJFZ"
        Me.TextSquareMean.ReadOnly = True
        Me.TextSquareMean.Size = New System.Drawing.Size(109, 21)
        Me.TextSquareMean.TabIndex = 52
        '
        'TextMean
        '
        Me.TextMean.BackColor = System.Drawing.SystemColors.Window
        Me.TextMean.Location = New System.Drawing.Point(219, 68)
        Me.TextMean.Name = "TextTJPJZ"
        Me.TextMean.ReadOnly = True
        Me.TextMean.Size = New System.Drawing.Size(109, 21)
        Me.TextMean.TabIndex = 55
        '
        'TextSquareSum
        '
        Me.TextSquareSum.BackColor = System.Drawing.SystemColors.Window
        Me.TextSquareSum.Location = New System.Drawing.Point(413, 32)
        Me.TextSquareSum.Name = "TextTJPFH"
        Me.TextSquareSum.ReadOnly = True
        Me.TextSquareSum.Size = New System.Drawing.Size(109, 21)
        Me.TextSquareSum.TabIndex = 54
        '
        'TextTJZH
        '
        Me.TextTJZH.BackColor = System.Drawing.SystemColors.Window
        Me.TextTJZH.Location = New System.Drawing.Point(219, 32)
        Me.TextTJZH.Name = "TextTJZH"
        Me.TextTJZH.ReadOnly = True
        Me.TextTJZH.Size = New System.Drawing.Size(109, 21)
        Me.TextTJZH.TabIndex = 53
        '
        'RadioTJBZC
        '
        Me.RadioTJBZC.AutoSize = True
        Me.RadioTJBZC.Location = New System.Drawing.Point(348, 104)
        Me.RadioTJBZC.Name = "RadioTJBZC"
        Me.RadioTJBZC.Size = New System.Drawing.Size(59, 16)
        Me.RadioTJBZC.TabIndex = 47
        Me.RadioTJBZC.Text = "标准差"
        Me.RadioTJBZC.UseVisualStyleBackColor = True
        '
        'RadioTJPJC
        '
        Me.RadioTJPJC.AutoSize = True
        Me.RadioTJPJC.Location = New System.Drawing.Point(154, 104)
        Me.RadioTJPJC.Name = "RadioTJPJC"
        Me.RadioTJPJC.Size = New System.Drawing.Size(59, 16)
        Me.RadioTJPJC.TabIndex = 46
        Me.RadioTJPJC.Text = "平均差"
        Me.RadioTJPJC.UseVisualStyleBackColor = True
        '
        'RadioGeometricMean
        '
        Me.RadioGeometricMean.AutoSize = True
        Me.RadioGeometricMean.Location = New System.Drawing.Point(145, 209)
        Me.RadioGeometricMean.Name = "RadioTJJHPJZ"
        Me.RadioGeometricMean.Size = New System.Drawing.Size(83, 16)
        Me.RadioGeometricMean.TabIndex = 45
        Me.RadioGeometricMean.Text = "几何平均值"
        Me.RadioGeometricMean.UseVisualStyleBackColor = True
        '
        'RadioHarmonicMean
        '
        Me.RadioHarmonicMean.AutoSize = True
        Me.RadioHarmonicMean.Location = New System.Drawing.Point(145, 174)
        Me.RadioHarmonicMean.Name = "RadioTJTHPJZ"
        Me.RadioHarmonicMean.Size = New System.Drawing.Size(83, 16)
        Me.RadioHarmonicMean.TabIndex = 44
        Me.RadioHarmonicMean.Text = "调和平均值"
        Me.RadioHarmonicMean.UseVisualStyleBackColor = True
        '
        'RadioTJJFZ
        '
        Me.RadioTJJFZ.AutoSize = True
        Me.RadioTJJFZ.Location = New System.Drawing.Point(348, 69)
        Me.RadioTJJFZ.Name = "RadioTJJFZ"
        Me.RadioTJJFZ.Size = New System.Drawing.Size(59, 16)
        Me.RadioTJJFZ.TabIndex = 43
        Me.RadioTJJFZ.Text = "均方值"
        Me.RadioTJJFZ.UseVisualStyleBackColor = True
        '
        'RadioMean
        '
        Me.RadioMean.AutoSize = True
        Me.RadioMean.Location = New System.Drawing.Point(154, 69)
        Me.RadioMean.Name = "RadioTJPJZ"
        Me.RadioMean.Size = New System.Drawing.Size(59, 16)
        Me.RadioMean.TabIndex = 42
        Me.RadioMean.Text = "平均值"
        Me.RadioMean.UseVisualStyleBackColor = True
        '
        'RadioTJPFH
        '
        Me.RadioTJPFH.AutoSize = True
        Me.RadioTJPFH.Location = New System.Drawing.Point(348, 34)
        Me.RadioTJPFH.Name = "RadioTJPFH"
        Me.RadioTJPFH.Size = New System.Drawing.Size(59, 16)
        Me.RadioTJPFH.TabIndex = 41
        Me.RadioTJPFH.Text = "平方和"
        Me.RadioTJPFH.UseVisualStyleBackColor = True
        '
        'RadioTJZH
        '
        Me.RadioTJZH.AutoSize = True
        Me.RadioTJZH.Checked = True
        Me.RadioTJZH.Location = New System.Drawing.Point(154, 34)
        Me.RadioTJZH.Name = "RadioTJZH"
        Me.RadioTJZH.Size = New System.Drawing.Size(59, 16)
        Me.RadioTJZH.TabIndex = 40
        Me.RadioTJZH.TabStop = True
        Me.RadioTJZH.Text = "总  和"
        Me.RadioTJZH.UseVisualStyleBackColor = True
        '
        'TextTJ
        '
        Me.TextTJ.Location = New System.Drawing.Point(11, 21)
        Me.TextTJ.Name = "TextTJ"
        Me.TextTJ.Size = New System.Drawing.Size(121, 21)
        Me.TextTJ.TabIndex = 39
        '
        'Buttonclear
        '
        Me.Buttonclear.Location = New System.Drawing.Point(90, 223)
        Me.Buttonclear.Name = "Buttonclear"
        Me.Buttonclear.Size = New System.Drawing.Size(42, 23)
        Me.Buttonclear.TabIndex = 38
        Me.Buttonclear.Text = "清空"
        Me.Buttonclear.UseVisualStyleBackColor = True
        '
        'Buttonshan
        '
        Me.Buttonshan.Location = New System.Drawing.Point(12, 223)
        Me.Buttonshan.Name = "Buttonshan"
        Me.Buttonshan.Size = New System.Drawing.Size(42, 23)
        Me.Buttonshan.TabIndex = 37
        Me.Buttonshan.Text = "删除"
        Me.Buttonshan.UseVisualStyleBackColor = True
        '
        'ListTJ
        '
        Me.ListTJ.FormattingEnabled = True
        Me.ListTJ.HorizontalScrollbar = True
        Me.ListTJ.ItemHeight = 12
        Me.ListTJ.Location = New System.Drawing.Point(12, 57)
        Me.ListTJ.Name = "ListTJ"
        Me.ListTJ.Size = New System.Drawing.Size(120, 160)
        Me.ListTJ.TabIndex = 36
        '
        'TabPDanwei
        '
        Me.TabPDanwei.BackColor = System.Drawing.SystemColors.Control
        Me.TabPDanwei.Controls.Add(Me.RBGonglv)
        Me.TabPDanwei.Controls.Add(Me.RBShudu)
        Me.TabPDanwei.Controls.Add(Me.ForceRadio)
        Me.TabPDanwei.Controls.Add(Me.HeatRadio)
        Me.TabPDanwei.Controls.Add(Me.PressureRadio)
        Me.TabPDanwei.Controls.Add(Me.RBwen)
        Me.TabPDanwei.Controls.Add(Me.MassRadio)
        Me.TabPDanwei.Controls.Add(Me.VolumeRadio)
        Me.TabPDanwei.Controls.Add(Me.RBmian)
        Me.TabPDanwei.Controls.Add(Me.RBchang)
        Me.TabPDanwei.Controls.Add(Me.GroupZH)
        Me.TabPDanwei.Location = New System.Drawing.Point(4, 21)
        Me.TabPDanwei.Name = "TabPDanwei"
        Me.TabPDanwei.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPDanwei.Size = New System.Drawing.Size(535, 269)
        Me.TabPDanwei.TabIndex = 3
        Me.TabPDanwei.Text = "度量衡"
        '
        'RBGonglv
        '
        Me.RBGonglv.AutoSize = True
        Me.RBGonglv.Location = New System.Drawing.Point(451, 162)
        Me.RBGonglv.Name = "RBGonglv"
        Me.RBGonglv.Size = New System.Drawing.Size(47, 16)
        Me.RBGonglv.TabIndex = 20
        Me.RBGonglv.TabStop = True
        Me.RBGonglv.Text = "功率"
        Me.RBGonglv.UseVisualStyleBackColor = True
        '
        'RBShudu
        '
        Me.RBShudu.AutoSize = True
        Me.RBShudu.Location = New System.Drawing.Point(344, 209)
        Me.RBShudu.Name = "RBShudu"
        Me.RBShudu.Size = New System.Drawing.Size(47, 16)
        Me.RBShudu.TabIndex = 19
        Me.RBShudu.TabStop = True
        Me.RBShudu.Text = "速度"
        Me.RBShudu.UseVisualStyleBackColor = True
        '
        'ForceRadio
        '
        Me.ForceRadio.AutoSize = True
        Me.ForceRadio.Location = New System.Drawing.Point(344, 121)
        Me.ForceRadio.Name = "RBli"
        Me.ForceRadio.Size = New System.Drawing.Size(35, 16)
        Me.ForceRadio.TabIndex = 18
        Me.ForceRadio.Text = "力"
        Me.ForceRadio.UseVisualStyleBackColor = True
        '
        'HeatRadio
        '
        Me.HeatRadio.AutoSize = True
        Me.HeatRadio.Location = New System.Drawing.Point(344, 162)
        Me.HeatRadio.Name = "RBre"
        Me.HeatRadio.Size = New System.Drawing.Size(47, 16)
        Me.HeatRadio.TabIndex = 17
        Me.HeatRadio.Text = "热功"
        Me.HeatRadio.UseVisualStyleBackColor = True
        '
        'PressureRadio
        '
        Me.PressureRadio.AutoSize = True
        Me.PressureRadio.Location = New System.Drawing.Point(451, 121)
        Me.PressureRadio.Name = "RBya"
        Me.PressureRadio.Size = New System.Drawing.Size(47, 16)
        Me.PressureRadio.TabIndex = 16
        Me.PressureRadio.Text = "压强"
        Me.PressureRadio.UseVisualStyleBackColor = True
        '
        'RBwen
        '
        Me.RBwen.AutoSize = True
        Me.RBwen.Location = New System.Drawing.Point(451, 209)
        Me.RBwen.Name = "RBwen"
        Me.RBwen.Size = New System.Drawing.Size(47, 16)
        Me.RBwen.TabIndex = 15
        Me.RBwen.Text = "温度"
        Me.RBwen.UseVisualStyleBackColor = True
        '
        'MassRadio
        '
        Me.MassRadio.AutoSize = True
        Me.MassRadio.Location = New System.Drawing.Point(451, 81)
        Me.MassRadio.Name = "RBzhi"
        Me.MassRadio.Size = New System.Drawing.Size(47, 16)
        Me.MassRadio.TabIndex = 14
        Me.MassRadio.Text = "质量"
        Me.MassRadio.UseVisualStyleBackColor = True
        '
        'VolumeRadio
        '
        Me.VolumeRadio.AutoSize = True
        Me.VolumeRadio.Location = New System.Drawing.Point(344, 81)
        Me.VolumeRadio.Name = "RBti"
        Me.VolumeRadio.Size = New System.Drawing.Size(77, 16)
        Me.VolumeRadio.TabIndex = 13
        Me.VolumeRadio.Text = "体积/容积"
        Me.VolumeRadio.UseVisualStyleBackColor = True
        '
        'RBmian
        '
        Me.RBmian.AutoSize = True
        Me.RBmian.Location = New System.Drawing.Point(451, 36)
        Me.RBmian.Name = "RBmian"
        Me.RBmian.Size = New System.Drawing.Size(47, 16)
        Me.RBmian.TabIndex = 12
        Me.RBmian.Text = "面积"
        Me.RBmian.UseVisualStyleBackColor = True
        '
        'RBchang
        '
        Me.RBchang.AutoSize = True
        Me.RBchang.Checked = True
        Me.RBchang.Location = New System.Drawing.Point(344, 36)
        Me.RBchang.Name = "RBchang"
        Me.RBchang.Size = New System.Drawing.Size(47, 16)
        Me.RBchang.TabIndex = 11
        Me.RBchang.TabStop = True
        Me.RBchang.Text = "长度"
        Me.RBchang.UseVisualStyleBackColor = True
        '
        'GroupZH
        '
        Me.GroupZH.Controls.Add(Me.LabelDanwei)
        Me.GroupZH.Controls.Add(Me.ComboZH2)
        Me.GroupZH.Controls.Add(Me.TextZH2)
        Me.GroupZH.Controls.Add(Me.Button_ZH)
        Me.GroupZH.Controls.Add(Me.ComboZH1)
        Me.GroupZH.Controls.Add(Me.TextZH1)
        Me.GroupZH.Location = New System.Drawing.Point(18, 15)
        Me.GroupZH.Name = "GroupZH"
        Me.GroupZH.Size = New System.Drawing.Size(304, 230)
        Me.GroupZH.TabIndex = 10
        Me.GroupZH.TabStop = False
        '
        'LabelDanwei
        '
        Me.LabelDanwei.AutoSize = True
        Me.LabelDanwei.Location = New System.Drawing.Point(46, 175)
        Me.LabelDanwei.Name = "LabelDanwei"
        Me.LabelDanwei.Size = New System.Drawing.Size(221, 24)
        Me.LabelDanwei.TabIndex = 5
        Me.LabelDanwei.Text = "可直接输入单位的中文名称和英文缩写，" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "也可以在下拉列表中选择"
        '
        'ComboZH2
        '
        Me.ComboZH2.FormattingEnabled = True
        Me.ComboZH2.Location = New System.Drawing.Point(151, 123)
        Me.ComboZH2.Name = "ComboZH2"
        Me.ComboZH2.Size = New System.Drawing.Size(147, 20)
        Me.ComboZH2.TabIndex = 4
        '
        'TextZH2
        '
        Me.TextZH2.BackColor = System.Drawing.SystemColors.Window
        Me.TextZH2.Location = New System.Drawing.Point(6, 122)
        Me.TextZH2.MaxLength = 0
        Me.TextZH2.Name = "TextZH2"
        Me.TextZH2.ReadOnly = True
        Me.TextZH2.Size = New System.Drawing.Size(139, 21)
        Me.TextZH2.TabIndex = 3
        Me.TextZH2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button_ZH
        '
        Me.Button_ZH.Location = New System.Drawing.Point(118, 79)
        Me.Button_ZH.Name = "Button_ZH"
        Me.Button_ZH.Size = New System.Drawing.Size(67, 22)
        Me.Button_ZH.TabIndex = 2
        Me.Button_ZH.Text = "换算"
        Me.Button_ZH.UseVisualStyleBackColor = True
        '
        'ComboZH1
        '
        Me.ComboZH1.FormattingEnabled = True
        Me.ComboZH1.Location = New System.Drawing.Point(151, 38)
        Me.ComboZH1.Name = "ComboZH1"
        Me.ComboZH1.Size = New System.Drawing.Size(147, 20)
        Me.ComboZH1.TabIndex = 1
    End Sub

End Class
