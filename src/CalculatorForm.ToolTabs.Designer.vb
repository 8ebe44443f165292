Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeToolTabs()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculatorForm))
        '
        'Numnian
        '
        Me.Numnian.Name = "Numnian"
        Me.Numnian.Size = New System.Drawing.Size(43, 21)
        Me.Numnian.TabIndex = 33
        Me.Numnian.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Numnian.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'NumYue
        '
        Me.NumYue.Location = New System.Drawing.Point(158, 148)
        Me.NumYue.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.NumYue.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumYue.Name = "NumYue"
        Me.NumYue.Size = New System.Drawing.Size(43, 21)
        Me.NumYue.TabIndex = 34
        Me.NumYue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumYue.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(207, 181)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(11, 12)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "%"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(207, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "月"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(207, 123)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "年"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(207, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "元"
        '
        'TBdaikuan
        '
        Me.TBdaikuan.Location = New System.Drawing.Point(101, 90)
        Me.TBdaikuan.Name = "TBdaikuan"
        Me.TBdaikuan.Size = New System.Drawing.Size(100, 21)
        Me.TBdaikuan.TabIndex = 28
        Me.TBdaikuan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelDaiyue
        '
        Me.LabelDaiyue.AutoSize = True
        Me.LabelDaiyue.Location = New System.Drawing.Point(30, 152)
        Me.LabelDaiyue.Name = "LabelDaiyue"
        Me.LabelDaiyue.Size = New System.Drawing.Size(119, 12)
        Me.LabelDaiyue.TabIndex = 24
        Me.LabelDaiyue.Text = "计算月份：       第"
        '
        'LabelDailv
        '
        Me.LabelDailv.AutoSize = True
        Me.LabelDailv.Location = New System.Drawing.Point(30, 181)
        Me.LabelDailv.Name = "LabelDailv"
        Me.LabelDailv.Size = New System.Drawing.Size(77, 12)
        Me.LabelDailv.TabIndex = 23
        Me.LabelDailv.Text = "贷款年利率："
        '
        'LabelDaiqi
        '
        Me.LabelDaiqi.AutoSize = True
        Me.LabelDaiqi.Location = New System.Drawing.Point(30, 123)
        Me.LabelDaiqi.Name = "LabelDaiqi"
        Me.LabelDaiqi.Size = New System.Drawing.Size(65, 12)
        Me.LabelDaiqi.TabIndex = 25
        Me.LabelDaiqi.Text = "贷款期限："
        '
        'LabelDaie
        '
        Me.LabelDaie.AutoSize = True
        Me.LabelDaie.Location = New System.Drawing.Point(30, 94)
        Me.LabelDaie.Name = "LabelDaie"
        Me.LabelDaie.Size = New System.Drawing.Size(65, 12)
        Me.LabelDaie.TabIndex = 26
        Me.LabelDaie.Text = "贷款金额："
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RBjin)
        Me.Panel2.Controls.Add(Me.LabelDaifs)
        Me.Panel2.Controls.Add(Me.EqualInterestRadio)
        Me.Panel2.Location = New System.Drawing.Point(272, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(229, 63)
        Me.Panel2.TabIndex = 22
        '
        'RBjin
        '
        Me.RBjin.AutoSize = True
        Me.RBjin.Location = New System.Drawing.Point(110, 36)
        Me.RBjin.Name = "RBjin"
        Me.RBjin.Size = New System.Drawing.Size(95, 16)
        Me.RBjin.TabIndex = 7
        Me.RBjin.Text = "等额本金还款"
        Me.RBjin.UseVisualStyleBackColor = True
        '
        'LabelDaifs
        '
        Me.LabelDaifs.AutoSize = True
        Me.LabelDaifs.Location = New System.Drawing.Point(17, 16)
        Me.LabelDaifs.Name = "LabelDaifs"
        Me.LabelDaifs.Size = New System.Drawing.Size(65, 12)
        Me.LabelDaifs.TabIndex = 6
        Me.LabelDaifs.Text = "还款方式："
        '
        'EqualInterestRadio
        '
        Me.EqualInterestRadio.AutoSize = True
        Me.EqualInterestRadio.Checked = True
        Me.EqualInterestRadio.Location = New System.Drawing.Point(110, 14)
        Me.EqualInterestRadio.Name = "EqualInterestRadio"
        Me.EqualInterestRadio.Size = New System.Drawing.Size(95, 16)
        Me.EqualInterestRadio.TabIndex = 7
        Me.EqualInterestRadio.TabStop = True
        Me.EqualInterestRadio.Text = "等额本息还款"
        Me.EqualInterestRadio.UseVisualStyleBackColor = True
        '
        'Bqingchudai
        '
        Me.Bqingchudai.Location = New System.Drawing.Point(429, 226)
        Me.Bqingchudai.Name = "Bqingchudai"
        Me.Bqingchudai.Size = New System.Drawing.Size(75, 23)
        Me.Bqingchudai.TabIndex = 21
        Me.Bqingchudai.Text = "清除(&C)"
        Me.Bqingchudai.UseVisualStyleBackColor = True
        '
        'Bjishuandai
        '
        Me.Bjishuandai.Location = New System.Drawing.Point(318, 226)
        Me.Bjishuandai.Name = "Bjishuandai"
        Me.Bjishuandai.Size = New System.Drawing.Size(75, 23)
        Me.Bjishuandai.TabIndex = 20
        Me.Bjishuandai.Text = "计算(&J)"
        Me.Bjishuandai.UseVisualStyleBackColor = True
        '
        'MonthlyInterestTextBox
        '
        Me.MonthlyInterestTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.MonthlyInterestTextBox.Location = New System.Drawing.Point(378, 131)
        Me.MonthlyInterestTextBox.Name = "MonthlyInterestTextBox"
        Me.MonthlyInterestTextBox.ReadOnly = True
        Me.MonthlyInterestTextBox.Size = New System.Drawing.Size(100, 21)
        Me.MonthlyInterestTextBox.TabIndex = 16
        '
        'TotalRepaymentTextBox
        '
        Me.TotalRepaymentTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.TotalRepaymentTextBox.Location = New System.Drawing.Point(378, 181)
        Me.TotalRepaymentTextBox.Name = "TotalRepaymentTextBox"
        Me.TotalRepaymentTextBox.ReadOnly = True
        Me.TotalRepaymentTextBox.Size = New System.Drawing.Size(100, 21)
        Me.TotalRepaymentTextBox.TabIndex = 15
        '
        'MonthlyPrincipalTextBox
        '
        Me.MonthlyPrincipalTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.MonthlyPrincipalTextBox.Location = New System.Drawing.Point(378, 106)
        Me.MonthlyPrincipalTextBox.Name = "MonthlyPrincipalTextBox"
        Me.MonthlyPrincipalTextBox.ReadOnly = True
        Me.MonthlyPrincipalTextBox.Size = New System.Drawing.Size(100, 21)
        Me.MonthlyPrincipalTextBox.TabIndex = 17
        '
        'TotalInterestTextBox
        '
        Me.TotalInterestTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.TotalInterestTextBox.Location = New System.Drawing.Point(378, 156)
        Me.TotalInterestTextBox.Name = "TotalInterestTextBox"
        Me.TotalInterestTextBox.ReadOnly = True
        Me.TotalInterestTextBox.Size = New System.Drawing.Size(100, 21)
        Me.TotalInterestTextBox.TabIndex = 19
        '
        'MonthlyPaymentTextBox
        '
        Me.MonthlyPaymentTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.MonthlyPaymentTextBox.Location = New System.Drawing.Point(378, 81)
        Me.MonthlyPaymentTextBox.Name = "MonthlyPaymentTextBox"
        Me.MonthlyPaymentTextBox.ReadOnly = True
        Me.MonthlyPaymentTextBox.Size = New System.Drawing.Size(100, 21)
        Me.MonthlyPaymentTextBox.TabIndex = 18
        '
        'MonthlyInterestRadio
        '
        Me.MonthlyInterestRadio.AutoSize = True
        Me.MonthlyInterestRadio.Location = New System.Drawing.Point(272, 133)
        Me.MonthlyInterestRadio.Name = "MonthlyInterestRadio"
        Me.MonthlyInterestRadio.Size = New System.Drawing.Size(107, 16)
        Me.MonthlyInterestRadio.TabIndex = 13
        Me.MonthlyInterestRadio.Text = "其 中  利 息："
        Me.MonthlyInterestRadio.UseVisualStyleBackColor = True
        '
        'RBDaize
        '
        Me.RBDaize.AutoSize = True
        Me.RBDaize.Location = New System.Drawing.Point(272, 183)
        Me.RBDaize.Name = "RBDaize"
        Me.RBDaize.Size = New System.Drawing.Size(107, 16)
        Me.RBDaize.TabIndex = 14
        Me.RBDaize.Text = "还 款  总 额："
        Me.RBDaize.UseVisualStyleBackColor = True
        '
        'RBDaiben
        '
        Me.RBDaiben.AutoSize = True
        Me.RBDaiben.Location = New System.Drawing.Point(272, 108)
        Me.RBDaiben.Name = "RBDaiben"
        Me.RBDaiben.Size = New System.Drawing.Size(107, 16)
        Me.RBDaiben.TabIndex = 12
        Me.RBDaiben.Text = "其 中  本 金："
        Me.RBDaiben.UseVisualStyleBackColor = True
        '
        'RBDaixiz
        '
        Me.RBDaixiz.AutoSize = True
        Me.RBDaixiz.Location = New System.Drawing.Point(272, 158)
        Me.RBDaixiz.Name = "RBDaixiz"
        Me.RBDaixiz.Size = New System.Drawing.Size(107, 16)
        Me.RBDaixiz.TabIndex = 10
        Me.RBDaixiz.Text = "支付利息总计："
        Me.RBDaixiz.UseVisualStyleBackColor = True
        '
        'RBDaimei
        '
        Me.RBDaimei.AutoSize = True
        Me.RBDaimei.Checked = True
        Me.RBDaimei.Location = New System.Drawing.Point(272, 83)
        Me.RBDaimei.Name = "RBDaimei"
        Me.RBDaimei.Size = New System.Drawing.Size(107, 16)
        Me.RBDaimei.TabIndex = 11
        Me.RBDaimei.TabStop = True
        Me.RBDaimei.Text = "每月还本付息："
        Me.RBDaimei.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(484, 135)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(17, 12)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "元"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(484, 185)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 12)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "元"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(484, 110)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "元"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(484, 160)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(17, 12)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "元"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(484, 85)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 12)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "元"
        '
        'TabPO1
        '
        Me.TabPO1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPO1.Controls.Add(Me.GroupZi)
        Me.TabPO1.Controls.Add(Me.GroupBox1)
        Me.TabPO1.Controls.Add(Me.GroupYueBei)
        Me.TabPO1.Controls.Add(Me.GroupPailei)
        Me.TabPO1.Location = New System.Drawing.Point(4, 21)
        Me.TabPO1.Name = "TabPO1"
        Me.TabPO1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPO1.Size = New System.Drawing.Size(535, 269)
        Me.TabPO1.TabIndex = 9
        Me.TabPO1.Text = "其他"
        '
        'GroupZi
        '
        Me.GroupZi.Controls.Add(Me.ButtonZi)
        Me.GroupZi.Controls.Add(Me.TextZi)
        Me.GroupZi.Location = New System.Drawing.Point(8, 158)
        Me.GroupZi.Name = "GroupZi"
        Me.GroupZi.Size = New System.Drawing.Size(218, 105)
        Me.GroupZi.TabIndex = 104
        Me.GroupZi.TabStop = False
        Me.GroupZi.Text = "质数/合数判断"
        '
        'ButtonZi
        '
        Me.ButtonZi.Location = New System.Drawing.Point(68, 60)
        Me.ButtonZi.Name = "ButtonZi"
        Me.ButtonZi.Size = New System.Drawing.Size(75, 23)
        Me.ButtonZi.TabIndex = 1
        Me.ButtonZi.Text = "判断"
        Me.ButtonZi.UseVisualStyleBackColor = True
        '
        'TextZi
        '
        Me.TextZi.Location = New System.Drawing.Point(58, 29)
        Me.TextZi.Name = "TextZi"
        Me.TextZi.Size = New System.Drawing.Size(100, 21)
        Me.TextZi.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonJinC)
        Me.GroupBox1.Controls.Add(Me.ButtonJinE)
        Me.GroupBox1.Controls.Add(Me.TextJinEda)
        Me.GroupBox1.Controls.Add(Me.TextJinExiao)
        Me.GroupBox1.Location = New System.Drawing.Point(233, 158)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(293, 105)
        Me.GroupBox1.TabIndex = 103
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "数字转金额"
        '
        'ButtonJinE
        '
        Me.ButtonJinE.Location = New System.Drawing.Point(112, 27)
        Me.ButtonJinE.Name = "ButtonJinE"
        Me.ButtonJinE.Size = New System.Drawing.Size(75, 23)
        Me.ButtonJinE.TabIndex = 3
        Me.ButtonJinE.Text = "转金额"
        Me.ButtonJinE.UseVisualStyleBackColor = True
        '
        'TextJinEda
        '
        Me.TextJinEda.Location = New System.Drawing.Point(6, 60)
        Me.TextJinEda.Name = "TextJinEda"
        Me.TextJinEda.Size = New System.Drawing.Size(281, 21)
        Me.TextJinEda.TabIndex = 1
        '
        'TextJinExiao
        '
        Me.TextJinExiao.Location = New System.Drawing.Point(6, 29)
        Me.TextJinExiao.Name = "TextJinExiao"
        Me.TextJinExiao.Size = New System.Drawing.Size(100, 21)
        Me.TextJinExiao.TabIndex = 0
        '
        'GroupYueBei
        '
        Me.GroupYueBei.Controls.Add(Me.ButtonGongBei)
        Me.GroupYueBei.Controls.Add(Me.ButtonGongYue)
        Me.GroupYueBei.Controls.Add(Me.TextYBnum)
        Me.GroupYueBei.Controls.Add(Me.TextYBnum2)
        Me.GroupYueBei.Controls.Add(Me.TextYBnum1)
        Me.GroupYueBei.Location = New System.Drawing.Point(233, 6)
        Me.GroupYueBei.Name = "GroupYueBei"
        Me.GroupYueBei.Size = New System.Drawing.Size(294, 146)
        Me.GroupYueBei.TabIndex = 102
        Me.GroupYueBei.TabStop = False
        Me.GroupYueBei.Text = "最大公约数/最小公倍数"
        '
        'ButtonGongBei
        '
        Me.ButtonGongBei.Location = New System.Drawing.Point(168, 65)
        Me.ButtonGongBei.Name = "ButtonGongBei"
        Me.ButtonGongBei.Size = New System.Drawing.Size(75, 23)
        Me.ButtonGongBei.TabIndex = 4
        Me.ButtonGongBei.Text = "最小公倍数"
        Me.ButtonGongBei.UseVisualStyleBackColor = True
        '
        'ButtonGongYue
        '
        Me.ButtonGongYue.Location = New System.Drawing.Point(46, 65)
        Me.ButtonGongYue.Name = "ButtonGongYue"
        Me.ButtonGongYue.Size = New System.Drawing.Size(75, 23)
        Me.ButtonGongYue.TabIndex = 3
        Me.ButtonGongYue.Text = "最大公约数"
        Me.ButtonGongYue.UseVisualStyleBackColor = True
        '
        'TextYBnum
        '
        Me.TextYBnum.Location = New System.Drawing.Point(89, 104)
        Me.TextYBnum.Name = "TextYBnum"
        Me.TextYBnum.Size = New System.Drawing.Size(119, 21)
        Me.TextYBnum.TabIndex = 2
        '
        'TextYBnum2
        '
        Me.TextYBnum2.Location = New System.Drawing.Point(155, 26)
        Me.TextYBnum2.Name = "TextYBnum2"
        Me.TextYBnum2.Size = New System.Drawing.Size(100, 21)
        Me.TextYBnum2.TabIndex = 1
        '
        'TextYBnum1
        '
        Me.TextYBnum1.Location = New System.Drawing.Point(37, 26)
        Me.TextYBnum1.Name = "TextYBnum1"
        Me.TextYBnum1.Size = New System.Drawing.Size(100, 21)
        Me.TextYBnum1.TabIndex = 0
        '
        'GroupPailei
        '
        Me.GroupPailei.Controls.Add(Me.TextPailie)
        Me.GroupPailei.Controls.Add(Me.ButtonPailie)
        Me.GroupPailei.Controls.Add(Me.Option3)
        Me.GroupPailei.Controls.Add(Me.Option8)
        Me.GroupPailei.Controls.Add(Me.Textn)
        Me.GroupPailei.Controls.Add(Me.PermutationLabel)
        Me.GroupPailei.Controls.Add(Me.Textr)
        Me.GroupPailei.Location = New System.Drawing.Point(8, 6)
        Me.GroupPailei.Name = "GroupPailei"
        Me.GroupPailei.Size = New System.Drawing.Size(219, 146)
        Me.GroupPailei.TabIndex = 101
        Me.GroupPailei.TabStop = False
        Me.GroupPailei.Text = "排列/组合"
        '
        'TextPailie
        '
        Me.TextPailie.Location = New System.Drawing.Point(42, 113)
        Me.TextPailie.Name = "TextPailie"
        Me.TextPailie.Size = New System.Drawing.Size(137, 21)
        Me.TextPailie.TabIndex = 59
        '
        'ButtonPailie
        '
        Me.ButtonPailie.Location = New System.Drawing.Point(68, 82)
        Me.ButtonPailie.Name = "ButtonPailie"
        Me.ButtonPailie.Size = New System.Drawing.Size(75, 23)
        Me.ButtonPailie.TabIndex = 58
        Me.ButtonPailie.Text = "="
        Me.ButtonPailie.UseVisualStyleBackColor = True
        '
        'Option3
        '
        Me.Option3.AutoSize = True
        Me.Option3.BackColor = System.Drawing.SystemColors.Control
        Me.Option3.Checked = True
        Me.Option3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.Location = New System.Drawing.Point(49, 30)
        Me.Option3.Name = "Option3"
        Me.Option3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option3.Size = New System.Drawing.Size(47, 16)
        Me.Option3.TabIndex = 56
        Me.Option3.TabStop = True
        Me.Option3.Text = "排列"
        Me.Option3.UseVisualStyleBackColor = False
        '
        'Option8
        '
        Me.Option8.AutoSize = True
        Me.Option8.BackColor = System.Drawing.SystemColors.Control
        Me.Option8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option8.Location = New System.Drawing.Point(49, 53)
        Me.Option8.Name = "Option8"
        Me.Option8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option8.Size = New System.Drawing.Size(47, 16)
        Me.Option8.TabIndex = 57
        Me.Option8.TabStop = True
        Me.Option8.Text = "组合"
        Me.Option8.UseVisualStyleBackColor = False
        '
        'Textn
        '
        Me.Textn.AcceptsReturn = True
        Me.Textn.BackColor = System.Drawing.SystemColors.Window
        Me.Textn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Textn.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Textn.ForeColor = System.Drawing.Color.Blue
        Me.Textn.Location = New System.Drawing.Point(137, 52)
        Me.Textn.MaxLength = 7
        Me.Textn.Name = "Textn"
        Me.Textn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Textn.Size = New System.Drawing.Size(42, 14)
        Me.Textn.TabIndex = 55
        '
        'PermutationLabel
        '
        Me.PermutationLabel.BackColor = System.Drawing.Color.Transparent
        Me.PermutationLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.PermutationLabel.Font = New System.Drawing.Font("Times New Roman", 42.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PermutationLabel.ForeColor = System.Drawing.Color.Red
        Me.PermutationLabel.Location = New System.Drawing.Point(88, 17)
        Me.PermutationLabel.Name = "PermutationLabel"
        Me.PermutationLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PermutationLabel.Size = New System.Drawing.Size(41, 57)
        Me.PermutationLabel.TabIndex = 53
        Me.PermutationLabel.Text = "P"
        '
        'Textr
        '
        Me.Textr.AcceptsReturn = True
        Me.Textr.BackColor = System.Drawing.SystemColors.Window
        Me.Textr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Textr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Textr.ForeColor = System.Drawing.Color.Blue
        Me.Textr.Location = New System.Drawing.Point(137, 28)
        Me.Textr.MaxLength = 7
        Me.Textr.Name = "Textr"
        Me.Textr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Textr.Size = New System.Drawing.Size(42, 14)
        Me.Textr.TabIndex = 54
        '
        'TabPImage
        '
        Me.TabPImage.BackColor = System.Drawing.SystemColors.Control
        Me.TabPImage.Controls.Add(Me.ButtonClearBds)
        Me.TabPImage.Controls.Add(Me.ButtonHanZai)
        Me.TabPImage.Controls.Add(Me.LabelHanColor)
        Me.TabPImage.Controls.Add(Me.CheckHan)
        Me.TabPImage.Controls.Add(Me.ButtonHanColor)
        Me.TabPImage.Controls.Add(Me.LabelHanY)
        Me.TabPImage.Controls.Add(Me.LabelHanX)
        Me.TabPImage.Controls.Add(Me.TextHanSY)
        Me.TabPImage.Controls.Add(Me.TextHanSX)
        Me.TabPImage.Controls.Add(Me.LabelHanS)
        Me.TabPImage.Controls.Add(Me.ButtonHanC)
        Me.TabPImage.Controls.Add(Me.ButtonHanS)
        Me.TabPImage.Controls.Add(Me.ButtonHanTX)
        Me.TabPImage.Controls.Add(Me.TextHanY2)
        Me.TabPImage.Controls.Add(Me.ButtonHanZB)
        Me.TabPImage.Controls.Add(Me.TextHanX2)
        Me.TabPImage.Controls.Add(Me.TextHanY1)
        Me.TabPImage.Controls.Add(Me.TextHanX1)
        Me.TabPImage.Controls.Add(Me.TextHanX)
        Me.TabPImage.Controls.Add(Me.LabelHan)
        Me.TabPImage.Controls.Add(Me.PictureHan)
        Me.TabPImage.Location = New System.Drawing.Point(4, 21)
        Me.TabPImage.Name = "TabPImage"
        Me.TabPImage.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPImage.Size = New System.Drawing.Size(535, 269)
        Me.TabPImage.TabIndex = 10
        Me.TabPImage.Text = "函数图像"
        '
        'ButtonClearBds
        '
        Me.ButtonClearBds.Location = New System.Drawing.Point(286, 99)
        Me.ButtonClearBds.Name = "ButtonClearBds"
        Me.ButtonClearBds.Size = New System.Drawing.Size(75, 23)
        Me.ButtonClearBds.TabIndex = 16
        Me.ButtonClearBds.Text = "清除表达式"
        Me.ButtonClearBds.UseVisualStyleBackColor = True
        '
        'ButtonHanZai
        '
        Me.ButtonHanZai.Location = New System.Drawing.Point(286, 70)
        Me.ButtonHanZai.Name = "ButtonHanZai"
        Me.ButtonHanZai.Size = New System.Drawing.Size(75, 23)
        Me.ButtonHanZai.TabIndex = 15
        Me.ButtonHanZai.Text = "载入表达式"
        Me.ButtonHanZai.UseVisualStyleBackColor = True
        '
        'LabelHanColor
        '
        Me.LabelHanColor.AutoSize = True
        Me.LabelHanColor.Location = New System.Drawing.Point(420, 241)
        Me.LabelHanColor.Name = "LabelHanColor"
        Me.LabelHanColor.Size = New System.Drawing.Size(65, 12)
        Me.LabelHanColor.TabIndex = 14
        Me.LabelHanColor.Text = "选择颜色："
        '
        'CheckHan
        '
        Me.CheckHan.AutoSize = True
        Me.CheckHan.Checked = True
        Me.CheckHan.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckHan.Location = New System.Drawing.Point(275, 240)
        Me.CheckHan.Name = "CheckHan"
        Me.CheckHan.Size = New System.Drawing.Size(60, 16)
        Me.CheckHan.TabIndex = 13
        Me.CheckHan.Text = "等比例"
        Me.CheckHan.UseVisualStyleBackColor = True
        '
        'ButtonHanColor
        '
        Me.ButtonHanColor.BackColor = System.Drawing.Color.Black
        Me.ButtonHanColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonHanColor.Location = New System.Drawing.Point(491, 236)
        Me.ButtonHanColor.Name = "ButtonHanColor"
        Me.ButtonHanColor.Size = New System.Drawing.Size(32, 23)
        Me.ButtonHanColor.TabIndex = 12
        Me.ButtonHanColor.UseVisualStyleBackColor = False
        '
        'LabelHanY
        '
        Me.LabelHanY.AutoSize = True
        Me.LabelHanY.Location = New System.Drawing.Point(273, 181)
        Me.LabelHanY.Name = "LabelHanY"
        Me.LabelHanY.Size = New System.Drawing.Size(59, 12)
        Me.LabelHanY.TabIndex = 11
        Me.LabelHanY.Text = "y值范围："
        '
        'LabelHanX
        '
        Me.LabelHanX.AutoSize = True
        Me.LabelHanX.Location = New System.Drawing.Point(273, 154)
        Me.LabelHanX.Name = "LabelHanX"
        Me.LabelHanX.Size = New System.Drawing.Size(71, 12)
        Me.LabelHanX.TabIndex = 11
        Me.LabelHanX.Text = "x取值范围："
        '
        'TextHanSY
        '
        Me.TextHanSY.Location = New System.Drawing.Point(462, 205)
        Me.TextHanSY.Name = "TextHanSY"
        Me.TextHanSY.Size = New System.Drawing.Size(61, 21)
        Me.TextHanSY.TabIndex = 10
        Me.TextHanSY.Text = "1"
        '
        'TextHanSX
        '
        Me.TextHanSX.Location = New System.Drawing.Point(373, 205)
        Me.TextHanSX.Name = "TextHanSX"
        Me.TextHanSX.Size = New System.Drawing.Size(61, 21)
        Me.TextHanSX.TabIndex = 10
        Me.TextHanSX.Text = "1"
        '
        'LabelHanS
        '
        Me.LabelHanS.AutoSize = True
        Me.LabelHanS.Location = New System.Drawing.Point(273, 208)
        Me.LabelHanS.Name = "LabelHanS"
        Me.LabelHanS.Size = New System.Drawing.Size(89, 12)
        Me.LabelHanS.TabIndex = 9
        Me.LabelHanS.Text = "坐标单位长度："
        '
        'ButtonHanC
        '
        Me.ButtonHanC.Location = New System.Drawing.Point(448, 99)
        Me.ButtonHanC.Name = "ButtonHanC"
        Me.ButtonHanC.Size = New System.Drawing.Size(75, 23)
        Me.ButtonHanC.TabIndex = 8
        Me.ButtonHanC.Text = "清除图像"
        Me.ButtonHanC.UseVisualStyleBackColor = True
        '
        'ButtonHanS
        '
        Me.ButtonHanS.Location = New System.Drawing.Point(367, 99)
        Me.ButtonHanS.Name = "ButtonHanS"
        Me.ButtonHanS.Size = New System.Drawing.Size(75, 23)
        Me.ButtonHanS.TabIndex = 7
        Me.ButtonHanS.Text = "保存图像"
        Me.ButtonHanS.UseVisualStyleBackColor = True
        '
        'ButtonHanTX
        '
        Me.ButtonHanTX.Location = New System.Drawing.Point(448, 70)
        Me.ButtonHanTX.Name = "ButtonHanTX"
        Me.ButtonHanTX.Size = New System.Drawing.Size(75, 23)
        Me.ButtonHanTX.TabIndex = 6
        Me.ButtonHanTX.Text = "画函数图像"
        Me.ButtonHanTX.UseVisualStyleBackColor = True
        '
        'TextHanY2
        '
        Me.TextHanY2.Location = New System.Drawing.Point(462, 178)
        Me.TextHanY2.Name = "TextHanY2"
        Me.TextHanY2.Size = New System.Drawing.Size(61, 21)
        Me.TextHanY2.TabIndex = 4
        Me.TextHanY2.Text = "10"
        '
        'ButtonHanZB
        '
        Me.ButtonHanZB.Location = New System.Drawing.Point(367, 70)
        Me.ButtonHanZB.Name = "ButtonHanZB"
        Me.ButtonHanZB.Size = New System.Drawing.Size(75, 23)
        Me.ButtonHanZB.TabIndex = 5
        Me.ButtonHanZB.Text = "生成坐标"
        Me.ButtonHanZB.UseVisualStyleBackColor = True
        '
        'TextHanX2
        '
        Me.TextHanX2.Location = New System.Drawing.Point(462, 151)
        Me.TextHanX2.Name = "TextHanX2"
        Me.TextHanX2.Size = New System.Drawing.Size(61, 21)
        Me.TextHanX2.TabIndex = 4
        Me.TextHanX2.Text = "10"
        '
        'TextHanY1
        '
        Me.TextHanY1.Location = New System.Drawing.Point(373, 178)
        Me.TextHanY1.Name = "TextHanY1"
        Me.TextHanY1.Size = New System.Drawing.Size(61, 21)
        Me.TextHanY1.TabIndex = 4
        Me.TextHanY1.Text = "0"
        '
        'TextHanX1
        '
        Me.TextHanX1.Location = New System.Drawing.Point(373, 151)
        Me.TextHanX1.Name = "TextHanX1"
        Me.TextHanX1.Size = New System.Drawing.Size(61, 21)
        Me.TextHanX1.TabIndex = 4
        Me.TextHanX1.Text = "0"
        '
        'TextHanX
        '
        Me.TextHanX.Location = New System.Drawing.Point(293, 9)
        Me.TextHanX.Multiline = True
        Me.TextHanX.Name = "TextHanX"
        Me.TextHanX.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextHanX.Size = New System.Drawing.Size(230, 55)
        Me.TextHanX.TabIndex = 2
        '
        'LabelHan
        '
        Me.LabelHan.AutoSize = True
        Me.LabelHan.Location = New System.Drawing.Point(273, 12)
        Me.LabelHan.Name = "LabelHan"
        Me.LabelHan.Size = New System.Drawing.Size(17, 12)
        Me.LabelHan.TabIndex = 1
        Me.LabelHan.Text = "Y="
        '
        'PictureHan
        '
        Me.PictureHan.BackColor = System.Drawing.Color.White
        Me.PictureHan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureHan.Location = New System.Drawing.Point(6, 7)
        Me.PictureHan.Name = "PictureHan"
        Me.PictureHan.Size = New System.Drawing.Size(256, 256)
        Me.PictureHan.TabIndex = 0
        Me.PictureHan.TabStop = False
        '
        'TabPAbout
        '
        Me.TabPAbout.BackColor = System.Drawing.SystemColors.Control
        Me.TabPAbout.Controls.Add(Me.ButtonHelp)
        Me.TabPAbout.Controls.Add(Me.LabelAbout)
        Me.TabPAbout.Controls.Add(Me.PictureAbout)
        Me.TabPAbout.Location = New System.Drawing.Point(4, 21)
        Me.TabPAbout.Name = "TabPAbout"
        Me.TabPAbout.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPAbout.Size = New System.Drawing.Size(535, 269)
        Me.TabPAbout.TabIndex = 8
        Me.TabPAbout.Text = "关于"
        '
        'ButtonHelp
        '
        Me.ButtonHelp.Location = New System.Drawing.Point(219, 220)
        Me.ButtonHelp.Name = "ButtonHelp"
        Me.ButtonHelp.Size = New System.Drawing.Size(75, 23)
        Me.ButtonHelp.TabIndex = 2
        Me.ButtonHelp.Text = "查看帮助"
        Me.ButtonHelp.UseVisualStyleBackColor = True
        '
        'LabelAbout
        '
        Me.LabelAbout.AutoSize = True
        Me.LabelAbout.Location = New System.Drawing.Point(102, 165)
        Me.LabelAbout.Name = "LabelAbout"
        Me.LabelAbout.Size = New System.Drawing.Size(41, 12)
        Me.LabelAbout.TabIndex = 1
        Me.LabelAbout.Text = "Label1"
        '
        'PictureAbout
        '
        Me.PictureAbout.Image = CType(resources.GetObject("PictureAbout.Image"), System.Drawing.Image)
        Me.PictureAbout.Location = New System.Drawing.Point(89, 17)
        Me.PictureAbout.Name = "PictureAbout"
        Me.PictureAbout.Size = New System.Drawing.Size(354, 128)
        Me.PictureAbout.TabIndex = 0
        Me.PictureAbout.TabStop = False
        '
        'SaveFile
        '
        Me.SaveFile.Filter = "BMP文件(*.bmp)|*.bmp|JPEG文件(*.jpg)|*.jpg|GIF文件(*.gif)|*.gif"
        '
        'ButtonJinC
        '
        Me.ButtonJinC.Location = New System.Drawing.Point(212, 27)
        Me.ButtonJinC.Name = "ButtonJinC"
        Me.ButtonJinC.Size = New System.Drawing.Size(75, 23)
        Me.ButtonJinC.TabIndex = 4
        Me.ButtonJinC.Text = "复制"
        Me.ButtonJinC.UseVisualStyleBackColor = True
        '
        'CalculatorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(544, 447)
        Me.Controls.Add(Me.Tab_jsq)
        Me.Controls.Add(Me.Text9)
        Me.Controls.Add(Me.LabelHelp)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(10, 30)
        Me.MaximizeBox = False
        Me.Name = "CalculatorForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "奇幻计算器"
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_jsq.ResumeLayout(False)
        Me.TabPMain.ResumeLayout(False)
        Me.TabPMain.PerformLayout()
        CType(Me.FunctionFbButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrecisionUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PiButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModuloButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExponentButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.Com_sum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Comdeng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FunctionFaButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Com_atan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Com_acos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Com_asin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Com_abs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Com_tan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Com_cos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Com_sin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RandomButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Com_jiecheng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Com_Sums, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NaturalLogButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FunctionFdButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoryAddButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DegreesButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoryRecallButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FunctionFcButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Com_kailifang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FunctionManagerButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Com_Copy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Com_paste, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RangeArrowButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoryWButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoryVButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoryUButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AnsButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImaginaryUnitButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Com_dian, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Digit0Button, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Com_jian, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Digit3Button, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Digit2Button, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Digit1Button, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DivideButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Com_cheng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Digit6Button, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Digit5Button, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Digit4Button, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Digit7Button, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Digit8Button, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Digit9Button, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Com_chengfang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Com_left, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Com_right, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Com_back, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Com_ejian, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Img_Ce, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPShuxue.ResumeLayout(False)
        Me.GroupFen.ResumeLayout(False)
        Me.GroupFen.PerformLayout()
        CType(Me.PictureFen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupJZ.ResumeLayout(False)
        Me.GroupJZ.PerformLayout()
        Me.GroupFushu.ResumeLayout(False)
        Me.GroupFushu.PerformLayout()
        Me.GroupJD.ResumeLayout(False)
        Me.GroupJD.PerformLayout()
        Me.TabPTongji.ResumeLayout(False)
        Me.TabPTongji.PerformLayout()
        Me.TabPDanwei.ResumeLayout(False)
        Me.TabPDanwei.PerformLayout()
        Me.GroupZH.ResumeLayout(False)
        Me.GroupZH.PerformLayout()
        Me.TabPShijian.ResumeLayout(False)
        Me.GroupTime2.ResumeLayout(False)
        Me.GroupTime2.PerformLayout()
        Me.GroupTime1.ResumeLayout(False)
        Me.GroupTime1.PerformLayout()
        Me.TabPGeshui.ResumeLayout(False)
        Me.TabPGeshui.PerformLayout()
        Me.TabPCunkuan.ResumeLayout(False)
        Me.TabPCunkuan.PerformLayout()
        Me.TabPDaikuan.ResumeLayout(False)
        Me.TabPDaikuan.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Numnian, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumYue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPO1.ResumeLayout(False)
        Me.GroupZi.ResumeLayout(False)
        Me.GroupZi.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupYueBei.ResumeLayout(False)
        Me.GroupYueBei.PerformLayout()
        Me.GroupPailei.ResumeLayout(False)
        Me.GroupPailei.PerformLayout()
        Me.TabPImage.ResumeLayout(False)
        Me.TabPImage.PerformLayout()
        CType(Me.PictureHan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPAbout.ResumeLayout(False)
        Me.TabPAbout.PerformLayout()
        CType(Me.PictureAbout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
