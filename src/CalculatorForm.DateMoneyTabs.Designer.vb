Imports System.Math
Imports System.Convert
Partial Friend Class CalculatorForm
    Inherits System.Windows.Forms.Form
#Region " Windows 窗体设计器生成的代码 "

    '该调用是 Windows 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeDateMoneyTabs()
        '
        'TextZH1
        '
        Me.TextZH1.Location = New System.Drawing.Point(6, 37)
        Me.TextZH1.Name = "TextZH1"
        Me.TextZH1.Size = New System.Drawing.Size(139, 21)
        Me.TextZH1.TabIndex = 0
        Me.TextZH1.Text = "1"
        Me.TextZH1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPShijian
        '
        Me.TabPShijian.BackColor = System.Drawing.SystemColors.Control
        Me.TabPShijian.Controls.Add(Me.GroupTime2)
        Me.TabPShijian.Controls.Add(Me.GroupTime1)
        Me.TabPShijian.Location = New System.Drawing.Point(4, 21)
        Me.TabPShijian.Name = "TabPShijian"
        Me.TabPShijian.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPShijian.Size = New System.Drawing.Size(535, 269)
        Me.TabPShijian.TabIndex = 4
        Me.TabPShijian.Text = "日期"
        '
        'GroupTime2
        '
        Me.GroupTime2.Controls.Add(Me.ButtonT2)
        Me.GroupTime2.Controls.Add(Me.ButtonT1)
        Me.GroupTime2.Controls.Add(Me.CheckTmo)
        Me.GroupTime2.Controls.Add(Me.CheckTShou)
        Me.GroupTime2.Controls.Add(Me.LabelTJG)
        Me.GroupTime2.Controls.Add(Me.RadioYear)
        Me.GroupTime2.Controls.Add(Me.RBquarter)
        Me.GroupTime2.Controls.Add(Me.RBmonth)
        Me.GroupTime2.Controls.Add(Me.RadioWeekday)
        Me.GroupTime2.Controls.Add(Me.RBday)
        Me.GroupTime2.Controls.Add(Me.TextTJG)
        Me.GroupTime2.Controls.Add(Me.ButtonTS)
        Me.GroupTime2.Controls.Add(Me.EndDatePicker)
        Me.GroupTime2.Controls.Add(Me.StartDatePicker)
        Me.GroupTime2.Location = New System.Drawing.Point(270, 6)
        Me.GroupTime2.Name = "GroupTime2"
        Me.GroupTime2.Size = New System.Drawing.Size(255, 257)
        Me.GroupTime2.TabIndex = 1
        Me.GroupTime2.TabStop = False
        Me.GroupTime2.Text = "天数计算"
        '
        'ButtonT2
        '
        Me.ButtonT2.Location = New System.Drawing.Point(20, 68)
        Me.ButtonT2.Name = "ButtonT2"
        Me.ButtonT2.Size = New System.Drawing.Size(75, 23)
        Me.ButtonT2.TabIndex = 25
        Me.ButtonT2.Text = "结束日期"
        Me.ButtonT2.UseVisualStyleBackColor = True
        '
        'ButtonT1
        '
        Me.ButtonT1.Location = New System.Drawing.Point(20, 31)
        Me.ButtonT1.Name = "ButtonT1"
        Me.ButtonT1.Size = New System.Drawing.Size(75, 23)
        Me.ButtonT1.TabIndex = 25
        Me.ButtonT1.Text = "开始日期"
        Me.ButtonT1.UseVisualStyleBackColor = True
        '
        'CheckTmo
        '
        Me.CheckTmo.AutoSize = True
        Me.CheckTmo.Checked = True
        Me.CheckTmo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckTmo.Location = New System.Drawing.Point(137, 212)
        Me.CheckTmo.Name = "CheckTmo"
        Me.CheckTmo.Size = New System.Drawing.Size(60, 16)
        Me.CheckTmo.TabIndex = 24
        Me.CheckTmo.Text = "算未日"
        Me.CheckTmo.UseVisualStyleBackColor = True
        '
        'CheckTShou
        '
        Me.CheckTShou.AutoSize = True
        Me.CheckTShou.Checked = True
        Me.CheckTShou.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckTShou.Location = New System.Drawing.Point(47, 212)
        Me.CheckTShou.Name = "CheckTShou"
        Me.CheckTShou.Size = New System.Drawing.Size(60, 16)
        Me.CheckTShou.TabIndex = 24
        Me.CheckTShou.Text = "算首日"
        Me.CheckTShou.UseVisualStyleBackColor = True
        '
        'LabelTJG
        '
        Me.LabelTJG.AutoSize = True
        Me.LabelTJG.Location = New System.Drawing.Point(209, 109)
        Me.LabelTJG.Name = "LabelTJG"
        Me.LabelTJG.Size = New System.Drawing.Size(17, 12)
        Me.LabelTJG.TabIndex = 23
        Me.LabelTJG.Text = "天"
        '
        'RadioYear
        '
        Me.RadioYear.AutoSize = True
        Me.RadioYear.Location = New System.Drawing.Point(142, 182)
        Me.RadioYear.Name = "RadioYear"
        Me.RadioYear.Size = New System.Drawing.Size(35, 16)
        Me.RadioYear.TabIndex = 22
        Me.RadioYear.Text = "年"
        Me.RadioYear.UseVisualStyleBackColor = True
        '
        'RBquarter
        '
        Me.RBquarter.AutoSize = True
        Me.RBquarter.Location = New System.Drawing.Point(73, 182)
        Me.RBquarter.Name = "RBquarter"
        Me.RBquarter.Size = New System.Drawing.Size(47, 16)
        Me.RBquarter.TabIndex = 21
        Me.RBquarter.Text = "季度"
        Me.RBquarter.UseVisualStyleBackColor = True
        '
        'RBmonth
        '
        Me.RBmonth.AutoSize = True
        Me.RBmonth.Location = New System.Drawing.Point(176, 160)
        Me.RBmonth.Name = "RBmonth"
        Me.RBmonth.Size = New System.Drawing.Size(35, 16)
        Me.RBmonth.TabIndex = 20
        Me.RBmonth.Text = "月"
        Me.RBmonth.UseVisualStyleBackColor = True
        '
        'RadioWeekday
        '
        Me.RadioWeekday.AutoSize = True
        Me.RadioWeekday.Location = New System.Drawing.Point(110, 160)
        Me.RadioWeekday.Name = "RadioWeekday"
        Me.RadioWeekday.Size = New System.Drawing.Size(35, 16)
        Me.RadioWeekday.TabIndex = 19
        Me.RadioWeekday.Text = "周"
        Me.RadioWeekday.UseVisualStyleBackColor = True
        '
        'RBday
        '
        Me.RBday.AutoSize = True
        Me.RBday.Checked = True
        Me.RBday.Location = New System.Drawing.Point(44, 160)
        Me.RBday.Name = "RBday"
        Me.RBday.Size = New System.Drawing.Size(35, 16)
        Me.RBday.TabIndex = 18
        Me.RBday.TabStop = True
        Me.RBday.Text = "天"
        Me.RBday.UseVisualStyleBackColor = True
        '
        'TextTJG
        '
        Me.TextTJG.Location = New System.Drawing.Point(113, 104)
        Me.TextTJG.Name = "TextTJG"
        Me.TextTJG.Size = New System.Drawing.Size(84, 21)
        Me.TextTJG.TabIndex = 17
        '
        'ButtonTS
        '
        Me.ButtonTS.Location = New System.Drawing.Point(20, 104)
        Me.ButtonTS.Name = "ButtonTS"
        Me.ButtonTS.Size = New System.Drawing.Size(75, 23)
        Me.ButtonTS.TabIndex = 16
        Me.ButtonTS.Text = "总共"
        Me.ButtonTS.UseVisualStyleBackColor = True
        '
        'EndDatePicker
        '
        Me.EndDatePicker.Location = New System.Drawing.Point(110, 69)
        Me.EndDatePicker.Name = "EndDatePicker"
        Me.EndDatePicker.Size = New System.Drawing.Size(109, 21)
        Me.EndDatePicker.TabIndex = 15
        '
        'StartDatePicker
        '
        Me.StartDatePicker.Checked = False
        Me.StartDatePicker.CustomFormat = ""
        Me.StartDatePicker.Location = New System.Drawing.Point(110, 32)
        Me.StartDatePicker.Name = "StartDatePicker"
        Me.StartDatePicker.Size = New System.Drawing.Size(109, 21)
        Me.StartDatePicker.TabIndex = 14
        '
        'GroupTime1
        '
        Me.GroupTime1.Controls.Add(Me.ButtonWeek)
        Me.GroupTime1.Controls.Add(Me.TextTimeLi)
        Me.GroupTime1.Controls.Add(Me.ButtonTyang)
        Me.GroupTime1.Controls.Add(Me.ButtonTyin)
        Me.GroupTime1.Controls.Add(Me.ChRun)
        Me.GroupTime1.Controls.Add(Me.LabelDay)
        Me.GroupTime1.Controls.Add(Me.LabelMonth)
        Me.GroupTime1.Controls.Add(Me.LabelYeah)
        Me.GroupTime1.Controls.Add(Me.CBday)
        Me.GroupTime1.Controls.Add(Me.CBMonth)
        Me.GroupTime1.Controls.Add(Me.YearComboBox)
        Me.GroupTime1.Location = New System.Drawing.Point(8, 6)
        Me.GroupTime1.Name = "GroupTime1"
        Me.GroupTime1.Size = New System.Drawing.Size(256, 258)
        Me.GroupTime1.TabIndex = 0
        Me.GroupTime1.TabStop = False
        Me.GroupTime1.Text = "阴阳历/星期"
        '
        'ButtonWeek
        '
        Me.ButtonWeek.Location = New System.Drawing.Point(89, 160)
        Me.ButtonWeek.Name = "ButtonWeek"
        Me.ButtonWeek.Size = New System.Drawing.Size(75, 23)
        Me.ButtonWeek.TabIndex = 21
        Me.ButtonWeek.Text = "计算星期数"
        Me.ButtonWeek.UseVisualStyleBackColor = True
        '
        'TextTimeLi
        '
        Me.TextTimeLi.BackColor = System.Drawing.SystemColors.Window
        Me.TextTimeLi.Location = New System.Drawing.Point(18, 207)
        Me.TextTimeLi.Name = "TextTimeLi"
        Me.TextTimeLi.ReadOnly = True
        Me.TextTimeLi.Size = New System.Drawing.Size(219, 21)
        Me.TextTimeLi.TabIndex = 20
        Me.TextTimeLi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonTyang
        '
        Me.ButtonTyang.Location = New System.Drawing.Point(138, 122)
        Me.ButtonTyang.Name = "ButtonTyang"
        Me.ButtonTyang.Size = New System.Drawing.Size(75, 23)
        Me.ButtonTyang.TabIndex = 19
        Me.ButtonTyang.Text = "阴历转阳历"
        Me.ButtonTyang.UseVisualStyleBackColor = True
        '
        'ButtonTyin
        '
        Me.ButtonTyin.Location = New System.Drawing.Point(42, 122)
        Me.ButtonTyin.Name = "ButtonTyin"
        Me.ButtonTyin.Size = New System.Drawing.Size(75, 23)
        Me.ButtonTyin.TabIndex = 18
        Me.ButtonTyin.Text = "阳历转阴历"
        Me.ButtonTyin.UseVisualStyleBackColor = True
        '
        'ChRun
        '
        Me.ChRun.AutoSize = True
        Me.ChRun.Location = New System.Drawing.Point(118, 78)
        Me.ChRun.Name = "ChRun"
        Me.ChRun.Size = New System.Drawing.Size(36, 16)
        Me.ChRun.TabIndex = 17
        Me.ChRun.Text = "闰"
        Me.ChRun.UseVisualStyleBackColor = True
        '
        'LabelDay
        '
        Me.LabelDay.AutoSize = True
        Me.LabelDay.Location = New System.Drawing.Point(229, 56)
        Me.LabelDay.Name = "LabelDay"
        Me.LabelDay.Size = New System.Drawing.Size(17, 12)
        Me.LabelDay.TabIndex = 16
        Me.LabelDay.Text = "日"
        '
        'LabelMonth
        '
        Me.LabelMonth.AutoSize = True
        Me.LabelMonth.Location = New System.Drawing.Point(158, 56)
        Me.LabelMonth.Name = "LabelMonth"
        Me.LabelMonth.Size = New System.Drawing.Size(17, 12)
        Me.LabelMonth.TabIndex = 15
        Me.LabelMonth.Text = "月"
        '
        'LabelYeah
        '
        Me.LabelYeah.AutoSize = True
        Me.LabelYeah.Location = New System.Drawing.Point(87, 56)
        Me.LabelYeah.Name = "LabelYeah"
        Me.LabelYeah.Size = New System.Drawing.Size(17, 12)
        Me.LabelYeah.TabIndex = 14
        Me.LabelYeah.Text = "年"
        '
        'CBday
        '
        Me.CBday.FormattingEnabled = True
        Me.CBday.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.CBday.Location = New System.Drawing.Point(181, 52)
        Me.CBday.MaxDropDownItems = 12
        Me.CBday.Name = "CBday"
        Me.CBday.Size = New System.Drawing.Size(40, 20)
        Me.CBday.TabIndex = 13
        '
        'CBMonth
        '
        Me.CBMonth.FormattingEnabled = True
        Me.CBMonth.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.CBMonth.Location = New System.Drawing.Point(110, 52)
        Me.CBMonth.MaxDropDownItems = 12
        Me.CBMonth.Name = "CBMonth"
        Me.CBMonth.Size = New System.Drawing.Size(40, 20)
        Me.CBMonth.TabIndex = 12
        '
        'YearComboBox
        '
        Me.YearComboBox.FormattingEnabled = True
        Me.YearComboBox.Items.AddRange(New Object() {"1901", "1902", "1903", "1904", "1905", "1906", "1907", "1908", "1909", "1910", "1911", "1912", "1913", "1914", "1915", "1916", "1917", "1918", "1919", "1920", "1921", "1922", "1923", "1924", "1925", "1926", "1927", "1928", "1929", "1930", "1931", "1932", "1933", "1934", "1935", "1936", "1937", "1938", "1939", "1940", "1941", "1942", "1943", "1944", "1945", "1946", "1947", "1948", "1949", "1950", "1951", "1952", "1953", "1954", "1955", "1956", "1957", "1958", "1959", "1960", "1961", "1962", "1963", "1964", "1965", "1966", "1967", "1968", "1969", "1970", "1971", "1972", "1973", "1974", "1975", "1976", "1977", "1978", "1979", "1980", "1981", "1982", "1983", "1984", "1985", "1986", "1987", "1988", "1989", "1990", "1991", "1992", "1993", "1994", "1995", "1996", "1997", "1998", "1999", "2000", "2001", "2002", "2003", "2004", "2005", "2006", "2007", "2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030", "2031", "2032", "2033", "2034", "2035", "2036", "2037", "2038", "2039", "2040", "2041", "2042", "2043", "2044", "2045", "2046", "2047", "2048", "2049", "2050"})
        Me.YearComboBox.Location = New System.Drawing.Point(18, 52)
        Me.YearComboBox.MaxDropDownItems = 12
        Me.YearComboBox.Name = "YearComboBox"
        Me.YearComboBox.Size = New System.Drawing.Size(63, 20)
        Me.YearComboBox.TabIndex = 11
        '
        'TabPGeshui
        '
        Me.TabPGeshui.BackColor = System.Drawing.SystemColors.Control
        Me.TabPGeshui.Controls.Add(Me.ButtonShuiSave)
        Me.TabPGeshui.Controls.Add(Me.RadioShui2)
        Me.TabPGeshui.Controls.Add(Me.RadioShui1)
        Me.TabPGeshui.Controls.Add(Me.ButtonSClear)
        Me.TabPGeshui.Controls.Add(Me.ButtonShui)
        Me.TabPGeshui.Controls.Add(Me.TextShuiHou)
        Me.TabPGeshui.Controls.Add(Me.TextShui0)
        Me.TabPGeshui.Controls.Add(Me.TextShui9)
        Me.TabPGeshui.Controls.Add(Me.TextShui8)
        Me.TabPGeshui.Controls.Add(Me.TextShui7)
        Me.TabPGeshui.Controls.Add(Me.TextShui6)
        Me.TabPGeshui.Controls.Add(Me.LabelShui21)
        Me.TabPGeshui.Controls.Add(Me.LabelShui8)
        Me.TabPGeshui.Controls.Add(Me.LabelShui7)
        Me.TabPGeshui.Controls.Add(Me.LabelShui23)
        Me.TabPGeshui.Controls.Add(Me.LabelShui6)
        Me.TabPGeshui.Controls.Add(Me.LabelShui19)
        Me.TabPGeshui.Controls.Add(Me.LabelShui22)
        Me.TabPGeshui.Controls.Add(Me.LabelShui17)
        Me.TabPGeshui.Controls.Add(Me.LabelShui18)
        Me.TabPGeshui.Controls.Add(Me.LabelShui15)
        Me.TabPGeshui.Controls.Add(Me.TextShui2)
        Me.TabPGeshui.Controls.Add(Me.TextShui5)
        Me.TabPGeshui.Controls.Add(Me.TextShui4)
        Me.TabPGeshui.Controls.Add(Me.TextShui3)
        Me.TabPGeshui.Controls.Add(Me.TextShui1)
        Me.TabPGeshui.Controls.Add(Me.TextShui)
        Me.TabPGeshui.Controls.Add(Me.LabelShui9)
        Me.TabPGeshui.Controls.Add(Me.LabelShui3)
        Me.TabPGeshui.Controls.Add(Me.LabelShui5)
        Me.TabPGeshui.Controls.Add(Me.LabelShui4)
        Me.TabPGeshui.Controls.Add(Me.LabelShui2)
        Me.TabPGeshui.Controls.Add(Me.LabelShui13)
        Me.TabPGeshui.Controls.Add(Me.LabelShui16)
        Me.TabPGeshui.Controls.Add(Me.LabelShui11)
        Me.TabPGeshui.Controls.Add(Me.LabelShui12)
        Me.TabPGeshui.Controls.Add(Me.LabelShui14)
        Me.TabPGeshui.Controls.Add(Me.LabelShui10)
        Me.TabPGeshui.Controls.Add(Me.LabelShui1)
        Me.TabPGeshui.Location = New System.Drawing.Point(4, 21)
        Me.TabPGeshui.Name = "TabPGeshui"
        Me.TabPGeshui.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPGeshui.Size = New System.Drawing.Size(535, 269)
        Me.TabPGeshui.TabIndex = 5
        Me.TabPGeshui.Text = "个税"
        '
        'ButtonShuiSave
        '
        Me.ButtonShuiSave.Location = New System.Drawing.Point(19, 231)
        Me.ButtonShuiSave.Name = "ButtonShuiSave"
        Me.ButtonShuiSave.Size = New System.Drawing.Size(119, 23)
        Me.ButtonShuiSave.TabIndex = 39
        Me.ButtonShuiSave.Text = "保存起征点数值"
        Me.ButtonShuiSave.UseVisualStyleBackColor = True
        '
        'RadioShui2
        '
        Me.RadioShui2.AutoSize = True
        Me.RadioShui2.Location = New System.Drawing.Point(276, 190)
        Me.RadioShui2.Name = "RadioShui2"
        Me.RadioShui2.Size = New System.Drawing.Size(83, 16)
        Me.RadioShui2.TabIndex = 38
        Me.RadioShui2.Text = "税后收入："
        Me.RadioShui2.UseVisualStyleBackColor = True
        '
        'RadioShui1
        '
        Me.RadioShui1.AutoSize = True
        Me.RadioShui1.Checked = True
        Me.RadioShui1.Location = New System.Drawing.Point(19, 190)
        Me.RadioShui1.Name = "RadioShui1"
        Me.RadioShui1.Size = New System.Drawing.Size(83, 16)
        Me.RadioShui1.TabIndex = 38
        Me.RadioShui1.TabStop = True
        Me.RadioShui1.Text = "应纳税额："
        Me.RadioShui1.UseVisualStyleBackColor = True
        '
        'ButtonSClear
        '
        Me.ButtonSClear.Location = New System.Drawing.Point(409, 231)
        Me.ButtonSClear.Name = "ButtonSClear"
        Me.ButtonSClear.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSClear.TabIndex = 37
        Me.ButtonSClear.Text = "清除"
        Me.ButtonSClear.UseVisualStyleBackColor = True
        '
        'ButtonShui
        '
        Me.ButtonShui.Location = New System.Drawing.Point(312, 231)
        Me.ButtonShui.Name = "ButtonShui"
        Me.ButtonShui.Size = New System.Drawing.Size(75, 23)
        Me.ButtonShui.TabIndex = 36
        Me.ButtonShui.Text = "计算"
        Me.ButtonShui.UseVisualStyleBackColor = True
        '
        'TextShuiHou
        '
        Me.TextShuiHou.BackColor = System.Drawing.SystemColors.Window
        Me.TextShuiHou.Location = New System.Drawing.Point(388, 188)
        Me.TextShuiHou.Name = "TextShuiHou"
        Me.TextShuiHou.ReadOnly = True
        Me.TextShuiHou.Size = New System.Drawing.Size(100, 21)
        Me.TextShuiHou.TabIndex = 35
        Me.TextShuiHou.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextShui0
        '
        Me.TextShui0.BackColor = System.Drawing.SystemColors.Window
        Me.TextShui0.Location = New System.Drawing.Point(131, 188)
        Me.TextShui0.Name = "TextShui0"
        Me.TextShui0.ReadOnly = True
        Me.TextShui0.Size = New System.Drawing.Size(100, 21)
        Me.TextShui0.TabIndex = 35
        Me.TextShui0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextShui9
        '
        Me.TextShui9.Location = New System.Drawing.Point(388, 152)
        Me.TextShui9.Name = "TextShui9"
        Me.TextShui9.Size = New System.Drawing.Size(100, 21)
        Me.TextShui9.TabIndex = 32
        Me.TextShui9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextShui8
        '
        Me.TextShui8.Location = New System.Drawing.Point(388, 119)
        Me.TextShui8.Name = "TextShui8"
        Me.TextShui8.Size = New System.Drawing.Size(100, 21)
        Me.TextShui8.TabIndex = 32
        Me.TextShui8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextShui7
        '
        Me.TextShui7.Location = New System.Drawing.Point(388, 86)
        Me.TextShui7.Name = "TextShui7"
        Me.TextShui7.Size = New System.Drawing.Size(100, 21)
        Me.TextShui7.TabIndex = 33
        Me.TextShui7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextShui6
        '
        Me.TextShui6.Location = New System.Drawing.Point(388, 53)
        Me.TextShui6.Name = "TextShui6"
        Me.TextShui6.Size = New System.Drawing.Size(100, 21)
        Me.TextShui6.TabIndex = 34
        Me.TextShui6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelShui21
        '
        Me.LabelShui21.AutoSize = True
        Me.LabelShui21.Location = New System.Drawing.Point(274, 155)
        Me.LabelShui21.Name = "LabelShui21"
        Me.LabelShui21.Size = New System.Drawing.Size(65, 12)
        Me.LabelShui21.TabIndex = 28
        Me.LabelShui21.Text = "偶然所得："
        '
        'LabelShui8
        '
        Me.LabelShui8.AutoSize = True
        Me.LabelShui8.Location = New System.Drawing.Point(274, 116)
        Me.LabelShui8.Name = "LabelShui8"
        Me.LabelShui8.Size = New System.Drawing.Size(77, 24)
        Me.LabelShui8.TabIndex = 28
        Me.LabelShui8.Text = "利息、股息、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "红利所得："
        '
        'LabelShui7
        '
        Me.LabelShui7.AutoSize = True
        Me.LabelShui7.Location = New System.Drawing.Point(274, 89)
        Me.LabelShui7.Name = "LabelShui7"
        Me.LabelShui7.Size = New System.Drawing.Size(89, 12)
        Me.LabelShui7.TabIndex = 29
        Me.LabelShui7.Text = "财产租赁所得："
        '
        'LabelShui23
        '
        Me.LabelShui23.AutoSize = True
        Me.LabelShui23.Location = New System.Drawing.Point(494, 192)
        Me.LabelShui23.Name = "LabelShui23"
        Me.LabelShui23.Size = New System.Drawing.Size(17, 12)
        Me.LabelShui23.TabIndex = 25
        Me.LabelShui23.Text = "元"
        '
        'LabelShui6
        '
        Me.LabelShui6.AutoSize = True
        Me.LabelShui6.Location = New System.Drawing.Point(274, 56)
        Me.LabelShui6.Name = "LabelShui6"
        Me.LabelShui6.Size = New System.Drawing.Size(113, 12)
        Me.LabelShui6.TabIndex = 30
        Me.LabelShui6.Text = "特许权使用费所得："
        '
        'LabelShui19
        '
        Me.LabelShui19.AutoSize = True
        Me.LabelShui19.Location = New System.Drawing.Point(237, 192)
        Me.LabelShui19.Name = "LabelShui19"
        Me.LabelShui19.Size = New System.Drawing.Size(17, 12)
        Me.LabelShui19.TabIndex = 25
        Me.LabelShui19.Text = "元"
        '
        'LabelShui22
        '
        Me.LabelShui22.AutoSize = True
        Me.LabelShui22.Location = New System.Drawing.Point(494, 155)
        Me.LabelShui22.Name = "LabelShui22"
        Me.LabelShui22.Size = New System.Drawing.Size(17, 12)
        Me.LabelShui22.TabIndex = 27
        Me.LabelShui22.Text = "元"
        '
        'LabelShui17
        '
        Me.LabelShui17.AutoSize = True
        Me.LabelShui17.Location = New System.Drawing.Point(494, 89)
        Me.LabelShui17.Name = "LabelShui17"
        Me.LabelShui17.Size = New System.Drawing.Size(17, 12)
        Me.LabelShui17.TabIndex = 24
        Me.LabelShui17.Text = "元"
        '
        'LabelShui18
        '
        Me.LabelShui18.AutoSize = True
        Me.LabelShui18.Location = New System.Drawing.Point(494, 122)
        Me.LabelShui18.Name = "LabelShui18"
        Me.LabelShui18.Size = New System.Drawing.Size(17, 12)
        Me.LabelShui18.TabIndex = 27
        Me.LabelShui18.Text = "元"
        '
        'LabelShui15
        '
        Me.LabelShui15.AutoSize = True
        Me.LabelShui15.Location = New System.Drawing.Point(494, 56)
        Me.LabelShui15.Name = "LabelShui15"
        Me.LabelShui15.Size = New System.Drawing.Size(17, 12)
        Me.LabelShui15.TabIndex = 26
        Me.LabelShui15.Text = "元"
        '
        'TextShui2
        '
        Me.TextShui2.Location = New System.Drawing.Point(131, 86)
        Me.TextShui2.Name = "TextShui2"
        Me.TextShui2.Size = New System.Drawing.Size(100, 21)
        Me.TextShui2.TabIndex = 20
        Me.TextShui2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextShui5
        '
        Me.TextShui5.Location = New System.Drawing.Point(388, 20)
        Me.TextShui5.Name = "TextShui5"
        Me.TextShui5.Size = New System.Drawing.Size(100, 21)
        Me.TextShui5.TabIndex = 19
        Me.TextShui5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextShui4
        '
        Me.TextShui4.Location = New System.Drawing.Point(131, 152)
        Me.TextShui4.Name = "TextShui4"
        Me.TextShui4.Size = New System.Drawing.Size(100, 21)
        Me.TextShui4.TabIndex = 21
        Me.TextShui4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextShui3
        '
        Me.TextShui3.Location = New System.Drawing.Point(131, 119)
        Me.TextShui3.Name = "TextShui3"
        Me.TextShui3.Size = New System.Drawing.Size(100, 21)
        Me.TextShui3.TabIndex = 23
        Me.TextShui3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextShui1
        '
        Me.TextShui1.Location = New System.Drawing.Point(131, 53)
        Me.TextShui1.Name = "TextShui1"
        Me.TextShui1.Size = New System.Drawing.Size(100, 21)
        Me.TextShui1.TabIndex = 22
        Me.TextShui1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextShui
        '
        Me.TextShui.Location = New System.Drawing.Point(131, 20)
        Me.TextShui.Name = "TextShui"
        Me.TextShui.Size = New System.Drawing.Size(100, 21)
        Me.TextShui.TabIndex = 18
        Me.TextShui.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelShui9
        '
        Me.LabelShui9.AutoSize = True
        Me.LabelShui9.Location = New System.Drawing.Point(17, 116)
        Me.LabelShui9.Name = "LabelShui9"
        Me.LabelShui9.Size = New System.Drawing.Size(89, 24)
        Me.LabelShui9.TabIndex = 15
        Me.LabelShui9.Text = "承包经营、承租" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "经营所得："
        '
        'LabelShui3
        '
        Me.LabelShui3.AutoSize = True
        Me.LabelShui3.Location = New System.Drawing.Point(17, 83)
        Me.LabelShui3.Name = "LabelShui3"
        Me.LabelShui3.Size = New System.Drawing.Size(89, 24)
        Me.LabelShui3.TabIndex = 16
        Me.LabelShui3.Text = "个体工商户的生" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "产、经营所得："
        '
        'LabelShui5
        '
        Me.LabelShui5.AutoSize = True
        Me.LabelShui5.Location = New System.Drawing.Point(274, 23)
        Me.LabelShui5.Name = "LabelShui5"
        Me.LabelShui5.Size = New System.Drawing.Size(89, 12)
        Me.LabelShui5.TabIndex = 17
        Me.LabelShui5.Text = "劳动报酬所得："
        '
        'LabelShui4
        '
        Me.LabelShui4.AutoSize = True
        Me.LabelShui4.Location = New System.Drawing.Point(17, 155)
        Me.LabelShui4.Name = "LabelShui4"
        Me.LabelShui4.Size = New System.Drawing.Size(65, 12)
        Me.LabelShui4.TabIndex = 13
        Me.LabelShui4.Text = "稿酬所得："
        '
        'LabelShui2
        '
        Me.LabelShui2.AutoSize = True
        Me.LabelShui2.Location = New System.Drawing.Point(17, 56)
        Me.LabelShui2.Name = "LabelShui2"
        Me.LabelShui2.Size = New System.Drawing.Size(101, 12)
        Me.LabelShui2.TabIndex = 14
        Me.LabelShui2.Text = "工资、薪金所得："
        '
        'LabelShui13
        '
        Me.LabelShui13.AutoSize = True
        Me.LabelShui13.Location = New System.Drawing.Point(237, 122)
        Me.LabelShui13.Name = "LabelShui13"
        Me.LabelShui13.Size = New System.Drawing.Size(17, 12)
        Me.LabelShui13.TabIndex = 8
        Me.LabelShui13.Text = "元"
        '
        'LabelShui16
        '
        Me.LabelShui16.AutoSize = True
        Me.LabelShui16.Location = New System.Drawing.Point(494, 23)
        Me.LabelShui16.Name = "LabelShui16"
        Me.LabelShui16.Size = New System.Drawing.Size(17, 12)
        Me.LabelShui16.TabIndex = 7
        Me.LabelShui16.Text = "元"
        '
        'LabelShui11
        '
        Me.LabelShui11.AutoSize = True
        Me.LabelShui11.Location = New System.Drawing.Point(237, 56)
        Me.LabelShui11.Name = "LabelShui11"
        Me.LabelShui11.Size = New System.Drawing.Size(17, 12)
        Me.LabelShui11.TabIndex = 6
        Me.LabelShui11.Text = "元"
        '
        'LabelShui12
        '
        Me.LabelShui12.AutoSize = True
        Me.LabelShui12.Location = New System.Drawing.Point(237, 89)
        Me.LabelShui12.Name = "LabelShui12"
        Me.LabelShui12.Size = New System.Drawing.Size(17, 12)
        Me.LabelShui12.TabIndex = 9
        Me.LabelShui12.Text = "元"
        '
        'LabelShui14
        '
        Me.LabelShui14.AutoSize = True
        Me.LabelShui14.Location = New System.Drawing.Point(237, 155)
        Me.LabelShui14.Name = "LabelShui14"
        Me.LabelShui14.Size = New System.Drawing.Size(17, 12)
        Me.LabelShui14.TabIndex = 12
        Me.LabelShui14.Text = "元"
        '
        'LabelShui10
        '
        Me.LabelShui10.AutoSize = True
        Me.LabelShui10.Location = New System.Drawing.Point(237, 23)
        Me.LabelShui10.Name = "LabelShui10"
        Me.LabelShui10.Size = New System.Drawing.Size(17, 12)
        Me.LabelShui10.TabIndex = 11
        Me.LabelShui10.Text = "元"
        '
        'LabelShui1
        '
        Me.LabelShui1.AutoSize = True
        Me.LabelShui1.Location = New System.Drawing.Point(17, 23)
        Me.LabelShui1.Name = "LabelShui1"
        Me.LabelShui1.Size = New System.Drawing.Size(65, 12)
        Me.LabelShui1.TabIndex = 10
        Me.LabelShui1.Text = "起 征 点："
        '
        'TabPCunkuan
        '
        Me.TabPCunkuan.BackColor = System.Drawing.SystemColors.Control
        Me.TabPCunkuan.Controls.Add(Me.ButtonCunSave)
        Me.TabPCunkuan.Controls.Add(Me.ButtonCun)
        Me.TabPCunkuan.Controls.Add(Me.RadioCunHe)
        Me.TabPCunkuan.Controls.Add(Me.RadioCunXiSui)
        Me.TabPCunkuan.Controls.Add(Me.RadioCunLixiS)
        Me.TabPCunkuan.Controls.Add(Me.RadioCunLixi)
        Me.TabPCunkuan.Controls.Add(Me.TextCunJie)
        Me.TabPCunkuan.Controls.Add(Me.TextCunLei)
        Me.TabPCunkuan.Controls.Add(Me.TextCunHe)
        Me.TabPCunkuan.Controls.Add(Me.TextCunLixiS)
        Me.TabPCunkuan.Controls.Add(Me.TextCunXiSui)
        Me.TabPCunkuan.Controls.Add(Me.TextCunLixi)
        Me.TabPCunkuan.Controls.Add(Me.TextCunHL)
        Me.TabPCunkuan.Controls.Add(Me.LabelCunLei)
        Me.TabPCunkuan.Controls.Add(Me.LabelCunHL)
        Me.TabPCunkuan.Controls.Add(Me.TextCunE)
        Me.TabPCunkuan.Controls.Add(Me.LabelCunJie)
        Me.TabPCunkuan.Controls.Add(Me.LabelCunE)
        Me.TabPCunkuan.Controls.Add(Me.ComboCunN)
        Me.TabPCunkuan.Controls.Add(Me.ComboCun)
        Me.TabPCunkuan.Controls.Add(Me.TextCunLv)
        Me.TabPCunkuan.Controls.Add(Me.TextCunLilv)
        Me.TabPCunkuan.Controls.Add(Me.LabelCunZl)
        Me.TabPCunkuan.Controls.Add(Me.LabelCunLv)
        Me.TabPCunkuan.Controls.Add(Me.LabelCunLilv)
        Me.TabPCunkuan.Controls.Add(Me.WithdrawalDatePicker)
        Me.TabPCunkuan.Controls.Add(Me.LabelCunzi)
        Me.TabPCunkuan.Controls.Add(Me.DepositDatePicker)
        Me.TabPCunkuan.Controls.Add(Me.LabelCun)
        Me.TabPCunkuan.Location = New System.Drawing.Point(4, 21)
        Me.TabPCunkuan.Name = "TabPCunkuan"
        Me.TabPCunkuan.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPCunkuan.Size = New System.Drawing.Size(535, 269)
        Me.TabPCunkuan.TabIndex = 6
        Me.TabPCunkuan.Text = "存款"
        '
        'ButtonCunSave
        '
        Me.ButtonCunSave.Location = New System.Drawing.Point(388, 57)
        Me.ButtonCunSave.Name = "ButtonCunSave"
        Me.ButtonCunSave.Size = New System.Drawing.Size(123, 23)
        Me.ButtonCunSave.TabIndex = 53
        Me.ButtonCunSave.Text = "保存当前利率值"
        Me.ButtonCunSave.UseVisualStyleBackColor = True
        '
        'ButtonCun
        '
        Me.ButtonCun.Location = New System.Drawing.Point(465, 223)
        Me.ButtonCun.Name = "ButtonCun"
        Me.ButtonCun.Size = New System.Drawing.Size(50, 23)
        Me.ButtonCun.TabIndex = 52
        Me.ButtonCun.Text = "计算"
        Me.ButtonCun.UseVisualStyleBackColor = True
        '
        'RadioCunHe
        '
        Me.RadioCunHe.AutoSize = True
        Me.RadioCunHe.Checked = True
        Me.RadioCunHe.Location = New System.Drawing.Point(234, 226)
        Me.RadioCunHe.Name = "RadioCunHe"
        Me.RadioCunHe.Size = New System.Drawing.Size(83, 16)
        Me.RadioCunHe.TabIndex = 51
        Me.RadioCunHe.TabStop = True
        Me.RadioCunHe.Text = "本息和计："
        Me.RadioCunHe.UseVisualStyleBackColor = True
        '
        'RadioCunXiSui
        '
        Me.RadioCunXiSui.AutoSize = True
        Me.RadioCunXiSui.Location = New System.Drawing.Point(234, 184)
        Me.RadioCunXiSui.Name = "RadioCunXiSui"
        Me.RadioCunXiSui.Size = New System.Drawing.Size(83, 16)
        Me.RadioCunXiSui.TabIndex = 51
        Me.RadioCunXiSui.Text = "利 息 税："
        Me.RadioCunXiSui.UseVisualStyleBackColor = True
        '
        'RadioCunLixiS
        '
        Me.RadioCunLixiS.AutoSize = True
        Me.RadioCunLixiS.Location = New System.Drawing.Point(11, 226)
        Me.RadioCunLixiS.Name = "RadioCunLixiS"
        Me.RadioCunLixiS.Size = New System.Drawing.Size(83, 16)
        Me.RadioCunLixiS.TabIndex = 51
        Me.RadioCunLixiS.Text = "实收利息："
        Me.RadioCunLixiS.UseVisualStyleBackColor = True
        '
        'RadioCunLixi
        '
        Me.RadioCunLixi.AutoSize = True
        Me.RadioCunLixi.Location = New System.Drawing.Point(11, 184)
        Me.RadioCunLixi.Name = "RadioCunLixi"
        Me.RadioCunLixi.Size = New System.Drawing.Size(83, 16)
        Me.RadioCunLixi.TabIndex = 51
        Me.RadioCunLixi.Text = "存款利息："
        Me.RadioCunLixi.UseVisualStyleBackColor = True
        '
        'TextCunJie
        '
        Me.TextCunJie.Location = New System.Drawing.Point(100, 141)
        Me.TextCunJie.Name = "TextCunJie"
        Me.TextCunJie.Size = New System.Drawing.Size(111, 21)
        Me.TextCunJie.TabIndex = 50
        '
        'TextCunLei
        '
        Me.TextCunLei.Location = New System.Drawing.Point(331, 141)
        Me.TextCunLei.Name = "TextCunLei"
        Me.TextCunLei.Size = New System.Drawing.Size(112, 21)
        Me.TextCunLei.TabIndex = 49
        '
        'TextCunHe
        '
        Me.TextCunHe.BackColor = System.Drawing.SystemColors.Window
        Me.TextCunHe.Location = New System.Drawing.Point(331, 225)
        Me.TextCunHe.Name = "TextCunHe"
        Me.TextCunHe.ReadOnly = True
        Me.TextCunHe.Size = New System.Drawing.Size(112, 21)
        Me.TextCunHe.TabIndex = 48
        '
        'TextCunLixiS
        '
        Me.TextCunLixiS.BackColor = System.Drawing.SystemColors.Window
        Me.TextCunLixiS.Location = New System.Drawing.Point(100, 225)
        Me.TextCunLixiS.Name = "TextCunLixiS"
        Me.TextCunLixiS.ReadOnly = True
        Me.TextCunLixiS.Size = New System.Drawing.Size(111, 21)
        Me.TextCunLixiS.TabIndex = 46
        '
        'TextCunXiSui
        '
        Me.TextCunXiSui.BackColor = System.Drawing.SystemColors.Window
        Me.TextCunXiSui.Location = New System.Drawing.Point(331, 183)
        Me.TextCunXiSui.Name = "TextCunXiSui"
        Me.TextCunXiSui.ReadOnly = True
        Me.TextCunXiSui.Size = New System.Drawing.Size(112, 21)
        Me.TextCunXiSui.TabIndex = 44
        '
        'TextCunLixi
        '
        Me.TextCunLixi.BackColor = System.Drawing.SystemColors.Window
        Me.TextCunLixi.Location = New System.Drawing.Point(100, 183)
        Me.TextCunLixi.Name = "TextCunLixi"
        Me.TextCunLixi.ReadOnly = True
        Me.TextCunLixi.Size = New System.Drawing.Size(111, 21)
        Me.TextCunLixi.TabIndex = 42
        '
        'TextCunHL
        '
        Me.TextCunHL.Location = New System.Drawing.Point(331, 96)
        Me.TextCunHL.Name = "TextCunHL"
        Me.TextCunHL.Size = New System.Drawing.Size(46, 21)
        Me.TextCunHL.TabIndex = 38
        Me.TextCunHL.Text = "0.72"
        '
        'LabelCunLei
        '
        Me.LabelCunLei.AutoSize = True
        Me.LabelCunLei.Location = New System.Drawing.Point(252, 144)
        Me.LabelCunLei.Name = "LabelCunLei"
        Me.LabelCunLei.Size = New System.Drawing.Size(65, 12)
        Me.LabelCunLei.TabIndex = 37
        Me.LabelCunLei.Text = "累计积数："
        '
        'LabelCunHL
        '
        Me.LabelCunHL.AutoSize = True
        Me.LabelCunHL.Location = New System.Drawing.Point(252, 100)
        Me.LabelCunHL.Name = "LabelCunHL"
        Me.LabelCunHL.Size = New System.Drawing.Size(65, 12)
        Me.LabelCunHL.TabIndex = 37
        Me.LabelCunHL.Text = "活期利率："
        '
        'TextCunE
        '
        Me.TextCunE.Location = New System.Drawing.Point(100, 96)
        Me.TextCunE.Name = "TextCunE"
        Me.TextCunE.Size = New System.Drawing.Size(111, 21)
        Me.TextCunE.TabIndex = 36
        Me.TextCunE.Text = "10000"
        '
        'LabelCunJie
        '
        Me.LabelCunJie.AutoSize = True
        Me.LabelCunJie.Location = New System.Drawing.Point(29, 144)
        Me.LabelCunJie.Name = "LabelCunJie"
        Me.LabelCunJie.Size = New System.Drawing.Size(65, 12)
        Me.LabelCunJie.TabIndex = 35
        Me.LabelCunJie.Text = "结存金额："
        '
        'LabelCunE
        '
        Me.LabelCunE.AutoSize = True
        Me.LabelCunE.Location = New System.Drawing.Point(29, 100)
        Me.LabelCunE.Name = "LabelCunE"
        Me.LabelCunE.Size = New System.Drawing.Size(65, 12)
        Me.LabelCunE.TabIndex = 35
        Me.LabelCunE.Text = "存入金额："
        '
        'ComboCunN
        '
        Me.ComboCunN.FormattingEnabled = True
        Me.ComboCunN.Location = New System.Drawing.Point(178, 58)
        Me.ComboCunN.Name = "ComboCunN"
        Me.ComboCunN.Size = New System.Drawing.Size(49, 20)
        Me.ComboCunN.TabIndex = 34
        '
        'ComboCun
        '
        Me.ComboCun.FormattingEnabled = True
        Me.ComboCun.Items.AddRange(New Object() {"活期储蓄", "定活两便", "通知存款", "整存整取", "零存整取", "存本取息", "教育储蓄"})
        Me.ComboCun.Location = New System.Drawing.Point(100, 58)
        Me.ComboCun.Name = "ComboCun"
        Me.ComboCun.Size = New System.Drawing.Size(72, 20)
        Me.ComboCun.TabIndex = 33
        '
        'TextCunLv
        '
        Me.TextCunLv.Location = New System.Drawing.Point(465, 96)
        Me.TextCunLv.Name = "TextCunLv"
        Me.TextCunLv.Size = New System.Drawing.Size(46, 21)
        Me.TextCunLv.TabIndex = 32
        Me.TextCunLv.Text = "5"
        '
        'TextCunLilv
        '
        Me.TextCunLilv.Location = New System.Drawing.Point(331, 58)
        Me.TextCunLilv.Name = "TextCunLilv"
        Me.TextCunLilv.Size = New System.Drawing.Size(46, 21)
        Me.TextCunLilv.TabIndex = 32
        Me.TextCunLilv.Text = "0.72"
        '
        'LabelCunZl
        '
        Me.LabelCunZl.AutoSize = True
        Me.LabelCunZl.Location = New System.Drawing.Point(29, 62)
        Me.LabelCunZl.Name = "LabelCunZl"
        Me.LabelCunZl.Size = New System.Drawing.Size(65, 12)
        Me.LabelCunZl.TabIndex = 31
        Me.LabelCunZl.Text = "储蓄种类："
        '
        'LabelCunLv
        '
        Me.LabelCunLv.AutoSize = True
        Me.LabelCunLv.Location = New System.Drawing.Point(383, 100)
        Me.LabelCunLv.Name = "LabelCunLv"
        Me.LabelCunLv.Size = New System.Drawing.Size(77, 12)
        Me.LabelCunLv.TabIndex = 30
        Me.LabelCunLv.Text = "利息税率 %："
        '
        'LabelCunLilv
        '
        Me.LabelCunLilv.AutoSize = True
        Me.LabelCunLilv.Location = New System.Drawing.Point(252, 62)
        Me.LabelCunLilv.Name = "LabelCunLilv"
        Me.LabelCunLilv.Size = New System.Drawing.Size(65, 12)
        Me.LabelCunLilv.TabIndex = 30
        Me.LabelCunLilv.Text = "年利率 %："
        '
        'WithdrawalDatePicker
        '
        Me.WithdrawalDatePicker.Location = New System.Drawing.Point(331, 17)
        Me.WithdrawalDatePicker.Name = "WithdrawalDatePicker"
        Me.WithdrawalDatePicker.Size = New System.Drawing.Size(112, 21)
        Me.WithdrawalDatePicker.TabIndex = 29
        '
        'LabelCunzi
        '
        Me.LabelCunzi.AutoSize = True
        Me.LabelCunzi.Location = New System.Drawing.Point(252, 21)
        Me.LabelCunzi.Name = "LabelCunzi"
        Me.LabelCunzi.Size = New System.Drawing.Size(65, 12)
        Me.LabelCunzi.TabIndex = 28
        Me.LabelCunzi.Text = "支取日期："
        '
        'DepositDatePicker
        '
        Me.DepositDatePicker.Location = New System.Drawing.Point(100, 17)
        Me.DepositDatePicker.Name = "DepositDatePicker"
        Me.DepositDatePicker.Size = New System.Drawing.Size(111, 21)
        Me.DepositDatePicker.TabIndex = 27
        '
        'LabelCun
        '
        Me.LabelCun.AutoSize = True
        Me.LabelCun.Location = New System.Drawing.Point(29, 21)
        Me.LabelCun.Name = "LabelCun"
        Me.LabelCun.Size = New System.Drawing.Size(65, 12)
        Me.LabelCun.TabIndex = 26
        Me.LabelCun.Text = "存入日期："
        '
        'TabPDaikuan
        '
        Me.TabPDaikuan.BackColor = System.Drawing.SystemColors.Control
        Me.TabPDaikuan.Controls.Add(Me.ButtonDaiSave)
        Me.TabPDaikuan.Controls.Add(Me.Panel1)
        Me.TabPDaikuan.Controls.Add(Me.TBlilv)
        Me.TabPDaikuan.Controls.Add(Me.Numnian)
        Me.TabPDaikuan.Controls.Add(Me.NumYue)
        Me.TabPDaikuan.Controls.Add(Me.Label8)
        Me.TabPDaikuan.Controls.Add(Me.Label6)
        Me.TabPDaikuan.Controls.Add(Me.Label4)
        Me.TabPDaikuan.Controls.Add(Me.Label2)
        Me.TabPDaikuan.Controls.Add(Me.TBdaikuan)
        Me.TabPDaikuan.Controls.Add(Me.LabelDaiyue)
        Me.TabPDaikuan.Controls.Add(Me.LabelDailv)
        Me.TabPDaikuan.Controls.Add(Me.LabelDaiqi)
        Me.TabPDaikuan.Controls.Add(Me.LabelDaie)
        Me.TabPDaikuan.Controls.Add(Me.Panel2)
        Me.TabPDaikuan.Controls.Add(Me.Bqingchudai)
        Me.TabPDaikuan.Controls.Add(Me.Bjishuandai)
        Me.TabPDaikuan.Controls.Add(Me.MonthlyInterestTextBox)
        Me.TabPDaikuan.Controls.Add(Me.TotalRepaymentTextBox)
        Me.TabPDaikuan.Controls.Add(Me.MonthlyPrincipalTextBox)
        Me.TabPDaikuan.Controls.Add(Me.TotalInterestTextBox)
        Me.TabPDaikuan.Controls.Add(Me.MonthlyPaymentTextBox)
        Me.TabPDaikuan.Controls.Add(Me.MonthlyInterestRadio)
        Me.TabPDaikuan.Controls.Add(Me.RBDaize)
        Me.TabPDaikuan.Controls.Add(Me.RBDaiben)
        Me.TabPDaikuan.Controls.Add(Me.RBDaixiz)
        Me.TabPDaikuan.Controls.Add(Me.RBDaimei)
        Me.TabPDaikuan.Controls.Add(Me.Label12)
        Me.TabPDaikuan.Controls.Add(Me.Label14)
        Me.TabPDaikuan.Controls.Add(Me.Label11)
        Me.TabPDaikuan.Controls.Add(Me.Label13)
        Me.TabPDaikuan.Controls.Add(Me.Label10)
        Me.TabPDaikuan.Location = New System.Drawing.Point(4, 21)
        Me.TabPDaikuan.Name = "TabPDaikuan"
        Me.TabPDaikuan.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPDaikuan.Size = New System.Drawing.Size(535, 269)
        Me.TabPDaikuan.TabIndex = 7
        Me.TabPDaikuan.Text = "贷款"
        '
        'ButtonDaiSave
        '
        Me.ButtonDaiSave.Location = New System.Drawing.Point(32, 226)
        Me.ButtonDaiSave.Name = "ButtonDaiSave"
        Me.ButtonDaiSave.Size = New System.Drawing.Size(117, 23)
        Me.ButtonDaiSave.TabIndex = 37
        Me.ButtonDaiSave.Text = "保存当前利率值"
        Me.ButtonDaiSave.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RBGong)
        Me.Panel1.Controls.Add(Me.RBShang)
        Me.Panel1.Controls.Add(Me.LabelDailei)
        Me.Panel1.Location = New System.Drawing.Point(19, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(215, 66)
        Me.Panel1.TabIndex = 36
        '
        'RBGong
        '
        Me.RBGong.AutoSize = True
        Me.RBGong.Location = New System.Drawing.Point(87, 36)
        Me.RBGong.Name = "RBGong"
        Me.RBGong.Size = New System.Drawing.Size(83, 16)
        Me.RBGong.TabIndex = 28
        Me.RBGong.TabStop = True
        Me.RBGong.Text = "公积金贷款"
        Me.RBGong.UseVisualStyleBackColor = True
        '
        'RBShang
        '
        Me.RBShang.AutoSize = True
        Me.RBShang.Checked = True
        Me.RBShang.Location = New System.Drawing.Point(87, 14)
        Me.RBShang.Name = "RBShang"
        Me.RBShang.Size = New System.Drawing.Size(71, 16)
        Me.RBShang.TabIndex = 28
        Me.RBShang.TabStop = True
        Me.RBShang.Text = "商业贷款"
        Me.RBShang.UseVisualStyleBackColor = True
        '
        'LabelDailei
        '
        Me.LabelDailei.AutoSize = True
        Me.LabelDailei.Location = New System.Drawing.Point(11, 16)
        Me.LabelDailei.Name = "LabelDailei"
        Me.LabelDailei.Size = New System.Drawing.Size(65, 12)
        Me.LabelDailei.TabIndex = 27
        Me.LabelDailei.Text = "贷款类别："
        '
        'TBlilv
        '
        Me.TBlilv.Location = New System.Drawing.Point(158, 177)
        Me.TBlilv.Name = "TBlilv"
        Me.TBlilv.Size = New System.Drawing.Size(43, 21)
        Me.TBlilv.TabIndex = 35
        Me.TBlilv.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Numnian
        '
        Me.Numnian.Location = New System.Drawing.Point(158, 119)
        Me.Numnian.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.Numnian.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    End Sub

#End Region

End Class
